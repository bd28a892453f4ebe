Partial Class Form1
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart26()
        Guna2ImageButton3.Margin = New Padding(2)
        Guna2ImageButton3.Name = "Guna2ImageButton3"
        Guna2ImageButton3.PressedState.ImageSize = New Size(30, 30)
        Guna2ImageButton3.Size = New Size(62, 50)
        Guna2ImageButton3.TabIndex = 104
        '
        'coprofil_user_beltarix
        '
        coprofil_user_beltarix.Anchor = AnchorStyles.Top
        coprofil_user_beltarix.BackColor = Color.White
        coprofil_user_beltarix.BorderColor = Color.SlateGray
        coprofil_user_beltarix.BorderRadius = 6
        coprofil_user_beltarix.BorderStyle = Drawing2D.DashStyle.Dot
        Guna2Transition1.SetDecoration(coprofil_user_beltarix, Guna.UI2.AnimatorNS.DecorationType.None)
        coprofil_user_beltarix.DrawMode = DrawMode.OwnerDrawFixed
        coprofil_user_beltarix.DropDownStyle = ComboBoxStyle.DropDownList
        coprofil_user_beltarix.FocusedColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        coprofil_user_beltarix.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        coprofil_user_beltarix.Font = New Font("Segoe UI", 12F, FontStyle.Bold)
        coprofil_user_beltarix.ForeColor = Color.Black
        coprofil_user_beltarix.ItemHeight = 30
        coprofil_user_beltarix.Items.AddRange(New Object() {"Admin", "Semi admin", "Admin Senior", "Utilisateur", "Caissier(e)", "Vendeur(se)", "Boss", "PDG", "Propriétaire", "Manager"})
        coprofil_user_beltarix.Location = New Point(629, 274)
        coprofil_user_beltarix.Margin = New Padding(2)
        coprofil_user_beltarix.Name = "coprofil_user_beltarix"
        coprofil_user_beltarix.Size = New Size(412, 36)
        coprofil_user_beltarix.TabIndex = 9
        '
        'Label135
        '
        Label135.Anchor = AnchorStyles.Top
        Label135.AutoSize = True
        Guna2Transition1.SetDecoration(Label135, Guna.UI2.AnimatorNS.DecorationType.None)
        Label135.Font = New Font("Century Gothic", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label135.ForeColor = Color.Black
        Label135.Location = New Point(568, 279)
        Label135.Margin = New Padding(2, 0, 2, 0)
        Label135.Name = "Label135"
        Label135.Size = New Size(44, 20)
        Label135.TabIndex = 102
        Label135.Text = "Profil"
        '
        'coSexe_user_beltarix
        '
        coSexe_user_beltarix.Anchor = AnchorStyles.Top
        coSexe_user_beltarix.BackColor = Color.White
        coSexe_user_beltarix.BorderColor = Color.SlateGray
        coSexe_user_beltarix.BorderRadius = 6
        coSexe_user_beltarix.BorderStyle = Drawing2D.DashStyle.Dot
        Guna2Transition1.SetDecoration(coSexe_user_beltarix, Guna.UI2.AnimatorNS.DecorationType.None)
        coSexe_user_beltarix.DrawMode = DrawMode.OwnerDrawFixed
        coSexe_user_beltarix.DropDownStyle = ComboBoxStyle.DropDownList
        coSexe_user_beltarix.FocusedColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        coSexe_user_beltarix.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        coSexe_user_beltarix.Font = New Font("Segoe UI", 12F, FontStyle.Bold)
        coSexe_user_beltarix.ForeColor = Color.Black
        coSexe_user_beltarix.ItemHeight = 30
        coSexe_user_beltarix.Items.AddRange(New Object() {"M", "F"})
        coSexe_user_beltarix.Location = New Point(208, 274)
        coSexe_user_beltarix.Margin = New Padding(2)
        coSexe_user_beltarix.Name = "coSexe_user_beltarix"
        coSexe_user_beltarix.Size = New Size(232, 36)
        coSexe_user_beltarix.TabIndex = 4
        '
        'Label136
        '
        Label136.Anchor = AnchorStyles.Top
        Label136.AutoSize = True
        Guna2Transition1.SetDecoration(Label136, Guna.UI2.AnimatorNS.DecorationType.None)
        Label136.Font = New Font("Century Gothic", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label136.ForeColor = Color.Black
        Label136.Location = New Point(148, 279)
        Label136.Margin = New Padding(2, 0, 2, 0)
        Label136.Name = "Label136"
        Label136.Size = New Size(43, 20)
        Label136.TabIndex = 102
        Label136.Text = "Sexe"
        '
        'Guna2GradientButton43
        '
        Guna2GradientButton43.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Guna2GradientButton43.BackColor = Color.Transparent
        Guna2GradientButton43.BorderColor = Color.DimGray
        Guna2GradientButton43.BorderRadius = 12
        Guna2Transition1.SetDecoration(Guna2GradientButton43, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2GradientButton43.DisabledState.BorderColor = Color.DarkGray
        Guna2GradientButton43.DisabledState.CustomBorderColor = Color.DarkGray
        Guna2GradientButton43.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        Guna2GradientButton43.DisabledState.FillColor2 = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        Guna2GradientButton43.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        Guna2GradientButton43.FillColor = Color.FromArgb(CByte(23), CByte(34), CByte(72))
        Guna2GradientButton43.FillColor2 = Color.SteelBlue
        Guna2GradientButton43.Font = New Font("Century Gothic", 9F)
        Guna2GradientButton43.ForeColor = Color.White
        Guna2GradientButton43.GradientMode = Drawing2D.LinearGradientMode.Vertical
        Guna2GradientButton43.Location = New Point(965, 6)
        Guna2GradientButton43.Margin = New Padding(2)
        Guna2GradientButton43.Name = "Guna2GradientButton43"
        Guna2GradientButton43.PressedColor = Color.Peru
        Guna2GradientButton43.Size = New Size(149, 41)
        Guna2GradientButton43.TabIndex = 100
        Guna2GradientButton43.Text = "+ Nouveau"
        '
        'CheckBox7
        '
        CheckBox7.Anchor = AnchorStyles.Top
        CheckBox7.AutoSize = True
        Guna2Transition1.SetDecoration(CheckBox7, Guna.UI2.AnimatorNS.DecorationType.None)
        CheckBox7.ForeColor = SystemColors.ButtonHighlight
        CheckBox7.Location = New Point(914, 72)
        CheckBox7.Margin = New Padding(2)
        CheckBox7.Name = "CheckBox7"
        CheckBox7.Size = New Size(116, 22)
        CheckBox7.TabIndex = 99
        CheckBox7.Text = "CheckBox1"
        CheckBox7.UseVisualStyleBackColor = True
        CheckBox7.Visible = False
        '
        'photo_user_beltarix
        '
        photo_user_beltarix.Anchor = AnchorStyles.Top
        photo_user_beltarix.BorderRadius = 6
        photo_user_beltarix.Cursor = Cursors.Hand
        Guna2Transition1.SetDecoration(photo_user_beltarix, Guna.UI2.AnimatorNS.DecorationType.None)
        photo_user_beltarix.FillColor = Color.Transparent
        photo_user_beltarix.Image = My.Resources.Resources.image__2_
        photo_user_beltarix.ImageRotate = 0F
        photo_user_beltarix.Location = New Point(882, 92)
        photo_user_beltarix.Margin = New Padding(2)
        photo_user_beltarix.Name = "photo_user_beltarix"
        photo_user_beltarix.Size = New Size(169, 164)
        photo_user_beltarix.SizeMode = PictureBoxSizeMode.StretchImage
        photo_user_beltarix.TabIndex = 97
        photo_user_beltarix.TabStop = False
        '
        'btnValider_user_beltarix
        '
        btnValider_user_beltarix.Anchor = AnchorStyles.Top
        btnValider_user_beltarix.BackColor = Color.Transparent
        btnValider_user_beltarix.BorderColor = Color.DimGray
        btnValider_user_beltarix.BorderRadius = 12
        Guna2Transition1.SetDecoration(btnValider_user_beltarix, Guna.UI2.AnimatorNS.DecorationType.None)
        btnValider_user_beltarix.DisabledState.BorderColor = Color.DarkGray
        btnValider_user_beltarix.DisabledState.CustomBorderColor = Color.DarkGray
        btnValider_user_beltarix.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnValider_user_beltarix.DisabledState.FillColor2 = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnValider_user_beltarix.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        btnValider_user_beltarix.Enabled = False
        btnValider_user_beltarix.FillColor = Color.FromArgb(CByte(23), CByte(34), CByte(72))
        btnValider_user_beltarix.FillColor2 = Color.SteelBlue
        btnValider_user_beltarix.Font = New Font("Century Gothic", 9F)
        btnValider_user_beltarix.ForeColor = Color.White
        btnValider_user_beltarix.GradientMode = Drawing2D.LinearGradientMode.Vertical
        btnValider_user_beltarix.Location = New Point(789, 326)
        btnValider_user_beltarix.Margin = New Padding(2)
        btnValider_user_beltarix.Name = "btnValider_user_beltarix"
        btnValider_user_beltarix.PressedColor = Color.Peru
        btnValider_user_beltarix.Size = New Size(146, 41)
        btnValider_user_beltarix.TabIndex = WM_SETREDRAW
        btnValider_user_beltarix.Text = "Valider"
        '
        'Guna2Separator4
        '
        Guna2Separator4.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Guna2Separator4.BackColor = Color.White
        Guna2Transition1.SetDecoration(Guna2Separator4, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2Separator4.FillColor = Color.White
        Guna2Separator4.FillStyle = Drawing2D.DashStyle.Dot
        Guna2Separator4.Location = New Point(0, 389)
        Guna2Separator4.Margin = New Padding(2)
        Guna2Separator4.Name = "Guna2Separator4"
        Guna2Separator4.Size = New Size(1141, 5)
        Guna2Separator4.TabIndex = 93
        '
        'Guna2Separator5
        '
        Guna2Separator5.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Guna2Separator5.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Guna2Separator5, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2Separator5.FillColor = Color.SlateGray
        Guna2Separator5.FillStyle = Drawing2D.DashStyle.Dot
        Guna2Separator5.Location = New Point(-2, 62)
        Guna2Separator5.Margin = New Padding(2)
        Guna2Separator5.Name = "Guna2Separator5"
        Guna2Separator5.Size = New Size(1142, 5)
        Guna2Separator5.TabIndex = 93
        '
        'Label137
        '
        Label137.Anchor = AnchorStyles.Top
        Label137.AutoSize = True
        Label137.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label137, Guna.UI2.AnimatorNS.DecorationType.None)
        Label137.Font = New Font("Century Gothic", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label137.ForeColor = Color.Black
        Label137.Location = New Point(451, 232)
        Label137.Margin = New Padding(2, 0, 2, 0)
        Label137.Name = "Label137"
        Label137.Size = New Size(168, 20)
        Label137.TabIndex = 92
        Label137.Text = "Confirm mot de passe"
        '
        'Label141
        '
        Label141.Anchor = AnchorStyles.Top
        Label141.AutoSize = True
        Label141.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label141, Guna.UI2.AnimatorNS.DecorationType.None)
        Label141.Font = New Font("Century Gothic", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label141.ForeColor = Color.Black
        Label141.Location = New Point(507, 165)
        Label141.Margin = New Padding(2, 0, 2, 0)
        Label141.Name = "Label141"
        Label141.Size = New Size(109, 20)
        Label141.TabIndex = 92
        Label141.Text = "Mot de passe"
        '
        'Label142
        '
        Label142.Anchor = AnchorStyles.Top
        Label142.AutoSize = True
        Label142.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label142, Guna.UI2.AnimatorNS.DecorationType.None)
        Label142.Font = New Font("Century Gothic", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label142.ForeColor = Color.Black
        Label142.Location = New Point(122, 339)
        Label142.Margin = New Padding(2, 0, 2, 0)
        Label142.Name = "Label142"
        Label142.Size = New Size(70, 20)
        Label142.TabIndex = 92
        Label142.Text = "Contact"
        '
        'Label143
        '
        Label143.Anchor = AnchorStyles.Top
        Label143.AutoSize = True
        Label143.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label143, Guna.UI2.AnimatorNS.DecorationType.None)
        Label143.Font = New Font("Century Gothic", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label143.ForeColor = Color.Black
        Label143.Location = New Point(77, 229)
        Label143.Margin = New Padding(2, 0, 2, 0)
        Label143.Name = "Label143"
        Label143.Size = New Size(118, 20)
        Label143.TabIndex = 92
        Label143.Text = "Nom de famille"
        '
        'Label144
        '
        Label144.Anchor = AnchorStyles.Top
        Label144.AutoSize = True
        Label144.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label144, Guna.UI2.AnimatorNS.DecorationType.None)
        Label144.Font = New Font("Century Gothic", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label144.ForeColor = Color.Black
        Label144.Location = New Point(488, 101)
        Label144.Margin = New Padding(2, 0, 2, 0)
        Label144.Name = "Label144"
        Label144.Size = New Size(128, 20)
        Label144.TabIndex = 91
        Label144.Text = "Nom d'utilisateur"
        '
        'Label145
        '
        Label145.Anchor = AnchorStyles.Top
        Label145.AutoSize = True
        Label145.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label145, Guna.UI2.AnimatorNS.DecorationType.None)
        Label145.Font = New Font("Century Gothic", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label145.ForeColor = Color.Black
        Label145.Location = New Point(127, 165)
        Label145.Margin = New Padding(2, 0, 2, 0)
        Label145.Name = "Label145"
        Label145.Size = New Size(65, 20)
        Label145.TabIndex = 91
        Label145.Text = "Prénom"
        '
        'Label148
        '
        Label148.Anchor = AnchorStyles.Top
        Label148.AutoSize = True
        Label148.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label148, Guna.UI2.AnimatorNS.DecorationType.None)
        Label148.Font = New Font("Century Gothic", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label148.ForeColor = Color.Black
        Label148.Location = New Point(133, 109)
        Label148.Margin = New Padding(2, 0, 2, 0)
        Label148.Name = "Label148"
        Label148.Size = New Size(58, 20)
        Label148.TabIndex = 90
        Label148.Text = "Id user"
        '
        'txtconfirPw_user_beltarix
        '
        txtconfirPw_user_beltarix.AcceptsTab = True
        txtconfirPw_user_beltarix.Anchor = AnchorStyles.Top
        txtconfirPw_user_beltarix.BackColor = Color.White
        txtconfirPw_user_beltarix.BorderColor = Color.SlateGray
        txtconfirPw_user_beltarix.BorderRadius = 6
        txtconfirPw_user_beltarix.BorderStyle = Drawing2D.DashStyle.Dot
        txtconfirPw_user_beltarix.Cursor = Cursors.IBeam
        Guna2Transition1.SetDecoration(txtconfirPw_user_beltarix, Guna.UI2.AnimatorNS.DecorationType.None)
        txtconfirPw_user_beltarix.DefaultText = ""
        txtconfirPw_user_beltarix.DisabledState.BorderColor = Color.FromArgb(CByte(208), CByte(208), CByte(208))
        txtconfirPw_user_beltarix.DisabledState.FillColor = Color.FromArgb(CByte(226), CByte(226), CByte(226))
        txtconfirPw_user_beltarix.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtconfirPw_user_beltarix.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtconfirPw_user_beltarix.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtconfirPw_user_beltarix.Font = New Font("Segoe UI", 13F)
        txtconfirPw_user_beltarix.ForeColor = Color.Black
        txtconfirPw_user_beltarix.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtconfirPw_user_beltarix.Location = New Point(629, 218)
        txtconfirPw_user_beltarix.Margin = New Padding(2, 4, 2, 4)
        txtconfirPw_user_beltarix.Name = "txtconfirPw_user_beltarix"
        txtconfirPw_user_beltarix.PlaceholderText = ""
        txtconfirPw_user_beltarix.SelectedText = ""
        txtconfirPw_user_beltarix.Size = New Size(230, 39)
        txtconfirPw_user_beltarix.TabIndex = 8
        txtconfirPw_user_beltarix.UseSystemPasswordChar = True
        '
        'txtpw_user_beltarix
        '
        txtpw_user_beltarix.AcceptsTab = True
        txtpw_user_beltarix.Anchor = AnchorStyles.Top
        txtpw_user_beltarix.BackColor = Color.White
        txtpw_user_beltarix.BorderColor = Color.SlateGray
        txtpw_user_beltarix.BorderRadius = 6
        txtpw_user_beltarix.BorderStyle = Drawing2D.DashStyle.Dot
        txtpw_user_beltarix.Cursor = Cursors.IBeam
        Guna2Transition1.SetDecoration(txtpw_user_beltarix, Guna.UI2.AnimatorNS.DecorationType.None)
        txtpw_user_beltarix.DefaultText = ""
        txtpw_user_beltarix.DisabledState.BorderColor = Color.FromArgb(CByte(208), CByte(208), CByte(208))
        txtpw_user_beltarix.DisabledState.FillColor = Color.FromArgb(CByte(226), CByte(226), CByte(226))
        txtpw_user_beltarix.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtpw_user_beltarix.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtpw_user_beltarix.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtpw_user_beltarix.Font = New Font("Segoe UI", 13F)
        txtpw_user_beltarix.ForeColor = Color.Black
        txtpw_user_beltarix.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtpw_user_beltarix.Location = New Point(629, 155)
        txtpw_user_beltarix.Margin = New Padding(2, 4, 2, 4)
        txtpw_user_beltarix.Name = "txtpw_user_beltarix"
        txtpw_user_beltarix.PlaceholderText = ""
        txtpw_user_beltarix.SelectedText = ""
        txtpw_user_beltarix.Size = New Size(230, 39)
        txtpw_user_beltarix.TabIndex = 7
        txtpw_user_beltarix.UseSystemPasswordChar = True
        '
        'txtlogin_user_beltarix
        '
        txtlogin_user_beltarix.Anchor = AnchorStyles.Top
        txtlogin_user_beltarix.BackColor = Color.White
        txtlogin_user_beltarix.BorderColor = Color.SlateGray
        txtlogin_user_beltarix.BorderRadius = 6
        txtlogin_user_beltarix.BorderStyle = Drawing2D.DashStyle.Dot
        txtlogin_user_beltarix.Cursor = Cursors.IBeam
        Guna2Transition1.SetDecoration(txtlogin_user_beltarix, Guna.UI2.AnimatorNS.DecorationType.None)
        txtlogin_user_beltarix.DefaultText = ""
        txtlogin_user_beltarix.DisabledState.BorderColor = Color.FromArgb(CByte(208), CByte(208), CByte(208))
        txtlogin_user_beltarix.DisabledState.FillColor = Color.FromArgb(CByte(226), CByte(226), CByte(226))
        txtlogin_user_beltarix.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtlogin_user_beltarix.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtlogin_user_beltarix.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtlogin_user_beltarix.Font = New Font("Segoe UI", 13F)
        txtlogin_user_beltarix.ForeColor = Color.Black
        txtlogin_user_beltarix.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtlogin_user_beltarix.Location = New Point(629, 96)
        txtlogin_user_beltarix.Margin = New Padding(2, 4, 2, 4)
        txtlogin_user_beltarix.Name = "txtlogin_user_beltarix"
        txtlogin_user_beltarix.PlaceholderText = ""
        txtlogin_user_beltarix.SelectedText = ""
        txtlogin_user_beltarix.Size = New Size(230, 39)
        txtlogin_user_beltarix.TabIndex = 6
        '
        'txtcontact_user_beltarix
        '
        txtcontact_user_beltarix.AcceptsTab = True
        txtcontact_user_beltarix.Anchor = AnchorStyles.Top
        txtcontact_user_beltarix.BackColor = Color.White
        txtcontact_user_beltarix.BorderColor = Color.SlateGray
        txtcontact_user_beltarix.BorderRadius = 6
        txtcontact_user_beltarix.BorderStyle = Drawing2D.DashStyle.Dot
        txtcontact_user_beltarix.Cursor = Cursors.IBeam
        Guna2Transition1.SetDecoration(txtcontact_user_beltarix, Guna.UI2.AnimatorNS.DecorationType.None)
        txtcontact_user_beltarix.DefaultText = ""
        txtcontact_user_beltarix.DisabledState.BorderColor = Color.FromArgb(CByte(208), CByte(208), CByte(208))
        txtcontact_user_beltarix.DisabledState.FillColor = Color.FromArgb(CByte(226), CByte(226), CByte(226))
        txtcontact_user_beltarix.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtcontact_user_beltarix.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtcontact_user_beltarix.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtcontact_user_beltarix.Font = New Font("Segoe UI", 13F)
        txtcontact_user_beltarix.ForeColor = Color.Black
        txtcontact_user_beltarix.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtcontact_user_beltarix.Location = New Point(208, 329)
        txtcontact_user_beltarix.Margin = New Padding(2, 4, 2, 4)
        txtcontact_user_beltarix.Name = "txtcontact_user_beltarix"
        txtcontact_user_beltarix.PlaceholderText = ""
        txtcontact_user_beltarix.SelectedText = ""
        txtcontact_user_beltarix.Size = New Size(230, 39)
        txtcontact_user_beltarix.TabIndex = 5
        '
        'txtNom_user_beltarix
        '
        txtNom_user_beltarix.AcceptsTab = True
        txtNom_user_beltarix.Anchor = AnchorStyles.Top
        txtNom_user_beltarix.BackColor = Color.White
        txtNom_user_beltarix.BorderColor = Color.SlateGray
        txtNom_user_beltarix.BorderRadius = 6
        txtNom_user_beltarix.BorderStyle = Drawing2D.DashStyle.Dot
        txtNom_user_beltarix.Cursor = Cursors.IBeam
        Guna2Transition1.SetDecoration(txtNom_user_beltarix, Guna.UI2.AnimatorNS.DecorationType.None)
        txtNom_user_beltarix.DefaultText = ""
        txtNom_user_beltarix.DisabledState.BorderColor = Color.FromArgb(CByte(208), CByte(208), CByte(208))
        txtNom_user_beltarix.DisabledState.FillColor = Color.FromArgb(CByte(226), CByte(226), CByte(226))
        txtNom_user_beltarix.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtNom_user_beltarix.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtNom_user_beltarix.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtNom_user_beltarix.Font = New Font("Segoe UI", 13F)
        txtNom_user_beltarix.ForeColor = Color.Black
        txtNom_user_beltarix.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtNom_user_beltarix.Location = New Point(208, 218)
        txtNom_user_beltarix.Margin = New Padding(2, 4, 2, 4)
        txtNom_user_beltarix.Name = "txtNom_user_beltarix"
        txtNom_user_beltarix.PlaceholderText = ""
        txtNom_user_beltarix.SelectedText = ""
        txtNom_user_beltarix.Size = New Size(230, 39)
        txtNom_user_beltarix.TabIndex = 3
        '
        'txtprenon_user_beltarix
        '
        txtprenon_user_beltarix.Anchor = AnchorStyles.Top
        txtprenon_user_beltarix.BackColor = Color.White
        txtprenon_user_beltarix.BorderColor = Color.SlateGray
        txtprenon_user_beltarix.BorderRadius = 6
        txtprenon_user_beltarix.BorderStyle = Drawing2D.DashStyle.Dot
        txtprenon_user_beltarix.Cursor = Cursors.IBeam
        Guna2Transition1.SetDecoration(txtprenon_user_beltarix, Guna.UI2.AnimatorNS.DecorationType.None)
        txtprenon_user_beltarix.DefaultText = ""
        txtprenon_user_beltarix.DisabledState.BorderColor = Color.FromArgb(CByte(208), CByte(208), CByte(208))
        txtprenon_user_beltarix.DisabledState.FillColor = Color.FromArgb(CByte(226), CByte(226), CByte(226))
        txtprenon_user_beltarix.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtprenon_user_beltarix.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtprenon_user_beltarix.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtprenon_user_beltarix.Font = New Font("Segoe UI", 13F)
        txtprenon_user_beltarix.ForeColor = Color.Black
        txtprenon_user_beltarix.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtprenon_user_beltarix.Location = New Point(208, 155)
        txtprenon_user_beltarix.Margin = New Padding(2, 4, 2, 4)
        txtprenon_user_beltarix.Name = "txtprenon_user_beltarix"
        txtprenon_user_beltarix.PlaceholderText = ""
        txtprenon_user_beltarix.SelectedText = ""
        txtprenon_user_beltarix.Size = New Size(230, 39)
        txtprenon_user_beltarix.TabIndex = 2
        '
        'Guna2TextBox26
        '
        Guna2TextBox26.BorderColor = Color.SlateGray
        Guna2TextBox26.BorderRadius = 6
        Guna2TextBox26.BorderStyle = Drawing2D.DashStyle.Dot
        Guna2TextBox26.Cursor = Cursors.IBeam
        Guna2Transition1.SetDecoration(Guna2TextBox26, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2TextBox26.DefaultText = ""
        Guna2TextBox26.DisabledState.BorderColor = Color.FromArgb(CByte(208), CByte(208), CByte(208))
        Guna2TextBox26.DisabledState.FillColor = Color.FromArgb(CByte(226), CByte(226), CByte(226))
        Guna2TextBox26.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        Guna2TextBox26.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        Guna2TextBox26.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        Guna2TextBox26.Font = New Font("Segoe UI", 9F)
        Guna2TextBox26.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        Guna2TextBox26.IconLeft = My.Resources.Resources.streamline_icon_interface_search_48x48
        Guna2TextBox26.IconLeftOffset = New Point(10, 0)
        Guna2TextBox26.IconLeftSize = New Size(15, 15)
        Guna2TextBox26.Location = New Point(10, 14)
        Guna2TextBox26.Margin = New Padding(2, 4, 2, 4)
        Guna2TextBox26.Name = "Guna2TextBox26"
        Guna2TextBox26.PlaceholderForeColor = Color.DimGray
        Guna2TextBox26.PlaceholderText = "Rechercher"
        Guna2TextBox26.SelectedText = ""
        Guna2TextBox26.Size = New Size(434, 39)
        Guna2TextBox26.TabIndex = 89
        '
        'txtId_user_beltarix
        '
        txtId_user_beltarix.Anchor = AnchorStyles.Top
        txtId_user_beltarix.BackColor = Color.White
        txtId_user_beltarix.BorderColor = Color.SlateGray
        txtId_user_beltarix.BorderRadius = 6
        txtId_user_beltarix.BorderStyle = Drawing2D.DashStyle.Dot
        txtId_user_beltarix.Cursor = Cursors.IBeam
        Guna2Transition1.SetDecoration(txtId_user_beltarix, Guna.UI2.AnimatorNS.DecorationType.None)
        txtId_user_beltarix.DefaultText = ""
        txtId_user_beltarix.DisabledState.BorderColor = Color.FromArgb(CByte(208), CByte(208), CByte(208))
        txtId_user_beltarix.DisabledState.FillColor = Color.FromArgb(CByte(226), CByte(226), CByte(226))
        txtId_user_beltarix.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtId_user_beltarix.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtId_user_beltarix.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtId_user_beltarix.Font = New Font("Segoe UI", 13F)
        txtId_user_beltarix.ForeColor = Color.Black
        txtId_user_beltarix.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtId_user_beltarix.Location = New Point(208, 96)
        txtId_user_beltarix.Margin = New Padding(2, 4, 2, 4)
        txtId_user_beltarix.Name = "txtId_user_beltarix"
        txtId_user_beltarix.PlaceholderText = ""
        txtId_user_beltarix.SelectedText = ""
        txtId_user_beltarix.Size = New Size(230, 39)
        txtId_user_beltarix.TabIndex = 1
        '
        'T_Acces_beltarix
        '
        T_Acces_beltarix.BackColor = Color.White
        T_Acces_beltarix.Controls.Add(Lab_id_user_acces_beltarix)
        T_Acces_beltarix.Controls.Add(Lab_Etat_user_beltarix)
        T_Acces_beltarix.Controls.Add(Lab_idUt_beltarix)
        T_Acces_beltarix.Controls.Add(Gb_reglage)
        T_Acces_beltarix.Controls.Add(Guna2GroupBox15)
        T_Acces_beltarix.Controls.Add(BtnBloquer_user_beltarix)
        T_Acces_beltarix.Controls.Add(btnValider_Acces_beltarix)
        T_Acces_beltarix.Controls.Add(Guna2TextBox28)
        T_Acces_beltarix.Controls.Add(Guna2ImageButton12)
        T_Acces_beltarix.Controls.Add(ListView2)
        T_Acces_beltarix.Controls.Add(Label152)
        T_Acces_beltarix.Controls.Add(txtNom_user_p_beltarix)
        Guna2Transition1.SetDecoration(T_Acces_beltarix, Guna.UI2.AnimatorNS.DecorationType.None)
        T_Acces_beltarix.ImageIndex = 4
        T_Acces_beltarix.Location = New Point(4, 44)
        T_Acces_beltarix.Margin = New Padding(2)
        T_Acces_beltarix.Name = "T_Acces_beltarix"
        T_Acces_beltarix.Padding = New Padding(2)
        T_Acces_beltarix.Size = New Size(1143, 595)
        T_Acces_beltarix.TabIndex = 1
        T_Acces_beltarix.Text = "Accès"
        '
        'Lab_id_user_acces_beltarix
        '
        Lab_id_user_acces_beltarix.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Lab_id_user_acces_beltarix.AutoSize = True
        Lab_id_user_acces_beltarix.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Lab_id_user_acces_beltarix, Guna.UI2.AnimatorNS.DecorationType.None)
        Lab_id_user_acces_beltarix.Font = New Font("Century Gothic", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Lab_id_user_acces_beltarix.ForeColor = SystemColors.AppWorkspace
        Lab_id_user_acces_beltarix.Location = New Point(264, 2)
        Lab_id_user_acces_beltarix.Margin = New Padding(2, 0, 2, 0)
        Lab_id_user_acces_beltarix.Name = "Lab_id_user_acces_beltarix"
        Lab_id_user_acces_beltarix.Size = New Size(149, 20)
        Lab_id_user_acces_beltarix.TabIndex = 109
        Lab_id_user_acces_beltarix.Text = "Lab_id_user_acces"
        Lab_id_user_acces_beltarix.Visible = False
        '
        'Lab_Etat_user_beltarix
        '
        Lab_Etat_user_beltarix.AutoSize = True
        Lab_Etat_user_beltarix.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Lab_Etat_user_beltarix, Guna.UI2.AnimatorNS.DecorationType.None)
        Lab_Etat_user_beltarix.Font = New Font("Century Gothic", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Lab_Etat_user_beltarix.ForeColor = SystemColors.AppWorkspace
        Lab_Etat_user_beltarix.Location = New Point(20, 5)
        Lab_Etat_user_beltarix.Margin = New Padding(2, 0, 2, 0)
        Lab_Etat_user_beltarix.Name = "Lab_Etat_user_beltarix"
        Lab_Etat_user_beltarix.Size = New Size(149, 20)
        Lab_Etat_user_beltarix.TabIndex = 109
        Lab_Etat_user_beltarix.Text = "Lab_Etat_user_beltarix"
        Lab_Etat_user_beltarix.Visible = False
        '
        'Lab_idUt_beltarix
        '
        Lab_idUt_beltarix.AutoSize = True
        Lab_idUt_beltarix.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Lab_idUt_beltarix, Guna.UI2.AnimatorNS.DecorationType.None)
        Lab_idUt_beltarix.Font = New Font("Century Gothic", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Lab_idUt_beltarix.ForeColor = SystemColors.AppWorkspace
        Lab_idUt_beltarix.Location = New Point(258, 36)
        Lab_idUt_beltarix.Margin = New Padding(2, 0, 2, 0)
        Lab_idUt_beltarix.Name = "Lab_idUt_beltarix"
        Lab_idUt_beltarix.Size = New Size(73, 20)
        Lab_idUt_beltarix.TabIndex = 109
        Lab_idUt_beltarix.Text = "Lab_idUt"
        Lab_idUt_beltarix.Visible = False
        '
        'Gb_reglage
        '
        Gb_reglage.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Gb_reglage.BorderColor = Color.SteelBlue
        Gb_reglage.BorderRadius = 12
        Gb_reglage.Controls.Add(Check_Programme)
        Gb_reglage.Controls.Add(Check_Acces)
        Gb_reglage.Controls.Add(Check_Historique)
        Gb_reglage.Controls.Add(Check_Utilisateur)
        Gb_reglage.CustomBorderColor = Color.SteelBlue
        Guna2Transition1.SetDecoration(Gb_reglage, Guna.UI2.AnimatorNS.DecorationType.None)
        Gb_reglage.Enabled = False
        Gb_reglage.FillColor = Color.Transparent
        Gb_reglage.Font = New Font("Segoe UI", 9F)
        Gb_reglage.ForeColor = Color.White
        Gb_reglage.Location = New Point(751, 305)
        Gb_reglage.Margin = New Padding(2)
        Gb_reglage.Name = "Gb_reglage"
        Gb_reglage.Size = New Size(385, 232)
        Gb_reglage.TabIndex = 106
        Gb_reglage.Text = "Reglage"
        '
        'Check_Programme
        '
        Check_Programme.AutoSize = True
        Check_Programme.CheckedState.BorderColor = Color.Red
        Check_Programme.CheckedState.BorderRadius = 0
        Check_Programme.CheckedState.BorderThickness = 0
        Check_Programme.CheckedState.FillColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        Check_Programme.CheckMarkColor = Color.Red
        Guna2Transition1.SetDecoration(Check_Programme, Guna.UI2.AnimatorNS.DecorationType.None)
        Check_Programme.Font = New Font("Segoe UI", 12F)
        Check_Programme.ForeColor = Color.Black
        Check_Programme.Location = New Point(24, 182)
        Check_Programme.Margin = New Padding(2)
        Check_Programme.Name = "Check_Programme"
        Check_Programme.Size = New Size(137, 32)
        Check_Programme.TabIndex = 105
        Check_Programme.Text = "Programme"
        Check_Programme.UncheckedState.BorderColor = Color.FromArgb(CByte(125), CByte(137), CByte(149))
        Check_Programme.UncheckedState.BorderRadius = 0
        Check_Programme.UncheckedState.BorderThickness = 0
        Check_Programme.UncheckedState.FillColor = Color.FromArgb(CByte(125), CByte(137), CByte(149))
        '
        'Check_Acces
        '
        Check_Acces.AutoSize = True
        Check_Acces.CheckedState.BorderColor = Color.Red
        Check_Acces.CheckedState.BorderRadius = 0
        Check_Acces.CheckedState.BorderThickness = 0
        Check_Acces.CheckedState.FillColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        Check_Acces.CheckMarkColor = Color.Red
        Guna2Transition1.SetDecoration(Check_Acces, Guna.UI2.AnimatorNS.DecorationType.None)
        Check_Acces.Font = New Font("Segoe UI", 12F)
        Check_Acces.ForeColor = Color.Black
        Check_Acces.Location = New Point(24, 109)
        Check_Acces.Margin = New Padding(2)
        Check_Acces.Name = "Check_Acces"
        Check_Acces.Size = New Size(83, 32)
        Check_Acces.TabIndex = 105
        Check_Acces.Text = "Acces"
        Check_Acces.UncheckedState.BorderColor = Color.FromArgb(CByte(125), CByte(137), CByte(149))
        Check_Acces.UncheckedState.BorderRadius = 0
        Check_Acces.UncheckedState.BorderThickness = 0
        Check_Acces.UncheckedState.FillColor = Color.FromArgb(CByte(125), CByte(137), CByte(149))
        '
        'Check_Historique
        '
        Check_Historique.AutoSize = True
        Check_Historique.CheckedState.BorderColor = Color.Red
        Check_Historique.CheckedState.BorderRadius = 0
        Check_Historique.CheckedState.BorderThickness = 0
        Check_Historique.CheckedState.FillColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        Check_Historique.CheckMarkColor = Color.Red
        Guna2Transition1.SetDecoration(Check_Historique, Guna.UI2.AnimatorNS.DecorationType.None)
        Check_Historique.Font = New Font("Segoe UI", 12F)
        Check_Historique.ForeColor = Color.Black
        Check_Historique.Location = New Point(24, 149)
        Check_Historique.Margin = New Padding(2)
        Check_Historique.Name = "Check_Historique"
        Check_Historique.Size = New Size(125, 32)
        Check_Historique.TabIndex = 104
        Check_Historique.Text = "Historique"
        Check_Historique.UncheckedState.BorderColor = Color.FromArgb(CByte(125), CByte(137), CByte(149))
        Check_Historique.UncheckedState.BorderRadius = 0
        Check_Historique.UncheckedState.BorderThickness = 0
        Check_Historique.UncheckedState.FillColor = Color.FromArgb(CByte(125), CByte(137), CByte(149))
        '
        'Check_Utilisateur
        '
        Check_Utilisateur.AutoSize = True
        Check_Utilisateur.CheckedState.BorderColor = Color.Red
        Check_Utilisateur.CheckedState.BorderRadius = 0
        Check_Utilisateur.CheckedState.BorderThickness = 0
        Check_Utilisateur.CheckedState.FillColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        Check_Utilisateur.CheckMarkColor = Color.Red
        Guna2Transition1.SetDecoration(Check_Utilisateur, Guna.UI2.AnimatorNS.DecorationType.None)
        Check_Utilisateur.Font = New Font("Segoe UI", 12F)
        Check_Utilisateur.ForeColor = Color.Black
        Check_Utilisateur.Location = New Point(24, 74)
        Check_Utilisateur.Margin = New Padding(2)
        Check_Utilisateur.Name = "Check_Utilisateur"
        Check_Utilisateur.Size = New Size(123, 32)
        Check_Utilisateur.TabIndex = 104
        Check_Utilisateur.Text = "Utilisateur"
        Check_Utilisateur.UncheckedState.BorderColor = Color.FromArgb(CByte(125), CByte(137), CByte(149))
        Check_Utilisateur.UncheckedState.BorderRadius = 0
        Check_Utilisateur.UncheckedState.BorderThickness = 0
        Check_Utilisateur.UncheckedState.FillColor = Color.FromArgb(CByte(125), CByte(137), CByte(149))
        '
        'Guna2GroupBox15
        '
        Guna2GroupBox15.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Guna2GroupBox15.BorderColor = Color.SteelBlue
        Guna2GroupBox15.BorderRadius = 12
        Guna2GroupBox15.Controls.Add(Check_Reab)
        Guna2GroupBox15.Controls.Add(check_F_user)
        Guna2GroupBox15.Controls.Add(check_Reglage)
        Guna2GroupBox15.Controls.Add(check_Recensement)
        Guna2GroupBox15.CustomBorderColor = Color.SteelBlue
        Guna2Transition1.SetDecoration(Guna2GroupBox15, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2GroupBox15.FillColor = Color.Transparent
        Guna2GroupBox15.Font = New Font("Segoe UI", 9F)
        Guna2GroupBox15.ForeColor = Color.White
        Guna2GroupBox15.Location = New Point(748, 61)
        Guna2GroupBox15.Margin = New Padding(2)
        Guna2GroupBox15.Name = "Guna2GroupBox15"
        Guna2GroupBox15.Size = New Size(385, 218)
        Guna2GroupBox15.TabIndex = 106
        Guna2GroupBox15.Text = "Accées"
        '
        'Check_Reab
        '
        Check_Reab.AutoSize = True
        Check_Reab.CheckedState.BorderColor = Color.Red
        Check_Reab.CheckedState.BorderRadius = 0
        Check_Reab.CheckedState.BorderThickness = 0
        Check_Reab.CheckedState.FillColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        Check_Reab.CheckMarkColor = Color.Red
        Guna2Transition1.SetDecoration(Check_Reab, Guna.UI2.AnimatorNS.DecorationType.None)
        Check_Reab.Font = New Font("Segoe UI", 12F)
        Check_Reab.ForeColor = Color.Black
        Check_Reab.Location = New Point(24, 134)
        Check_Reab.Margin = New Padding(2)
        Check_Reab.Name = "Check_Reab"
        Check_Reab.Size = New Size(166, 32)
        Check_Reab.TabIndex = 105
        Check_Reab.Text = "Réabonnement"
        Check_Reab.UncheckedState.BorderColor = Color.FromArgb(CByte(125), CByte(137), CByte(149))
        Check_Reab.UncheckedState.BorderRadius = 0
        Check_Reab.UncheckedState.BorderThickness = 0
        Check_Reab.UncheckedState.FillColor = Color.FromArgb(CByte(125), CByte(137), CByte(149))
        '
        'check_F_user
        '
        check_F_user.AutoSize = True
        check_F_user.CheckedState.BorderColor = Color.Red
        check_F_user.CheckedState.BorderRadius = 0
        check_F_user.CheckedState.BorderThickness = 0
        check_F_user.CheckedState.FillColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        check_F_user.CheckMarkColor = Color.Red
        Guna2Transition1.SetDecoration(check_F_user, Guna.UI2.AnimatorNS.DecorationType.None)
        check_F_user.Font = New Font("Segoe UI", 12F)
        check_F_user.ForeColor = Color.Black
        check_F_user.Location = New Point(24, 104)
        check_F_user.Margin = New Padding(2)
        check_F_user.Name = "check_F_user"
        check_F_user.Size = New Size(115, 32)
        check_F_user.TabIndex = 105
        check_F_user.Text = "First User"
        check_F_user.UncheckedState.BorderColor = Color.FromArgb(CByte(125), CByte(137), CByte(149))
        check_F_user.UncheckedState.BorderRadius = 0
        check_F_user.UncheckedState.BorderThickness = 0
        check_F_user.UncheckedState.FillColor = Color.FromArgb(CByte(125), CByte(137), CByte(149))
        '
        'check_Reglage
        '
        check_Reglage.AutoSize = True
        check_Reglage.CheckedState.BorderColor = Color.Red
        check_Reglage.CheckedState.BorderRadius = 0
        check_Reglage.CheckedState.BorderThickness = 0
        check_Reglage.CheckedState.FillColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        check_Reglage.CheckMarkColor = Color.Red
        Guna2Transition1.SetDecoration(check_Reglage, Guna.UI2.AnimatorNS.DecorationType.None)
        check_Reglage.Font = New Font("Segoe UI", 12F)
        check_Reglage.ForeColor = Color.Black
        check_Reglage.Location = New Point(24, 168)
        check_Reglage.Margin = New Padding(2)
        check_Reglage.Name = "check_Reglage"
        check_Reglage.Size = New Size(104, 32)
        check_Reglage.TabIndex = 104
        check_Reglage.Text = "Reglage"
        check_Reglage.UncheckedState.BorderColor = Color.FromArgb(CByte(125), CByte(137), CByte(149))
        check_Reglage.UncheckedState.BorderRadius = 0
        check_Reglage.UncheckedState.BorderThickness = 0
        check_Reglage.UncheckedState.FillColor = Color.FromArgb(CByte(125), CByte(137), CByte(149))
        '
        'check_Recensement
        '
        check_Recensement.AutoSize = True
        check_Recensement.CheckedState.BorderColor = Color.Red
        check_Recensement.CheckedState.BorderRadius = 0
        check_Recensement.CheckedState.BorderThickness = 0
        check_Recensement.CheckedState.FillColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        check_Recensement.CheckMarkColor = Color.Red
        Guna2Transition1.SetDecoration(check_Recensement, Guna.UI2.AnimatorNS.DecorationType.None)
    End Sub

End Class
