Imports System.Data.SQLite
Imports System.IO

''' <summary>
''' Login of a school user, opened once a school, year and cycle are chosen (ChargerForm.10.vb).
''' The pair is checked against the utilisateur table of that school and cycle.
''' </summary>
Public Class FrmConnexion
    Dim cc As New CommandClass_

    ''' <summary>
    ''' Id of the school user whose session is open, "" when none. The admin session reads it
    ''' to leave the school tabs as that user's rights grant them.
    ''' </summary>
    Public Shared IdConnecte As String = ""

    Private Sub FrmConnexion_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lab_Ecole.Text = Form1.lab_nom_Ecole.Text & "   -   " & Form1.Lab_Cycle.Text & "   -   " & Form1.Lab_annee.Text
        Me.ActiveControl = txtLogin
    End Sub

    Private Sub btnConnecter_Click(sender As Object, e As EventArgs) Handles btnConnecter.Click
        Se_connecter()
    End Sub

    Public Sub Se_connecter()
        If txtLogin.Text = "" Or txtPassword.Text = "" Then
            MsgBox("Veuillez saisir votre login et votre mot de passe", MsgBoxStyle.Critical, "Avertissement")
            Exit Sub
        End If
        Try
            cc.Connect()
            Dim id As String = "", nom As String = "", profil As String = "", etat As String = ""
            Dim photo As Byte() = Nothing
            Using cmd As New SQLiteCommand("SELECT IdUtilisateur, Prenom, Nom, Profil, Photo, Etat FROM Utilisateur WHERE Login_=@Login_ AND Password_=@Password_ AND IdEcole=@IdEcole AND Cycle=@Cycle AND is_deleted=0", CommandClass_.con)
                With cmd.Parameters
                    .AddWithValue("@Login_", txtLogin.Text.Trim())
                    .AddWithValue("@Password_", txtPassword.Text)
                    .AddWithValue("@IdEcole", Form1.lab_IdEcole.Text)
                    .AddWithValue("@Cycle", Form1.Lab_Cycle.Text)
                End With
                Using reader As SQLiteDataReader = cmd.ExecuteReader()
                    If reader.Read() Then
                        id = reader("IdUtilisateur").ToString()
                        nom = reader("Prenom").ToString() & " " & reader("Nom").ToString()
                        profil = reader("Profil").ToString()
                        etat = reader("Etat").ToString().Trim().ToLower()
                        If Not IsDBNull(reader("Photo")) Then photo = CType(reader("Photo"), Byte())
                    End If
                End Using
            End Using

            If id = "" Then
                MsgBox("Login ou mot de passe incorrect", MsgBoxStyle.Critical, "Avertissement")
                txtPassword.Text = ""
                Exit Sub
            End If
            If etat = "inactif" Then
                MsgBox("Votre compte est bloqué, veuillez contacter l'administrateur", MsgBoxStyle.Critical, "Avertissement")
                txtPassword.Text = ""
                Exit Sub
            End If

            Form1.Lab_idUtilisateur.Text = id
            Form1.Lab_nom_user.Text = nom
            Form1.Lab_profile.Text = profil
            If photo Is Nothing OrElse photo.Length = 0 Then
                Form1.Photo_profil_user.Image = My.Resources.attendant
            Else
                Form1.Photo_profil_user.Image = Image.FromStream(New MemoryStream(photo))
            End If

            IdConnecte = id
            Appliquer_Previlege(id, Form1.lab_IdEcole.Text)
            ' The admin tabs stay open only while an admin session is open (LinkLabel1 shown).
            FrmConnexion_Admin.Appliquer_Previlege_Admin(If(Form1.LinkLabel1.Visible, Form1.Lab_idUtilisateur_beltarix.Text, ""))
            ' The main window's lists and dashboard are filled for the school and cycle just opened.
            Form1.chargement()

            cc.trace(Form1.Lab_idUtilisateur.Text, Form1.Lab_nom_user.Text, "CONNEXION AU SYSTEME ", Now.ToShortTimeString(), Now.ToString("yyyy-MM-dd"), Form1.lab_IdEcole.Text, Form1.Lab_Cycle.Text)
            Me.Close()
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub

    ''' <summary>
    ''' Opens each menu tab of the main window as the user's Previlege row in that school grants
    ''' it. With no row (or an empty id) every tab below is closed.
    ''' </summary>
    Public Shared Sub Appliquer_Previlege(idUser As String, idEcole As String)
        Dim droits As New Dictionary(Of String, Boolean)(StringComparer.OrdinalIgnoreCase)
        If idUser <> "" Then
            Dim c As New CommandClass_
            c.Connect()
            Using cmd As New SQLiteCommand("SELECT Administration, Finance, Communication, Cotation, Deliberation, Parametres, Rapport, Inscription, Admission, Stat, Palmares, Discipline, Carte_E, Liste_P FROM Previlege WHERE IdUser=@IdUser AND IdEcole=@IdEcole AND is_deleted=0", CommandClass_.con)
                cmd.Parameters.AddWithValue("@IdUser", idUser)
                cmd.Parameters.AddWithValue("@IdEcole", idEcole)
                Using reader As SQLiteDataReader = cmd.ExecuteReader()
                    If reader.Read() Then
                        For i As Integer = 0 To reader.FieldCount - 1
                            droits(reader.GetName(i)) = Accorde(reader(i))
                        Next
                    End If
                End Using
            End Using
        End If
        Dim a = Function(n As String) droits.ContainsKey(n) AndAlso droits(n)
        Form1.T_Administration.Enabled = a("Administration")
        Form1.T_Finance.Enabled = a("Finance")
        Form1.T_communication.Enabled = a("Communication")
        Form1.T_cotation.Enabled = a("Cotation")
        Form1.T_Deliberation.Enabled = a("Deliberation")
        Form1.T_Parametres.Enabled = a("Parametres")
        Form1.T_Rapport.Enabled = a("Rapport")
        Form1.T_Inscription.Enabled = a("Inscription")
        Form1.T_Admission.Enabled = a("Admission")
        Form1.T_Stat.Enabled = a("Stat")
        Form1.T_Palmares.Enabled = a("Palmares")
        Form1.T_Discipline.Enabled = a("Discipline")
        Form1.T_Carte_E.Enabled = a("Carte_E")
        Form1.T_Presence.Enabled = a("Liste_P")
    End Sub

    ''' <summary>
    ''' A right is granted when stored as 1 or true; NULL and anything else refuse it.
    ''' </summary>
    Public Shared Function Accorde(valeur As Object) As Boolean
        If IsDBNull(valeur) Then Return False
        Dim s As String = valeur.ToString().Trim().ToLower()
        Return s = "1" OrElse s = "true"
    End Function

    ''' <summary>
    ''' Clears the form at logout (Form1.4.vb, FrmModifier_PassWord.vb) and closes the school tabs.
    ''' The main window's user labels are left to the callers, which still read them for the trace.
    ''' </summary>
    Public Sub unitialiser_form()
        txtLogin.Text = ""
        txtPassword.Text = ""
        IdConnecte = ""
        Appliquer_Previlege("", "")
    End Sub
End Class
