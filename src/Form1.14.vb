' Shows, edits and saves one school's details (name, contact, email, address, logo and cover
' image) on a panel of the main form. afficher_Ecole_Info reads the row for the id in lab_IdEcole
' from SQLite into the text boxes and picture boxes, then locks the pictures. The edit button
' unlocks the panel; clicking a picture loads a new image from disk, and validation compresses
' both pictures, saves through cc, reloads the row, relocks and triggers a sync. Changing
' lab_IdEcole reloads the panel, and a French speech helper is also defined here.
Imports System.Data.SQLite
Imports System.IO
Imports System.Runtime.CompilerServices.RuntimeHelpers
Imports Accord.Video.FFMPEG
Imports Accord.Vision.Detection
Imports Accord.Vision.Tracking
Imports AForge.Video
Imports AForge.Video.DirectShow
Imports Guna.UI2.WinForms
Imports Microsoft.ReportingServices.RdlExpressions.ExpressionHostObjectModel
Imports Microsoft.VisualBasic.ApplicationServices

Imports Microsoft.VisualBasic.Logging
Imports Mysqlx

Imports Newtonsoft.Json
Imports QRCoder
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ToolBar

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Raw file bytes from the last logo or cover picked in the picture click handlers, also copied
    ''' into EcoleEncours; validation later replaces EcoleEncours.Logo and Couverture with
    ''' recompressed bytes of the displayed images.
    ''' </summary>
    Dim Logo_byte As Byte()
    Dim Couverture_byte As Byte()

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents InfoEcole_panel As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents PCouverture As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents PLogo As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents BtnValider_Info_Ecole As Guna.UI2.WinForms.Guna2GradientButton
    Public WithEvents txtEmaiEcole_Info As Guna.UI2.WinForms.Guna2TextBox
    Public WithEvents txtAdresse_Ecole_Info As Guna.UI2.WinForms.Guna2TextBox
    Public WithEvents txtContactEcole_info As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtNomEcole_info As Guna.UI2.WinForms.Guna2TextBox


    ''' <summary>
    ''' Turns on the validate button and both picture boxes, so their Click handlers can open the
    ''' file picker until the panel is locked again.
    ''' </summary>
    Private Sub editBtn_Click(sender As Object, e As EventArgs) Handles editBtn.Click
        BtnValider_Info_Ecole.Enabled = True

        PLogo.Enabled = True
        PCouverture.Enabled = True
        cc.Enabled_true(InfoEcole_panel)
    End Sub
    ''' <summary>
    ''' Only an exactly empty name is refused; a name of spaces passes. Each picture is compressed
    ''' with 70 passed to CompressImageToBytes; a missing picture is stored as Nothing.
    ''' </summary>
    Private Sub Guna2GradientButton26_Click_2(sender As Object, e As EventArgs) Handles BtnValider_Info_Ecole.Click
        If txtNomEcole_info.Text = "" Then
            MsgBox("Le nom de l'école ne peut pas être vide", MsgBoxStyle.Information, "Avertissement")
        Else
            If PLogo.Image IsNot Nothing Then
                EcoleEncours.Logo = CompressImageToBytes(PLogo.Image, 70)
            Else
                EcoleEncours.Logo = Nothing
            End If


            If PCouverture.Image IsNot Nothing Then
                EcoleEncours.Couverture = CompressImageToBytes(PCouverture.Image, 70)
            Else
                EcoleEncours.Couverture = Nothing
            End If

            ' The id comes from the label text, not from the row that was loaded.
            EcoleEncours.IdEcole = lab_IdEcole.Text
            EcoleEncours.Nom_Ecole = txtNomEcole_info.Text
            EcoleEncours.Contact = txtContactEcole_info.Text
            EcoleEncours.Email = txtEmaiEcole_Info.Text
            EcoleEncours.Adresse = txtAdresse_Ecole_Info.Text


            ' Order matters: save first, then reload so the panel shows what is stored (default
            ' images where a BLOB is null), then lock, sync, and disable the button last.
            cc.SaveInfo_Ecole(EcoleEncours.IdEcole, EcoleEncours.Nom_Ecole, EcoleEncours.Contact, EcoleEncours.Email, EcoleEncours.Adresse, EcoleEncours.Logo, EcoleEncours.Couverture)
            afficher_Ecole_Info(lab_IdEcole.Text)
            cc.Enabled_false(InfoEcole_panel)

            SyncManager.SyncManuelle_instantane()

            BtnValider_Info_Ecole.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Reads only a row with this id whose is_deleted is 0; if none matches, the fields keep their
    ''' old values but the pictures are still locked. Null text columns become "".
    ''' </summary>
    Public Sub afficher_Ecole_Info(ByVal id As String)
        Call cc.Connect()
        Try
            ' The id is bound as a parameter, so any label text is passed as a value, not as SQL.
            Using cmd As New SQLiteCommand("SELECT Nom_Ecole, Contact, Email, Adresse, Logo, Couverture FROM Ecole WHERE Idecole=@IdEcole AND is_deleted=0", CommandClass_.con)
                cmd.Parameters.AddWithValue("@IdEcole", id)
                Using rd As SQLiteDataReader = cmd.ExecuteReader()
                    If rd.Read Then
                        txtNomEcole_info.Text = If(IsDBNull(rd("Nom_Ecole")), "", rd("Nom_Ecole").ToString())
                        txtContactEcole_info.Text = If(IsDBNull(rd("Contact")), "", rd("Contact").ToString())
                        txtEmaiEcole_Info.Text = If(IsDBNull(rd("Email")), "", rd("Email").ToString())
                        txtAdresse_Ecole_Info.Text = If(IsDBNull(rd("Adresse")), "", rd("Adresse").ToString())
                        ' The bundled resource images stand in when a BLOB is null, empty or
                        ' cannot be decoded.
                        PLogo.Image = ChargerImageDepuisBLOB(rd("Logo"), My.Resources.sign__1_)
                        PCouverture.Image = ChargerImageDepuisBLOB(rd("Couverture"), My.Resources.school__1_)
                    End If
                End Using
            End Using
            ' Any exception above skips these lines; the Catch below locks the pictures and
            ' reports the error, and the fields keep whatever was already loaded.
            PLogo.Enabled = False
            PCouverture.Enabled = False

        Catch ex As Exception
            PLogo.Enabled = False
            PCouverture.Enabled = False
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub
    ''' <summary>
    ''' Returns the default image for DBNull, Nothing, a value that is not a Byte array (CType
    ''' throws and the Catch returns it), an empty array, or bytes GDI+ cannot decode.
    ''' </summary>
    Private Function ChargerImageDepuisBLOB(dbValue As Object, imageParDefaut As Image) As Image

        ' Vérifie si la valeur est vide ou DBNull
        If IsDBNull(dbValue) OrElse dbValue Is Nothing Then
            Return imageParDefaut
        End If

        Try
            ' Convertir l'objet en tableau de bytes
            Dim imageBytes As Byte()
            imageBytes = CType(dbValue, Byte())

            ' Si le tableau est vide, retourner l'image par défaut
            If imageBytes.Length = 0 Then
                Return imageParDefaut
            End If

            ' Sinon, charger l'image depuis le MemoryStream
            Using ms As New MemoryStream(imageBytes)
                Using img As Image = Image.FromStream(ms)
                    ' Image.FromStream needs its stream open for the image's life; copying into a
                    ' new Bitmap lets both the stream and the decoded image be disposed here.
                    Return New Bitmap(img)
                End Using
            End Using

        Catch ex As Exception
            ' En cas d'erreur, retourner une image par défaut
            Return imageParDefaut
        End Try
    End Function
    ''' <summary>
    ''' Discards unsaved edits by reloading the stored row, then locks the panel and the validate
    ''' button.
    ''' </summary>
    Private Sub Guna2ImageButton5_Click_1(sender As Object, e As EventArgs) Handles Guna2ImageButton5.Click
        afficher_Ecole_Info(lab_IdEcole.Text)
        cc.Enabled_false(InfoEcole_panel)
        BtnValider_Info_Ecole.Enabled = False

    End Sub

    ''' <summary>
    ''' Lets the user pick a JPG or PNG logo; cancelling unchecks check_photo_user instead. If
    ''' reading the file fails, the box still shows the chosen file while EcoleEncours.Logo keeps
    ''' its previous bytes.
    ''' </summary>
    Private Sub Guna2PictureBox1_Click(sender As Object, e As EventArgs) Handles PLogo.Click
        Try
            OpenFileDialog2.Filter = "Images|*.jpg;*.jpeg;*.png"
            OpenFileDialog2.Title = "Choisir une image"

            If OpenFileDialog2.ShowDialog() = DialogResult.OK Then
                ' Clearing Image before setting ImageLocation makes the box load and show the
                ' chosen file.
                PLogo.Image = Nothing
                PLogo.ImageLocation = OpenFileDialog2.FileName

                Try
                    Using fs As New FileStream(OpenFileDialog2.FileName, FileMode.Open, FileAccess.Read)
                        Dim reader As New BinaryReader(fs)
                        ' CInt throws for a file length above Int32.MaxValue; the inner Catch
                        ' reports that like any read error.
                        Logo_byte = reader.ReadBytes(CInt(fs.Length))
                        EcoleEncours.Logo = Logo_byte

                    End Using
                Catch ex As Exception
                    MsgBox("Impossible de lire le fichier image sélectionné : " & ex.Message)
                    Exit Sub ' ou une autre logique pour éviter la suite
                End Try

            Else
                check_photo_user.Checked = False
            End If


        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try

    End Sub

    ''' <summary>
    ''' Same flow as the logo handler, writing Couverture_byte and EcoleEncours.Couverture.
    ''' </summary>
    Private Sub PCouverture_Click(sender As Object, e As EventArgs) Handles PCouverture.Click
        Try
            OpenFileDialog2.Filter = "Images|*.jpg;*.jpeg;*.png"
            OpenFileDialog2.Title = "Choisir une image"

            If OpenFileDialog2.ShowDialog() = DialogResult.OK Then
                PCouverture.Image = Nothing
                PCouverture.ImageLocation = OpenFileDialog2.FileName

                Try
                    Using fs As New FileStream(OpenFileDialog2.FileName, FileMode.Open, FileAccess.Read)
                        Dim reader As New BinaryReader(fs)
                        Couverture_byte = reader.ReadBytes(CInt(fs.Length))
                        EcoleEncours.Couverture = Couverture_byte

                    End Using
                Catch ex As Exception
                    MsgBox("Impossible de lire le fichier image sélectionné : " & ex.Message)
                    Exit Sub ' ou une autre logique pour éviter la suite
                End Try

            Else
                check_photo_user.Checked = False
            End If


        Catch ex As Exception
            MsgBox("Erreur : " & ex.Message, MsgBoxStyle.Information, "Erreur")
        End Try
    End Sub

    Private Sub Guna2TextBox10_TextChanged(sender As Object, e As EventArgs) Handles txtContactEcole_info.TextChanged
    End Sub

    ''' <summary>
    ''' Any new id reloads the panel, except the text "#0032", which is skipped without a query.
    ''' </summary>
    Private Sub lab_IdEcole_TextChanged(sender As Object, e As EventArgs) Handles lab_IdEcole.TextChanged
        If lab_IdEcole.Text = "#0032" Then
            Exit Sub
        Else
            afficher_Ecole_Info(lab_IdEcole.Text)

        End If

    End Sub

    Private Sub Form1_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
    End Sub
    Private Sub Guna2GradientButton2_Click_1(sender As Object, e As EventArgs) Handles Guna2GradientButton2.Click

    End Sub

    Private Sub txtNomEcole_info_TextChanged(sender As Object, e As EventArgs) Handles txtNomEcole_info.TextChanged
    End Sub

    Private Sub Guna2TextBox9_TextChanged(sender As Object, e As EventArgs) Handles Guna2TextBox9.TextChanged
    End Sub

    Private Sub txtIDNAT_TextChanged(sender As Object, e As EventArgs) Handles txtIDNAT.TextChanged
    End Sub

    ''' <summary>
    ''' Uses the SAPI voice through late-bound COM and picks the first voice whose description
    ''' contains "french" or "français" in any case; otherwise the default voice speaks. Rate -1 is
    ''' one step slower than SAPI's default of 0, and flag 1 speaks asynchronously so the call
    ''' returns at once. Any error, such as SAPI being unavailable, is ignored silently.
    ''' </summary>
    Public Sub VoiceSpeak(text As String)
        Try
            Dim sp = CreateObject("sapi.spvoice")
            For Each voices In sp.GetVoices
                If (voices.GetDescription.ToLower.Contains("french") Or voices.GetDescription.ToLower.Contains("français")) Then
                    sp.Voice = voices
                    Exit For
                End If
            Next
            sp.Rate = -1
            sp.Speak(text, 1)

        Catch ex As Exception

        End Try
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' MyBase.Dispose sits in Finally so the form is disposed even if disposing the components
        ' throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
