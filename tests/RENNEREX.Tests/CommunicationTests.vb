Imports System.Reflection
Imports System.Text.RegularExpressions
Imports Newtonsoft.Json.Linq

''' <summary>
''' Messages to parents, with the live spell-check, sent by e-mail and push notification.
''' </summary>
Public Class CommunicationTests

    ''' <summary>Class 1AHM holds two pupils with addresses; Masika left it for 2AHM (her first admission is archived).</summary>
    Private Shared Sub Ecole()
        DonneesH.Session("ECH027", "Complexe H Messages")
        DonneesH.Classe("PH0271", "1AHM", "ECH027")
        DonneesH.Classe("PH0272", "2AHM", "ECH027")
        DonneesH.Inscrire("EH0271", "Kavira", "Mumbere", "F", "parent1@h.example", "PH0271", "ECH027")
        DonneesH.Inscrire("EH0272", "Kambale", "Paluku", "M", "parent2@h.example", "PH0271", "ECH027")
        DonneesH.Inscrire("EH0273", "Masika", "Zawadi", "F", "parent3@h.example", "PH0272", "ECH027")
        Sql("INSERT OR REPLACE INTO admission (idadmission, IdEleve, IdPromotion, IdEcole, Date_, Annee_scolaire, Cycle, updated_at, is_deleted) VALUES ('AEH0273old', 'EH0273', 'PH0271', 'ECH027', date('now'), @p0, 'Primaire', datetime('now'), 1)", Annee)
        Sur(Sub() F.Menu_.SelectedTab = F.T_communication)
    End Sub

    Friend Shared ReadOnly Property Serveur As String
        Get
            Return Environment.GetEnvironmentVariable("RENNEREX_SERVER_DATA")
        End Get
    End Property

    ''' <summary>The notification rows the school server holds with this title.</summary>
    Private Shared Function Notifications(titre As String) As List(Of JObject)
        Dim fichier = Path.Combine(Serveur, "notification.json")
        If Not File.Exists(fichier) Then Return New List(Of JObject)
        Return JArray.Parse(File.ReadAllText(fichier)).Cast(Of JObject).Where(Function(n) CStr(n("titre")) = titre).ToList()
    End Function

    ''' <summary>A mail as received, its subject (Q-encoded words) and its base64 text decoded.</summary>
    Private Shared Function Courriel(eml As String) As String
        Dim parties = eml.TrimEnd().Split({vbCrLf & vbCrLf}, 2, StringSplitOptions.None)
        Dim entete = Regex.Replace(parties(0), "=\?utf-8\?Q\?(.*?)\?=", Function(m) Text.Encoding.UTF8.GetString(
            Regex.Matches(m.Groups(1).Value, "=[0-9A-F]{2}|.").Cast(Of Match).Select(Function(c) If(c.Length = 3, Convert.ToByte(c.Value.Substring(1), 16), If(c.Value = "_", 32, AscW(c.Value(0))))).Select(Function(b) CByte(b)).ToArray()))
        Return entete & vbCrLf & vbCrLf & Text.Encoding.UTF8.GetString(Convert.FromBase64String(parties(1)))
    End Function

    ''' <summary>The recipients listed after choosing how to send (and searching, for a class or a pupil).</summary>
    Private Shared Function Destinataires(bouton As Func(Of RadioButton), Optional recherche As String = Nothing) As List(Of String)
        Return Sur(Function()
                       Dim choix = bouton()
                       If choix.Checked Then CType(If(choix Is F.RB_Tous, F.RB_classe, F.RB_Tous), RadioButton).Checked = True
                       choix.Checked = True
                       If recherche IsNot Nothing Then
                           F.txtrechercher_comm.Text = recherche
                           DonneesH.Touche(F.txtrechercher_comm, Keys.Enter)
                       End If
                       Return F.dtgv_comm.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)).ToList()
                   End Function)
    End Function

    ''' <summary>Types the message, then waits for the spell-check to run on it.</summary>
    Private Shared Sub Ecrire(texte As String)
        Dim minuterie = Sur(Function() CType(GetType(Form1).GetProperty("checkTimer", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(F), Timer))
        Sur(Sub() F.txtMessage.Text = texte)
        Attendre(Function() Not minuterie.Enabled)
    End Sub

    ''' <summary>The words of the message shown red and underlined.</summary>
    Private Shared Function Soulignes() As List(Of String)
        Return Sur(Function()
                       Dim rtb = F.txtMessage
                       Dim mots As New List(Of String)
                       For Each m As Match In Regex.Matches(rtb.Text, "[\p{L}\p{M}'-]+")
                           rtb.Select(m.Index, 1)
                           If rtb.SelectionColor = Color.Red AndAlso rtb.SelectionFont.Underline Then mots.Add(m.Value)
                       Next
                       rtb.Select(rtb.TextLength, 0)
                       Return mots
                   End Function)
    End Function

    ''' <summary>Right-clicks the message at this character: the spelling menu's entries.</summary>
    Private Shared Function ClicDroit(index As Integer) As List(Of ToolStripItem)
        Return Sur(Function()
                       Dim rtb = F.txtMessage
                       Dim point = rtb.GetPositionFromCharIndex(index) + New Size(2, 2)
                       Cursor.Position = rtb.PointToScreen(point)
                       rtb.ContextMenuStrip.Show(rtb, point)
                       Dim items = rtb.ContextMenuStrip.Items.Cast(Of ToolStripItem).ToList()
                       rtb.ContextMenuStrip.Close()
                       Return items
                   End Function)
    End Function

    <Fact>
    Public Sub Un_message_corrige_part_par_courriel_et_notification()
        Ecole()
        Dim mails = Path.Combine(Serveur, "mail")
        Dim avant = If(Directory.Exists(mails), Directory.GetFiles(mails), {})
        Assert.Equal({"EH0271", "EH0272"}, Destinataires(Function() F.RB_classe, "1AHM"))
        Sur(Sub()
                F.txt_Objet_message.Text = "Réunion H27"
                F.Check_Email.Checked = True
                F.Check_notification.Checked = True
            End Sub)
        Ecrire("Bonjour, la réunnion des parrents aura lieu demain.")
        Assert.Equal({"réunnion", "parrents"}, Soulignes())

        ClicDroit(14).First(Function(i) i.Text = "réunion").PerformClick()
        Assert.Equal("Bonjour, la réunion des parrents aura lieu demain.", Sur(Function() F.txtMessage.Text))
        Assert.Equal({"parrents"}, Soulignes())

        ViderMessages()
        Sur(Sub() F.btnenvoyer_msg.PerformClick())
        Assert.Equal("Succès: E-mail envoyé avec succès !", DernierMessage())
        Dim recus = Directory.GetFiles(mails).Except(avant).Select(Function(m) Courriel(File.ReadAllText(m))).ToList()
        Assert.Equal(2, recus.Count)
        Assert.Single(recus, Function(m) m.Contains("To: parent1@h.example") AndAlso m.Contains("Subject: Communication Complexe H Messages Pour le responsable de l'élève : Kavira H Mumbere"))
        Assert.Single(recus, Function(m) m.Contains("To: parent2@h.example") AndAlso m.Contains("élève : Kambale H Paluku"))
        Assert.All(recus, Sub(m) Assert.EndsWith(vbCrLf & "Bonjour, la réunion des parrents aura lieu demain.", m))
        ' One notification for the class, with the subject typed.
        Dim n = Assert.Single(Notifications("Réunion H27"))
        Assert.Equal("PH0271", CStr(n("IdPromotion")))
        Assert.Equal("Bonjour, la réunion des parrents aura lieu demain.", CStr(n("message")))
        Assert.NotEqual(0, Sql("SELECT COUNT(*) FROM trace WHERE idutilisateur = 'UECH027' AND action LIKE 'Envoie de communiquer%'").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub Les_destinataires_suivent_le_choix()
        Ecole()
        ' A class lists its present pupils only, a pupil is found by full name, "all" lists each pupil once.
        Assert.Equal({"EH0271", "EH0272"}, Destinataires(Function() F.RB_classe, "1AHM"))
        Assert.Equal({"EH0273"}, Destinataires(Function() F.RB_Eleve, "Masika H Zawadi"))
        Sur(Sub()
                F.Check_Email.Checked = False
                F.Check_notification.Checked = True
                F.txt_Objet_message.Text = "Avis H27 élève"
            End Sub)
        Ecrire("Avis aux parents.")
        Sur(Sub() F.btnenvoyer_msg.PerformClick())
        Dim n = Assert.Single(Notifications("Avis H27 élève"))
        Assert.Equal({"EH0273", ""}, {CStr(n("IdEleve")), CStr(n("IdPromotion"))})

        Assert.Equal({"EH0271", "EH0272", "EH0273"}, Destinataires(Function() F.RB_Tous).OrderBy(Function(x) x))
        Sur(Sub() F.txt_Objet_message.Text = "Avis H27 tous")
        Sur(Sub() F.btnenvoyer_msg.PerformClick())
        n = Assert.Single(Notifications("Avis H27 tous"))
        Assert.Equal({"", ""}, {CStr(n("IdEleve")), CStr(n("IdPromotion"))})

        ' No pupil found: nothing goes out.
        Assert.Empty(Destinataires(Function() F.RB_Eleve, "Personne H Inconnue"))
        Sur(Sub() F.txt_Objet_message.Text = "Avis H27 personne")
        ViderMessages()
        Sur(Sub() F.btnenvoyer_msg.PerformClick())
        Assert.Equal("Information: Aucun message n'a été envoyé.", DernierMessage())
        Assert.Empty(Notifications("Avis H27 personne"))
    End Sub

    <Fact>
    Public Sub La_verification_souligne_les_seuls_mots_inconnus()
        Ecole()
        Destinataires(Function() F.RB_Tous)
        Ecrire("Aujourd'hui l'école reçoit les élèves, peut-être demain ; peut-ètre la clasee.")
        Assert.Equal({"peut-ètre", "clasee"}, Soulignes())
        ' A correct word offers no suggestion; an unknown one offers the dictionary's.
        Dim menu = ClicDroit(0)
        Assert.Equal("Mot correct", menu(0).Text)
        Assert.False(menu(0).Enabled)
        Assert.Contains("classe", ClicDroit(Sur(Function() F.txtMessage.Text.IndexOf("clasee"))).Select(Function(i) i.Text))
    End Sub
End Class

''' <summary>Set-up shared by helper h's test classes: a school of their own, its classes and pupils.</summary>
Friend Module DonneesH

    ''' <summary>A school with its own user (all rights), whose session is opened through the program's screens.</summary>
    Public Sub Session(idEcole As String, nom As String, Optional cycle As String = "Primaire")
        OuvrirSession(cycle, idEcole, nom, "U" & idEcole, "dir" & idEcole, "mdp")
    End Sub

    ''' <summary>A class of the cycle, with its empty counter row, as Save_promotion leaves them.</summary>
    Public Sub Classe(id As String, sigle As String, idEcole As String, Optional cycle As String = "Primaire")
        Sql("INSERT OR REPLACE INTO promotion (idpromotion, Denommination, Sigle, Date_, IdEcole, Section, Option_, Cycle, updated_at, is_deleted) VALUES (@p0, @p1, @p1, date('now'), @p2, '', '', @p3, datetime('now'), 0)", id, sigle, idEcole, cycle)
        Sql("INSERT OR REPLACE INTO effectif (idpromotion, Frequence, Garcon, M, Fille, F, Annee_scolaire, IdEcole, Cycle, updated_at, is_deleted) VALUES (@p0, 0, 'M', 0, 'F', 0, @p1, @p2, @p3, datetime('now'), 0)", id, Annee, idEcole, cycle)
    End Sub

    ''' <summary>A pupil and an active admission in the class for this year.</summary>
    Public Sub Inscrire(id As String, nom As String, prenom As String, sexe As String, email As String, idPromotion As String, idEcole As String, Optional cycle As String = "Primaire")
        Sql("INSERT OR REPLACE INTO eleve (ideleve, Nom, Postnom, Prenom, Sexe, Email, IdPromotion, IdEcole, Annee_scolaire, updated_at, is_deleted) VALUES (@p0, @p1, 'H', @p2, @p3, @p4, @p5, @p6, @p7, datetime('now'), 0)", id, nom, prenom, sexe, email, idPromotion, idEcole, Annee)
        Sql("INSERT OR REPLACE INTO admission (idadmission, IdEleve, IdPromotion, IdEcole, Date_, Annee_scolaire, Cycle, updated_at, is_deleted) VALUES (@p0, @p1, @p2, @p3, date('now'), @p4, @p5, datetime('now'), 0)", "A" & id, id, idPromotion, idEcole, Annee, cycle)
    End Sub

    ''' <summary>A key pressed in a control, as the keyboard raises it.</summary>
    Public Sub Touche(c As Control, touche As Keys)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {New KeyEventArgs(touche)})
    End Sub
End Module
