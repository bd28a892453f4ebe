<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmModifier_PassWord
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Gb_reglage = New Guna.UI2.WinForms.Guna2GroupBox()
        Me.check_photo_user = New System.Windows.Forms.CheckBox()
        Me.Guna2Panel3 = New Guna.UI2.WinForms.Guna2Panel()
        Me.Guna2ImageCheckBox3 = New Guna.UI2.WinForms.Guna2ImageCheckBox()
        Me.txtconfirm_Nouveau_PW_user = New Guna.UI2.WinForms.Guna2TextBox()
        Me.Guna2Panel2 = New Guna.UI2.WinForms.Guna2Panel()
        Me.Guna2ImageCheckBox2 = New Guna.UI2.WinForms.Guna2ImageCheckBox()
        Me.txtNauveau_passwod_user = New Guna.UI2.WinForms.Guna2TextBox()
        Me.Guna2Panel1 = New Guna.UI2.WinForms.Guna2Panel()
        Me.Guna2ImageCheckBox1 = New Guna.UI2.WinForms.Guna2ImageCheckBox()
        Me.txtAncien_PW = New Guna.UI2.WinForms.Guna2TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lab_idutilisateur = New System.Windows.Forms.Label()
        Me.txtLogin_user = New Guna.UI2.WinForms.Guna2TextBox()
        Me.Photo_user = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.BtnValider1 = New Guna.UI2.WinForms.Guna2GradientButton()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.BtnCloseForm = New Guna.UI2.WinForms.Guna2Button()
        Me.Gb_reglage.SuspendLayout()
        Me.Guna2Panel3.SuspendLayout()
        Me.Guna2Panel2.SuspendLayout()
        Me.Guna2Panel1.SuspendLayout()
        CType(Me.Photo_user, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Gb_reglage
        '
        Me.Gb_reglage.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Gb_reglage.BorderColor = System.Drawing.Color.SteelBlue
        Me.Gb_reglage.BorderRadius = 12
        Me.Gb_reglage.Controls.Add(Me.check_photo_user)
        Me.Gb_reglage.Controls.Add(Me.Guna2Panel3)
        Me.Gb_reglage.Controls.Add(Me.Guna2Panel2)
        Me.Gb_reglage.Controls.Add(Me.Guna2Panel1)
        Me.Gb_reglage.Controls.Add(Me.Label1)
        Me.Gb_reglage.Controls.Add(Me.lab_idutilisateur)
        Me.Gb_reglage.Controls.Add(Me.txtLogin_user)
        Me.Gb_reglage.Controls.Add(Me.Photo_user)
        Me.Gb_reglage.Controls.Add(Me.Label34)
        Me.Gb_reglage.Controls.Add(Me.Label33)
        Me.Gb_reglage.Controls.Add(Me.BtnValider1)
        Me.Gb_reglage.Controls.Add(Me.Label18)
        Me.Gb_reglage.CustomBorderColor = System.Drawing.Color.SteelBlue
        Me.Gb_reglage.CustomBorderThickness = New System.Windows.Forms.Padding(0)
        Me.Gb_reglage.FillColor = System.Drawing.Color.Transparent
        Me.Gb_reglage.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.Gb_reglage.ForeColor = System.Drawing.Color.Black
        Me.Gb_reglage.Location = New System.Drawing.Point(31, 51)
        Me.Gb_reglage.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Gb_reglage.Name = "Gb_reglage"
        Me.Gb_reglage.Size = New System.Drawing.Size(755, 526)
        Me.Gb_reglage.TabIndex = 108
        Me.Gb_reglage.Text = "EDITER PROFIL ET MOT DE PASSE"
        '
        'check_photo_user
        '
        Me.check_photo_user.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.check_photo_user.AutoSize = True
        Me.check_photo_user.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.check_photo_user.Location = New System.Drawing.Point(353, 62)
        Me.check_photo_user.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.check_photo_user.Name = "check_photo_user"
        Me.check_photo_user.Size = New System.Drawing.Size(154, 36)
        Me.check_photo_user.TabIndex = 149
        Me.check_photo_user.Text = "CheckBox1"
        Me.check_photo_user.UseVisualStyleBackColor = True
        Me.check_photo_user.Visible = False
        '
        'Guna2Panel3
        '
        Me.Guna2Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Panel3.BorderColor = System.Drawing.Color.Silver
        Me.Guna2Panel3.BorderRadius = 8
        Me.Guna2Panel3.BorderThickness = 1
        Me.Guna2Panel3.Controls.Add(Me.Guna2ImageCheckBox3)
        Me.Guna2Panel3.Controls.Add(Me.txtconfirm_Nouveau_PW_user)
        Me.Guna2Panel3.FillColor = System.Drawing.Color.White
        Me.Guna2Panel3.Location = New System.Drawing.Point(20, 386)
        Me.Guna2Panel3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Guna2Panel3.Name = "Guna2Panel3"
        Me.Guna2Panel3.Size = New System.Drawing.Size(387, 43)
        Me.Guna2Panel3.TabIndex = 148
        '
        'Guna2ImageCheckBox3
        '
        Me.Guna2ImageCheckBox3.CheckedState.Image = Global.RENNEREX.My.Resources.Resources.hide
        Me.Guna2ImageCheckBox3.Image = Global.RENNEREX.My.Resources.Resources.eye1
        Me.Guna2ImageCheckBox3.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageCheckBox3.ImageRotate = 0!
        Me.Guna2ImageCheckBox3.Location = New System.Drawing.Point(339, 10)
        Me.Guna2ImageCheckBox3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Guna2ImageCheckBox3.Name = "Guna2ImageCheckBox3"
        Me.Guna2ImageCheckBox3.Size = New System.Drawing.Size(35, 30)
        Me.Guna2ImageCheckBox3.TabIndex = 129
        '
        'txtconfirm_Nouveau_PW_user
        '
        Me.txtconfirm_Nouveau_PW_user.AcceptsTab = True
        Me.txtconfirm_Nouveau_PW_user.BackColor = System.Drawing.Color.White
        Me.txtconfirm_Nouveau_PW_user.BorderColor = System.Drawing.Color.SlateGray
        Me.txtconfirm_Nouveau_PW_user.BorderRadius = 6
        Me.txtconfirm_Nouveau_PW_user.BorderThickness = 0
        Me.txtconfirm_Nouveau_PW_user.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtconfirm_Nouveau_PW_user.DefaultText = ""
        Me.txtconfirm_Nouveau_PW_user.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtconfirm_Nouveau_PW_user.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtconfirm_Nouveau_PW_user.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtconfirm_Nouveau_PW_user.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtconfirm_Nouveau_PW_user.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtconfirm_Nouveau_PW_user.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtconfirm_Nouveau_PW_user.ForeColor = System.Drawing.Color.Black
        Me.txtconfirm_Nouveau_PW_user.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtconfirm_Nouveau_PW_user.Location = New System.Drawing.Point(3, 4)
        Me.txtconfirm_Nouveau_PW_user.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtconfirm_Nouveau_PW_user.Name = "txtconfirm_Nouveau_PW_user"
        Me.txtconfirm_Nouveau_PW_user.PlaceholderText = ""
        Me.txtconfirm_Nouveau_PW_user.SelectedText = ""
        Me.txtconfirm_Nouveau_PW_user.Size = New System.Drawing.Size(328, 37)
        Me.txtconfirm_Nouveau_PW_user.TabIndex = 122
        Me.txtconfirm_Nouveau_PW_user.UseSystemPasswordChar = True
        '
        'Guna2Panel2
        '
        Me.Guna2Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Panel2.BorderColor = System.Drawing.Color.Silver
        Me.Guna2Panel2.BorderRadius = 8
        Me.Guna2Panel2.BorderThickness = 1
        Me.Guna2Panel2.Controls.Add(Me.Guna2ImageCheckBox2)
        Me.Guna2Panel2.Controls.Add(Me.txtNauveau_passwod_user)
        Me.Guna2Panel2.FillColor = System.Drawing.Color.White
        Me.Guna2Panel2.Location = New System.Drawing.Point(20, 294)
        Me.Guna2Panel2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Guna2Panel2.Name = "Guna2Panel2"
        Me.Guna2Panel2.Size = New System.Drawing.Size(387, 43)
        Me.Guna2Panel2.TabIndex = 147
        '
        'Guna2ImageCheckBox2
        '
        Me.Guna2ImageCheckBox2.CheckedState.Image = Global.RENNEREX.My.Resources.Resources.hide
        Me.Guna2ImageCheckBox2.Image = Global.RENNEREX.My.Resources.Resources.eye1
        Me.Guna2ImageCheckBox2.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageCheckBox2.ImageRotate = 0!
        Me.Guna2ImageCheckBox2.Location = New System.Drawing.Point(339, 6)
        Me.Guna2ImageCheckBox2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Guna2ImageCheckBox2.Name = "Guna2ImageCheckBox2"
        Me.Guna2ImageCheckBox2.Size = New System.Drawing.Size(35, 30)
        Me.Guna2ImageCheckBox2.TabIndex = 129
        '
        'txtNauveau_passwod_user
        '
        Me.txtNauveau_passwod_user.AcceptsTab = True
        Me.txtNauveau_passwod_user.BackColor = System.Drawing.Color.White
        Me.txtNauveau_passwod_user.BorderColor = System.Drawing.Color.SlateGray
        Me.txtNauveau_passwod_user.BorderRadius = 6
        Me.txtNauveau_passwod_user.BorderThickness = 0
        Me.txtNauveau_passwod_user.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNauveau_passwod_user.DefaultText = ""
        Me.txtNauveau_passwod_user.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtNauveau_passwod_user.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtNauveau_passwod_user.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNauveau_passwod_user.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNauveau_passwod_user.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNauveau_passwod_user.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtNauveau_passwod_user.ForeColor = System.Drawing.Color.Black
        Me.txtNauveau_passwod_user.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNauveau_passwod_user.Location = New System.Drawing.Point(3, 4)
        Me.txtNauveau_passwod_user.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtNauveau_passwod_user.Name = "txtNauveau_passwod_user"
        Me.txtNauveau_passwod_user.PlaceholderText = ""
        Me.txtNauveau_passwod_user.SelectedText = ""
        Me.txtNauveau_passwod_user.Size = New System.Drawing.Size(328, 37)
        Me.txtNauveau_passwod_user.TabIndex = 123
        Me.txtNauveau_passwod_user.UseSystemPasswordChar = True
        '
        'Guna2Panel1
        '
        Me.Guna2Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Panel1.BorderColor = System.Drawing.Color.Silver
        Me.Guna2Panel1.BorderRadius = 8
        Me.Guna2Panel1.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Guna2Panel1.BorderThickness = 1
        Me.Guna2Panel1.Controls.Add(Me.Guna2ImageCheckBox1)
        Me.Guna2Panel1.Controls.Add(Me.txtAncien_PW)
        Me.Guna2Panel1.FillColor = System.Drawing.Color.White
        Me.Guna2Panel1.Location = New System.Drawing.Point(20, 214)
        Me.Guna2Panel1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Guna2Panel1.Name = "Guna2Panel1"
        Me.Guna2Panel1.Size = New System.Drawing.Size(387, 43)
        Me.Guna2Panel1.TabIndex = 146
        '
        'Guna2ImageCheckBox1
        '
        Me.Guna2ImageCheckBox1.CheckedState.Image = Global.RENNEREX.My.Resources.Resources.hide
        Me.Guna2ImageCheckBox1.Image = Global.RENNEREX.My.Resources.Resources.eye1
        Me.Guna2ImageCheckBox1.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageCheckBox1.ImageRotate = 0!
        Me.Guna2ImageCheckBox1.Location = New System.Drawing.Point(339, 6)
        Me.Guna2ImageCheckBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Guna2ImageCheckBox1.Name = "Guna2ImageCheckBox1"
        Me.Guna2ImageCheckBox1.Size = New System.Drawing.Size(35, 30)
        Me.Guna2ImageCheckBox1.TabIndex = 129
        '
        'txtAncien_PW
        '
        Me.txtAncien_PW.AcceptsTab = True
        Me.txtAncien_PW.BackColor = System.Drawing.Color.White
        Me.txtAncien_PW.BorderColor = System.Drawing.Color.SlateGray
        Me.txtAncien_PW.BorderRadius = 6
        Me.txtAncien_PW.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtAncien_PW.BorderThickness = 0
        Me.txtAncien_PW.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAncien_PW.DefaultText = ""
        Me.txtAncien_PW.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtAncien_PW.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtAncien_PW.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtAncien_PW.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtAncien_PW.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAncien_PW.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtAncien_PW.ForeColor = System.Drawing.Color.Black
        Me.txtAncien_PW.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAncien_PW.Location = New System.Drawing.Point(5, 5)
        Me.txtAncien_PW.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAncien_PW.Name = "txtAncien_PW"
        Me.txtAncien_PW.PlaceholderText = ""
        Me.txtAncien_PW.SelectedText = ""
        Me.txtAncien_PW.Size = New System.Drawing.Size(328, 37)
        Me.txtAncien_PW.TabIndex = 123
        Me.txtAncien_PW.UseSystemPasswordChar = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(21, 191)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(163, 20)
        Me.Label1.TabIndex = 141
        Me.Label1.Text = "Ancien mot de passe"
        '
        'lab_idutilisateur
        '
        Me.lab_idutilisateur.AutoSize = True
        Me.lab_idutilisateur.BackColor = System.Drawing.Color.Transparent
        Me.lab_idutilisateur.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lab_idutilisateur.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.lab_idutilisateur.Location = New System.Drawing.Point(421, 96)
        Me.lab_idutilisateur.Name = "lab_idutilisateur"
        Me.lab_idutilisateur.Size = New System.Drawing.Size(92, 20)
        Me.lab_idutilisateur.TabIndex = 145
        Me.lab_idutilisateur.Text = "Idutilisateur"
        Me.lab_idutilisateur.Visible = False
        '
        'txtLogin_user
        '
        Me.txtLogin_user.BackColor = System.Drawing.Color.Transparent
        Me.txtLogin_user.BorderColor = System.Drawing.Color.SlateGray
        Me.txtLogin_user.BorderRadius = 6
        Me.txtLogin_user.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtLogin_user.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLogin_user.DefaultText = ""
        Me.txtLogin_user.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtLogin_user.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtLogin_user.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtLogin_user.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtLogin_user.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtLogin_user.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtLogin_user.ForeColor = System.Drawing.Color.Black
        Me.txtLogin_user.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtLogin_user.Location = New System.Drawing.Point(20, 140)
        Me.txtLogin_user.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtLogin_user.Name = "txtLogin_user"
        Me.txtLogin_user.PlaceholderText = ""
        Me.txtLogin_user.ReadOnly = True
        Me.txtLogin_user.SelectedText = ""
        Me.txtLogin_user.Size = New System.Drawing.Size(387, 38)
        Me.txtLogin_user.TabIndex = 143
        '
        'Photo_user
        '
        Me.Photo_user.BorderRadius = 6
        Me.Photo_user.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Photo_user.FillColor = System.Drawing.Color.Transparent
        Me.Photo_user.Image = Global.RENNEREX.My.Resources.Resources.image__2_
        Me.Photo_user.ImageRotate = 0!
        Me.Photo_user.Location = New System.Drawing.Point(500, 214)
        Me.Photo_user.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Photo_user.Name = "Photo_user"
        Me.Photo_user.Size = New System.Drawing.Size(180, 161)
        Me.Photo_user.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Photo_user.TabIndex = 144
        Me.Photo_user.TabStop = False
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(16, 364)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(205, 20)
        Me.Label34.TabIndex = 140
        Me.Label34.Text = "Confirmation mot de passe"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(21, 271)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(180, 20)
        Me.Label33.TabIndex = 142
        Me.Label33.Text = "Nouveau mot de passe"
        '
        'BtnValider1
        '
        Me.BtnValider1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnValider1.BackColor = System.Drawing.Color.Transparent
        Me.BtnValider1.BorderColor = System.Drawing.Color.DimGray
        Me.BtnValider1.BorderRadius = 12
        Me.BtnValider1.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnValider1.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.BtnValider1.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnValider1.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnValider1.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.BtnValider1.Enabled = False
        Me.BtnValider1.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.BtnValider1.FillColor2 = System.Drawing.Color.SteelBlue
        Me.BtnValider1.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.BtnValider1.ForeColor = System.Drawing.Color.White
        Me.BtnValider1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.BtnValider1.Location = New System.Drawing.Point(92, 457)
        Me.BtnValider1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BtnValider1.Name = "BtnValider1"
        Me.BtnValider1.PressedColor = System.Drawing.Color.Peru
        Me.BtnValider1.Size = New System.Drawing.Size(261, 41)
        Me.BtnValider1.TabIndex = 138
        Me.BtnValider1.Text = "Valider"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(16, 117)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(128, 20)
        Me.Label18.TabIndex = 136
        Me.Label18.Text = "Nom d'utilisateur"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'BtnCloseForm
        '
        Me.BtnCloseForm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCloseForm.BackColor = System.Drawing.Color.Transparent
        Me.BtnCloseForm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnCloseForm.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCloseForm.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnCloseForm.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.BtnCloseForm.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnCloseForm.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.BtnCloseForm.FillColor = System.Drawing.Color.Transparent
        Me.BtnCloseForm.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BtnCloseForm.ForeColor = System.Drawing.Color.White
        Me.BtnCloseForm.Image = Global.RENNEREX.My.Resources.Resources.bouton_fermer__1_
        Me.BtnCloseForm.ImageSize = New System.Drawing.Size(30, 30)
        Me.BtnCloseForm.Location = New System.Drawing.Point(795, 14)
        Me.BtnCloseForm.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BtnCloseForm.Name = "BtnCloseForm"
        Me.BtnCloseForm.Size = New System.Drawing.Size(25, 25)
        Me.BtnCloseForm.TabIndex = 264
        '
        'FrmModifier_PassWord
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(120.0!, 120.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(835, 627)
        Me.Controls.Add(Me.BtnCloseForm)
        Me.Controls.Add(Me.Gb_reglage)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmModifier_PassWord"
        Me.Text = "FrmModifier_PassWord"
        Me.Gb_reglage.ResumeLayout(False)
        Me.Gb_reglage.PerformLayout()
        Me.Guna2Panel3.ResumeLayout(False)
        Me.Guna2Panel2.ResumeLayout(False)
        Me.Guna2Panel1.ResumeLayout(False)
        CType(Me.Photo_user, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Gb_reglage As Guna.UI2.WinForms.Guna2GroupBox
    Friend WithEvents check_photo_user As CheckBox
    Friend WithEvents Guna2Panel3 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2ImageCheckBox3 As Guna.UI2.WinForms.Guna2ImageCheckBox
    Public WithEvents txtconfirm_Nouveau_PW_user As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents Guna2Panel2 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2ImageCheckBox2 As Guna.UI2.WinForms.Guna2ImageCheckBox
    Public WithEvents txtNauveau_passwod_user As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents Guna2Panel1 As Guna.UI2.WinForms.Guna2Panel
    Friend WithEvents Guna2ImageCheckBox1 As Guna.UI2.WinForms.Guna2ImageCheckBox
    Public WithEvents txtAncien_PW As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents lab_idutilisateur As Label
    Friend WithEvents txtLogin_user As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents Photo_user As Guna.UI2.WinForms.Guna2PictureBox
    Friend WithEvents Label34 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents BtnValider1 As Guna.UI2.WinForms.Guna2GradientButton
    Friend WithEvents Label18 As Label
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents BtnCloseForm As Guna.UI2.WinForms.Guna2Button
End Class
