Imports System.Data.SQLite

''' <summary>
''' First step of the admin login (Alt+S, Form1.8.vb): the pair is checked against the Users table,
''' then FrmVerificarion_fp_User_beltarix checks the admin's fingerprint.
''' </summary>
Public Class FrmConnexion_Admin
    Dim cc As New CommandClass_

    Private Sub FrmConnexion_Admin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtLogin.Text = ""
        txtPassword.Text = ""
        Me.ActiveControl = txtLogin
    End Sub

    Private Sub btnConnecter_Click(sender As Object, e As EventArgs) Handles btnConnecter.Click
        If txtLogin.Text = "" Or txtPassword.Text = "" Then
            MsgBox("Veuillez saisir votre login et votre mot de passe", MsgBoxStyle.Critical, "Avertissement")
            Exit Sub
        End If
        Try
            cc.Connect()
            Dim id As String = "", nom As String = "", etat As String = ""
            Using cmd As New SQLiteCommand("SELECT IdUser, Prenom, Nom, Etat FROM Users WHERE Login_=@Login_ AND Password_=@Password_ AND is_deleted=0", CommandClass_.con)
                cmd.Parameters.AddWithValue("@Login_", txtLogin.Text.Trim())
                cmd.Parameters.AddWithValue("@Password_", txtPassword.Text)
                Using reader As SQLiteDataReader = cmd.ExecuteReader()
                    If reader.Read() Then
                        id = reader("IdUser").ToString()
                        nom = reader("Prenom").ToString() & " " & reader("Nom").ToString()
                        etat = reader("Etat").ToString().Trim().ToLower()
                    End If
                End Using
            End Using

            If id = "" Then
                MsgBox("Login ou mot de passe incorrect", MsgBoxStyle.Critical, "Avertissement")
                txtPassword.Text = ""
                Exit Sub
            End If
            If etat = "inactif" Then
                MsgBox("Votre compte est bloqué", MsgBoxStyle.Critical, "Avertissement")
                txtPassword.Text = ""
                Exit Sub
            End If

            ' The fingerprint form accepts only the print of this id (FrmVerificarion...vb:106).
            Form1.Lab_idUtilisateur_beltarix.Text = id
            Form1.Lab_nom_user_beltarix.Text = nom
            Form1.Openchildreform(New FrmVerificarion_fp_User_beltarix())
        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub

    ''' <summary>
    ''' Leaves the admin login: back to the open school session, or to the school choice.
    ''' </summary>
    Private Sub BtnCloseForm_Click(sender As Object, e As EventArgs) Handles BtnCloseForm.Click
        Form1.CheckBox1.Checked = False
        If FrmConnexion.IdConnecte = "" Then
            Form1.Openchildreform(New FrmChoix_Ecole())
        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Called once the fingerprint is verified: shows the admin's name and logout link and opens
    ''' the admin tabs as previlege_user grants; the school tabs stay as the open school session
    ''' grants them (all closed when none).
    ''' </summary>
    Public Shared Sub Ouvrir_Session_Admin()
        Form1.Lab_nom_user_beltarix.Visible = True
        Form1.LinkLabel1.Visible = True
        Appliquer_Previlege_Admin(Form1.Lab_idUtilisateur_beltarix.Text)
        FrmConnexion.Appliquer_Previlege(FrmConnexion.IdConnecte, Form1.lab_IdEcole.Text)
    End Sub

    ''' <summary>
    ''' Opens each admin tab as the admin's previlege_user row grants it. With no row (or an empty
    ''' id) every admin tab is closed.
    ''' </summary>
    Public Shared Sub Appliquer_Previlege_Admin(idUser As String)
        Dim droits As New Dictionary(Of String, Boolean)(StringComparer.OrdinalIgnoreCase)
        If idUser <> "" Then
            Dim c As New CommandClass_
            c.Connect()
            Using cmd As New SQLiteCommand("SELECT Recensement, F_User, Reabonnement, Reglage, Utilisateur, Acces, Historique, Programme FROM previlege_user WHERE IdUser=@IdUser AND is_deleted=0", CommandClass_.con)
                cmd.Parameters.AddWithValue("@IdUser", idUser)
                Using reader As SQLiteDataReader = cmd.ExecuteReader()
                    If reader.Read() Then
                        For i As Integer = 0 To reader.FieldCount - 1
                            droits(reader.GetName(i)) = FrmConnexion.Accorde(reader(i))
                        Next
                    End If
                End Using
            End Using
        End If
        Dim a = Function(n As String) droits.ContainsKey(n) AndAlso droits(n)
        Form1.T_Recensement.Enabled = a("Recensement")
        Form1.T_First_User.Enabled = a("F_User")
        Form1.T_Reab.Enabled = a("Reabonnement")
        Form1.T_Reglage_beltarix.Enabled = a("Reglage")
        Form1.T_Utilisateur_beltarix.Enabled = a("Utilisateur")
        Form1.T_Acces_beltarix.Enabled = a("Acces")
        Form1.T_historique_beltarix.Enabled = a("Historique")
        Form1.T_Programmes_beltarix.Enabled = a("Programme")
    End Sub
End Class
