Imports System.Data.SQLite
Imports System.IO

Public Class FrmModifier_PassWord
    ''' <summary>
    ''' Shared command reused by the old-password check in Valider and by the user query in
    ''' importer_User; each of them resets its connection, text and parameters before running it.
    ''' </summary>
    Public cmd As New SQLiteCommand
    Public lecteur As SQLiteDataReader
    Dim CC As New CommandClass_
    ''' <summary>
    ''' Photo bytes written to the photo column by the update in Valider; they come either from the
    ''' chosen file or from the picture currently shown.
    ''' </summary>
    Dim imgs_user As Byte() = Nothing

    ''' <summary>
    ''' A confirmed file choice sets check_photo_user so Valider reads the raw file bytes;
    ''' cancelling clears it, so Valider falls back to re-encoding the picture already displayed.
    ''' </summary>
    Private Sub Photo_user_Click(sender As Object, e As EventArgs) Handles Photo_user.Click
        OpenFileDialog1.Filter = "Images|*.jpg;*.jpeg;*.png"
        OpenFileDialog1.Title = "Choisir une image"

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Photo_user.Image = Nothing
            ' Setting ImageLocation makes the PictureBox load the image from the chosen path.
            Me.Photo_user.ImageLocation = OpenFileDialog1.FileName
            Me.check_photo_user.Checked = True

        Else
            Me.check_photo_user.Checked = False
        End If
    End Sub

    Private Sub Guna2ImageCheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles Guna2ImageCheckBox1.CheckedChanged
        ' When the eye checkbox is checked, the old password is shown as plain text; unchecking
        ' masks it again.
        Me.txtAncien_PW.UseSystemPasswordChar = Not Guna2ImageCheckBox1.Checked
    End Sub

    Private Sub Guna2ImageCheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles Guna2ImageCheckBox2.CheckedChanged
        Me.txtNauveau_passwod_user.UseSystemPasswordChar = Not Guna2ImageCheckBox2.Checked
    End Sub

    Private Sub Guna2ImageCheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles Guna2ImageCheckBox3.CheckedChanged
        Me.txtconfirm_Nouveau_PW_user.UseSystemPasswordChar = Not Guna2ImageCheckBox3.Checked
    End Sub

    ''' <summary>
    ''' The steps run in a fixed order: both new-password fields filled and equal, photo bytes
    ''' prepared, old password checked against the database, user confirmation, update, trace, then
    ''' logout.
    ''' </summary>
    Public Sub Valider()
        If txtNauveau_passwod_user.Text = "" Or txtconfirm_Nouveau_PW_user.Text = "" Then
            MsgBox("Veuillez remplir le champ vide", vbInformation, "Warning")
        ElseIf txtNauveau_passwod_user.Text <> txtconfirm_Nouveau_PW_user.Text Then
            MsgBox("Mot de passe non conforme", vbInformation, "Warning")

        Else
            If check_photo_user.Checked = True Then
                Using FS As New FileStream(OpenFileDialog1.FileName, FileMode.Open, FileAccess.Read)
                    Dim BinR As New BinaryReader(FS)
                    imgs_user = BinR.ReadBytes(Int(FS.Length))
                End Using
            Else
                ' With no new file chosen, the current picture (from the database or the default
                ' resource) is re-encoded as PNG, so the update always has bytes for the photo
                ' column.
                Dim ms As New IO.MemoryStream()
                Me.Photo_user.Image.Save(ms, System.Drawing.Imaging.ImageFormat.Png)
                imgs_user = ms.ToArray()
            End If

            CC.Connect()
            cmd.Connection = CommandClass_.con
            ' The count is zero unless a non-deleted row matches the user id, the old password and
            ' the school and cycle held in Form1's labels.
            cmd.CommandText = "SELECT COUNT(*) FROM Utilisateur WHERE idutilisateur=@idutilisateur AND password_=@password_  AND IdEcole=@IdEcole AND Cycle=@Cycle AND is_deleted=0"
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@idutilisateur", Form1.Lab_idUtilisateur.Text)
            cmd.Parameters.AddWithValue("@password_", txtAncien_PW.Text)
            cmd.Parameters.AddWithValue("@IdEcole", Form1.lab_IdEcole.Text)
            cmd.Parameters.AddWithValue("@Cycle", Form1.Lab_Cycle.Text)

            Dim mdp As Integer = Convert.ToInt32(cmd.ExecuteScalar())
            If mdp = 0 Then
                MsgBox("ancien mot de passe incorrect", vbCritical + vbOKOnly, "Avertissement")
            Else
                ' Only a Yes answer goes on to the update; No leaves the database and the session
                ' unchanged.
                Dim confirmer As String = MsgBox(" Cette operation va fermer votre session pour la réconnexion " & vbCrLf & "Etês-vous sûr de vouloir continuer ", vbYesNo + vbQuestion, "Closing")
                If confirmer = vbYes Then
                    ' The local command shadows the shared field, so it starts with a fresh
                    ' parameter set; setting synced to 0 and updated_at marks the row as changed.
                    Dim cmd As New SQLiteCommand("UPDATE utilisateur SET  updated_at = CURRENT_TIMESTAMP, synced = 0, password_=@password_ , photo=@photo WHERE idutilisateur =@idutilisateur AND IdEcole=@IdEcole AND Cycle=@Cycle AND is_deleted = 0", CommandClass_.con)
                    cmd.Parameters.AddWithValue("@idutilisateur", Form1.Lab_idUtilisateur.Text)
                    cmd.Parameters.AddWithValue("@password_", txtconfirm_Nouveau_PW_user.Text)
                    cmd.Parameters.AddWithValue("@photo", imgs_user)
                    cmd.Parameters.AddWithValue("@IdEcole", Form1.lab_IdEcole.Text)
                    cmd.Parameters.AddWithValue("@Cycle", Form1.Lab_Cycle.Text)
                    Dim n As Integer = cmd.ExecuteNonQuery()

                    MsgBox("✅ mise à jour effectuée", MsgBoxStyle.Information, "information")
                    ' The trace is written before deconnecter, because deconnecter blanks the
                    ' Form1 labels that trace reads.
                    CC.trace(Form1.Lab_idUtilisateur.Text, Form1.Lab_nom_user.Text, "Modification du mot de passe", Now.ToShortTimeString, CDate(Now.ToString("yyyy-MM-dd")), Form1.lab_IdEcole.Text, Form1.Lab_Cycle.Text)
                    deconnecter()
                    ' After logout the form is reset to the default image, and the validate button
                    ' stays disabled until the confirmation field is edited again.
                    Photo_user.Image = Nothing
                    CC.annuler(Me)
                    Me.Photo_user.Image = My.Resources.image__2_
                    BtnValider1.Enabled = False
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' The logout trace must run first, since the next lines clear the user, school and cycle
    ''' labels that identify the session.
    ''' </summary>
    Public Sub deconnecter()

        CC.trace(Form1.Lab_idUtilisateur.Text, Form1.Lab_nom_user.Text, "DECONNEXION AU SYSTEME ", Now.ToShortTimeString, CDate(Now.ToString("yyyy-MM-dd")), Form1.lab_IdEcole.Text, Form1.Lab_Cycle.Text)

        Form1.Lab_nom_user.Text = ""
        Form1.Lab_idUtilisateur.Text = ""
        Form1.lab_IdEcole.Text = ""
        Form1.Lab_Cycle.Text = ""

        FrmConnexion.unitialiser_form()

        ' The school-choice form is opened inside Form1, which restarts the login flow.
        Form1.Openchildreform(New FrmChoix_Ecole())
        My.Settings.Reload()
    End Sub

    ''' <summary>
    ''' Loads the login and photo of the user identified by Form1's labels; if no row matches, the
    ''' fields stay unchanged except that the picture is cleared.
    ''' </summary>
    Public Sub importer_User()
        CC.Connect()
        Try
            Photo_user.Image = Nothing
            cmd.CommandText = "SELECT * FROM Utilisateur  where IdEcole =@IdEcole and idutilisateur=@idutilisateur AND Cycle=@Cycle and is_deleted=0"
            cmd.Connection = CommandClass_.con
            With cmd.Parameters
                .Clear()
                .AddWithValue("IdEcole", Form1.lab_IdEcole.Text)
                .AddWithValue("idutilisateur", Form1.Lab_idUtilisateur.Text)
                .AddWithValue("@Cycle", Form1.Lab_Cycle.Text)
            End With
            lecteur = cmd.ExecuteReader
            While lecteur.Read
                txtLogin_user.Text = lecteur("login_")


                ' This local array shadows the class field, so loading a photo never fills
                ' imgs_user; Valider re-encodes the PictureBox image instead.
                Dim imgs_user() As Byte = Nothing

                ' A NULL photo column shows the default resource image, so Valider always has a
                ' picture to save.
                If IsDBNull(lecteur("photo")) Then
                    Photo_user.Image = My.Resources.image__2_
                Else
                    Photo_user.Image = Nothing

                    imgs_user = lecteur("photo")
                    Dim ms As New IO.MemoryStream(imgs_user)
                    Photo_user.Image = Image.FromStream(ms)
                End If


            End While
            lecteur.Close()

        Catch ex As Exception
            ' Any query or image-decoding error is only reported in a message box.
            MsgBox("Erreur : " & ex.Message,
                   MsgBoxStyle.Information,
                   "Erreur")
        End Try
    End Sub

    Private Sub FrmModifier_PassWord_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The id label is copied before importer_User runs, so the form shows the current
        ' session's user.
        lab_idutilisateur.Text = Form1.Lab_idUtilisateur.Text
        importer_User()
    End Sub

    Private Sub BtnCloseForm_Click(sender As Object, e As EventArgs) Handles BtnCloseForm.Click
        Me.Close()
    End Sub

    Private Sub BtnValider1_Click(sender As Object, e As EventArgs) Handles BtnValider1.Click
        Valider()
    End Sub

    Private Sub txtconfirm_Nouveau_PW_user_TextChanged(sender As Object, e As EventArgs) Handles txtconfirm_Nouveau_PW_user.TextChanged
        ' Any edit to the confirmation field re-enables the validate button that a successful
        ' update disabled.
        BtnValider1.Enabled = True
    End Sub
End Class
