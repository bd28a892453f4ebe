Partial Class Form1
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart16()
        Guna2Separator8.FillStyle = Drawing2D.DashStyle.Dot
        Guna2Separator8.Location = New Point(0, 389)
        Guna2Separator8.Margin = New Padding(2)
        Guna2Separator8.Name = "Guna2Separator8"
        Guna2Separator8.Size = New Size(1178, 5)
        Guna2Separator8.TabIndex = 93
        Guna2Separator6.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Guna2Separator6.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Guna2Separator6, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2Separator6.FillColor = Color.SlateGray
        Guna2Separator6.FillStyle = Drawing2D.DashStyle.Dot
        Guna2Separator6.Location = New Point(-2, 62)
        Guna2Separator6.Margin = New Padding(2)
        Guna2Separator6.Name = "Guna2Separator6"
        Guna2Separator6.Size = New Size(1179, 5)
        Guna2Separator6.TabIndex = 93
        Label46.Anchor = AnchorStyles.Top
        Label46.AutoSize = True
        Label46.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label46, Guna.UI2.AnimatorNS.DecorationType.None)
        Label46.Font = New Font("Century Gothic", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label46.ForeColor = Color.Black
        Label46.Location = New Point(469, 232)
        Label46.Margin = New Padding(2, 0, 2, 0)
        Label46.Name = "Label46"
        Label46.Size = New Size(168, 20)
        Label46.TabIndex = 92
        Label46.Text = "Confirm mot de passe"
        Label47.Anchor = AnchorStyles.Top
        Label47.AutoSize = True
        Label47.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label47, Guna.UI2.AnimatorNS.DecorationType.None)
        Label47.Font = New Font("Century Gothic", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label47.ForeColor = Color.Black
        Label47.Location = New Point(525, 165)
        Label47.Margin = New Padding(2, 0, 2, 0)
        Label47.Name = "Label47"
        Label47.Size = New Size(109, 20)
        Label47.TabIndex = 92
        Label47.Text = "Mot de passe"
        Label48.Anchor = AnchorStyles.Top
        Label48.AutoSize = True
        Label48.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label48, Guna.UI2.AnimatorNS.DecorationType.None)
        Label48.Font = New Font("Century Gothic", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label48.ForeColor = Color.Black
        Label48.Location = New Point(140, 339)
        Label48.Margin = New Padding(2, 0, 2, 0)
        Label48.Name = "Label48"
        Label48.Size = New Size(70, 20)
        Label48.TabIndex = 92
        Label48.Text = "Contact"
        Label49.Anchor = AnchorStyles.Top
        Label49.AutoSize = True
        Label49.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label49, Guna.UI2.AnimatorNS.DecorationType.None)
        Label49.Font = New Font("Century Gothic", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label49.ForeColor = Color.Black
        Label49.Location = New Point(95, 229)
        Label49.Margin = New Padding(2, 0, 2, 0)
        Label49.Name = "Label49"
        Label49.Size = New Size(118, 20)
        Label49.TabIndex = 92
        Label49.Text = "Nom de famille"
        Label50.Anchor = AnchorStyles.Top
        Label50.AutoSize = True
        Label50.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label50, Guna.UI2.AnimatorNS.DecorationType.None)
        Label50.Font = New Font("Century Gothic", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label50.ForeColor = Color.Black
        Label50.Location = New Point(506, 101)
        Label50.Margin = New Padding(2, 0, 2, 0)
        Label50.Name = "Label50"
        Label50.Size = New Size(128, 20)
        Label50.TabIndex = 91
        Label50.Text = "Nom d'utilisateur"
        Label51.Anchor = AnchorStyles.Top
        Label51.AutoSize = True
        Label51.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label51, Guna.UI2.AnimatorNS.DecorationType.None)
        Label51.Font = New Font("Century Gothic", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label51.ForeColor = Color.Black
        Label51.Location = New Point(145, 165)
        Label51.Margin = New Padding(2, 0, 2, 0)
        Label51.Name = "Label51"
        Label51.Size = New Size(65, 20)
        Label51.TabIndex = 91
        Label51.Text = "Prénom"
        Label52.Anchor = AnchorStyles.Top
        Label52.AutoSize = True
        Label52.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label52, Guna.UI2.AnimatorNS.DecorationType.None)
        Label52.Font = New Font("Century Gothic", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label52.ForeColor = Color.Black
        Label52.Location = New Point(151, 109)
        Label52.Margin = New Padding(2, 0, 2, 0)
        Label52.Name = "Label52"
        Label52.Size = New Size(58, 20)
        Label52.TabIndex = 90
        Label52.Text = "Id user"
        txtconfirmPW_user.AcceptsTab = True
        txtconfirmPW_user.Anchor = AnchorStyles.Top
        txtconfirmPW_user.BackColor = Color.White
        txtconfirmPW_user.BorderColor = Color.SlateGray
        txtconfirmPW_user.BorderRadius = 6
        txtconfirmPW_user.BorderStyle = Drawing2D.DashStyle.Dot
        txtconfirmPW_user.Cursor = Cursors.IBeam
        Guna2Transition1.SetDecoration(txtconfirmPW_user, Guna.UI2.AnimatorNS.DecorationType.None)
        txtconfirmPW_user.DefaultText = ""
        txtconfirmPW_user.DisabledState.BorderColor = Color.FromArgb(CByte(208), CByte(208), CByte(208))
        txtconfirmPW_user.DisabledState.FillColor = Color.FromArgb(CByte(226), CByte(226), CByte(226))
        txtconfirmPW_user.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtconfirmPW_user.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtconfirmPW_user.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtconfirmPW_user.Font = New Font("Segoe UI", 13F)
        txtconfirmPW_user.ForeColor = Color.Black
        txtconfirmPW_user.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtconfirmPW_user.Location = New Point(647, 218)
        txtconfirmPW_user.Margin = New Padding(2, 4, 2, 4)
        txtconfirmPW_user.Name = "txtconfirmPW_user"
        txtconfirmPW_user.PlaceholderText = ""
        txtconfirmPW_user.SelectedText = ""
        txtconfirmPW_user.Size = New Size(230, 39)
        txtconfirmPW_user.TabIndex = 8
        txtconfirmPW_user.UseSystemPasswordChar = True
        txtpasswod_user.AcceptsTab = True
        txtpasswod_user.Anchor = AnchorStyles.Top
        txtpasswod_user.BackColor = Color.White
        txtpasswod_user.BorderColor = Color.SlateGray
        txtpasswod_user.BorderRadius = 6
        txtpasswod_user.BorderStyle = Drawing2D.DashStyle.Dot
        txtpasswod_user.Cursor = Cursors.IBeam
        Guna2Transition1.SetDecoration(txtpasswod_user, Guna.UI2.AnimatorNS.DecorationType.None)
        txtpasswod_user.DefaultText = ""
        txtpasswod_user.DisabledState.BorderColor = Color.FromArgb(CByte(208), CByte(208), CByte(208))
        txtpasswod_user.DisabledState.FillColor = Color.FromArgb(CByte(226), CByte(226), CByte(226))
        txtpasswod_user.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtpasswod_user.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtpasswod_user.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtpasswod_user.Font = New Font("Segoe UI", 13F)
        txtpasswod_user.ForeColor = Color.Black
        txtpasswod_user.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtpasswod_user.Location = New Point(647, 155)
        txtpasswod_user.Margin = New Padding(2, 4, 2, 4)
        txtpasswod_user.Name = "txtpasswod_user"
        txtpasswod_user.PlaceholderText = ""
        txtpasswod_user.SelectedText = ""
        txtpasswod_user.Size = New Size(230, 39)
        txtpasswod_user.TabIndex = 7
        txtpasswod_user.UseSystemPasswordChar = True
        txtLogin_user.Anchor = AnchorStyles.Top
        txtLogin_user.BackColor = Color.White
        txtLogin_user.BorderColor = Color.SlateGray
        txtLogin_user.BorderRadius = 6
        txtLogin_user.BorderStyle = Drawing2D.DashStyle.Dot
        txtLogin_user.Cursor = Cursors.IBeam
        Guna2Transition1.SetDecoration(txtLogin_user, Guna.UI2.AnimatorNS.DecorationType.None)
        txtLogin_user.DefaultText = ""
        txtLogin_user.DisabledState.BorderColor = Color.FromArgb(CByte(208), CByte(208), CByte(208))
        txtLogin_user.DisabledState.FillColor = Color.FromArgb(CByte(226), CByte(226), CByte(226))
        txtLogin_user.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtLogin_user.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtLogin_user.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtLogin_user.Font = New Font("Segoe UI", 13F)
        txtLogin_user.ForeColor = Color.Black
        txtLogin_user.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtLogin_user.Location = New Point(647, 96)
        txtLogin_user.Margin = New Padding(2, 4, 2, 4)
        txtLogin_user.Name = "txtLogin_user"
        txtLogin_user.PlaceholderText = ""
        txtLogin_user.SelectedText = ""
        txtLogin_user.Size = New Size(230, 39)
        txtLogin_user.TabIndex = 6
        txtContact_user.AcceptsTab = True
        txtContact_user.Anchor = AnchorStyles.Top
        txtContact_user.BackColor = Color.White
        txtContact_user.BorderColor = Color.SlateGray
        txtContact_user.BorderRadius = 6
        txtContact_user.BorderStyle = Drawing2D.DashStyle.Dot
        txtContact_user.Cursor = Cursors.IBeam
        Guna2Transition1.SetDecoration(txtContact_user, Guna.UI2.AnimatorNS.DecorationType.None)
        txtContact_user.DefaultText = ""
        txtContact_user.DisabledState.BorderColor = Color.FromArgb(CByte(208), CByte(208), CByte(208))
        txtContact_user.DisabledState.FillColor = Color.FromArgb(CByte(226), CByte(226), CByte(226))
        txtContact_user.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtContact_user.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtContact_user.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtContact_user.Font = New Font("Segoe UI", 13F)
        txtContact_user.ForeColor = Color.Black
        txtContact_user.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtContact_user.Location = New Point(226, 329)
        txtContact_user.Margin = New Padding(2, 4, 2, 4)
        txtContact_user.Name = "txtContact_user"
        txtContact_user.PlaceholderText = ""
        txtContact_user.SelectedText = ""
        txtContact_user.Size = New Size(230, 39)
        txtContact_user.TabIndex = 5
        txtNom_user.AcceptsTab = True
        txtNom_user.Anchor = AnchorStyles.Top
        txtNom_user.BackColor = Color.White
        txtNom_user.BorderColor = Color.SlateGray
        txtNom_user.BorderRadius = 6
        txtNom_user.BorderStyle = Drawing2D.DashStyle.Dot
        txtNom_user.Cursor = Cursors.IBeam
        Guna2Transition1.SetDecoration(txtNom_user, Guna.UI2.AnimatorNS.DecorationType.None)
        txtNom_user.DefaultText = ""
        txtNom_user.DisabledState.BorderColor = Color.FromArgb(CByte(208), CByte(208), CByte(208))
        txtNom_user.DisabledState.FillColor = Color.FromArgb(CByte(226), CByte(226), CByte(226))
        txtNom_user.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtNom_user.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtNom_user.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtNom_user.Font = New Font("Segoe UI", 13F)
        txtNom_user.ForeColor = Color.Black
        txtNom_user.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtNom_user.Location = New Point(226, 218)
        txtNom_user.Margin = New Padding(2, 4, 2, 4)
        txtNom_user.Name = "txtNom_user"
        txtNom_user.PlaceholderText = ""
        txtNom_user.SelectedText = ""
        txtNom_user.Size = New Size(230, 39)
        txtNom_user.TabIndex = 3
        txtPrenom_user.Anchor = AnchorStyles.Top
        txtPrenom_user.BackColor = Color.White
        txtPrenom_user.BorderColor = Color.SlateGray
        txtPrenom_user.BorderRadius = 6
        txtPrenom_user.BorderStyle = Drawing2D.DashStyle.Dot
        txtPrenom_user.Cursor = Cursors.IBeam
        Guna2Transition1.SetDecoration(txtPrenom_user, Guna.UI2.AnimatorNS.DecorationType.None)
        txtPrenom_user.DefaultText = ""
        txtPrenom_user.DisabledState.BorderColor = Color.FromArgb(CByte(208), CByte(208), CByte(208))
        txtPrenom_user.DisabledState.FillColor = Color.FromArgb(CByte(226), CByte(226), CByte(226))
        txtPrenom_user.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtPrenom_user.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtPrenom_user.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtPrenom_user.Font = New Font("Segoe UI", 13F)
        txtPrenom_user.ForeColor = Color.Black
        txtPrenom_user.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtPrenom_user.Location = New Point(226, 155)
        txtPrenom_user.Margin = New Padding(2, 4, 2, 4)
        txtPrenom_user.Name = "txtPrenom_user"
        txtPrenom_user.PlaceholderText = ""
        txtPrenom_user.SelectedText = ""
        txtPrenom_user.Size = New Size(230, 39)
        txtPrenom_user.TabIndex = 2
        txtrech_user.BorderColor = Color.SlateGray
        txtrech_user.BorderRadius = 6
        txtrech_user.BorderStyle = Drawing2D.DashStyle.Dot
        txtrech_user.Cursor = Cursors.IBeam
        Guna2Transition1.SetDecoration(txtrech_user, Guna.UI2.AnimatorNS.DecorationType.None)
        txtrech_user.DefaultText = ""
        txtrech_user.DisabledState.BorderColor = Color.FromArgb(CByte(208), CByte(208), CByte(208))
        txtrech_user.DisabledState.FillColor = Color.FromArgb(CByte(226), CByte(226), CByte(226))
        txtrech_user.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtrech_user.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtrech_user.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtrech_user.Font = New Font("Segoe UI", 9F)
        txtrech_user.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtrech_user.IconLeft = My.Resources.Resources.streamline_icon_interface_search_48x48
        txtrech_user.IconLeftOffset = New Point(10, 0)
        txtrech_user.IconLeftSize = New Size(15, 15)
        txtrech_user.Location = New Point(10, 14)
        txtrech_user.Margin = New Padding(2, 4, 2, 4)
        txtrech_user.Name = "txtrech_user"
        txtrech_user.PlaceholderForeColor = Color.DimGray
        txtrech_user.PlaceholderText = "Rechercher"
        txtrech_user.SelectedText = ""
        txtrech_user.Size = New Size(434, 39)
        txtrech_user.TabIndex = 89
        txtid_user.Anchor = AnchorStyles.Top
        txtid_user.BackColor = Color.White
        txtid_user.BorderColor = Color.SlateGray
        txtid_user.BorderRadius = 6
        txtid_user.BorderStyle = Drawing2D.DashStyle.Dot
        txtid_user.Cursor = Cursors.IBeam
        Guna2Transition1.SetDecoration(txtid_user, Guna.UI2.AnimatorNS.DecorationType.None)
        txtid_user.DefaultText = ""
        txtid_user.DisabledState.BorderColor = Color.FromArgb(CByte(208), CByte(208), CByte(208))
        txtid_user.DisabledState.FillColor = Color.FromArgb(CByte(226), CByte(226), CByte(226))
        txtid_user.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtid_user.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtid_user.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtid_user.Font = New Font("Segoe UI", 13F)
        txtid_user.ForeColor = Color.Black
        txtid_user.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtid_user.Location = New Point(226, 96)
        txtid_user.Margin = New Padding(2, 4, 2, 4)
        txtid_user.Name = "txtid_user"
        txtid_user.PlaceholderText = ""
        txtid_user.ReadOnly = True
        txtid_user.SelectedText = ""
        txtid_user.Size = New Size(230, 39)
        txtid_user.TabIndex = 1
        TabPage15.BackColor = SystemColors.Control
        TabPage15.Controls.Add(Guna2Panel15)
        TabPage15.Controls.Add(GB_Admin)
        TabPage15.Controls.Add(Guna2GroupBox6)
        TabPage15.Controls.Add(btnValider_Acces)
        TabPage15.Controls.Add(Guna2TextBox1)
        TabPage15.Controls.Add(Guna2ImageButton6)
        Guna2Transition1.SetDecoration(TabPage15, Guna.UI2.AnimatorNS.DecorationType.None)
        TabPage15.ImageIndex = 4
        TabPage15.Location = New Point(4, 44)
        TabPage15.Margin = New Padding(2)
        TabPage15.Name = "TabPage15"
        TabPage15.Padding = New Padding(2)
        TabPage15.Size = New Size(1180, 750)
        TabPage15.TabIndex = 1
        TabPage15.Text = "Accès"
        Guna2Panel15.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Guna2Panel15.BackColor = Color.Transparent
        Guna2Panel15.BorderRadius = 15
        Guna2Panel15.Controls.Add(Lab_id_user_acces)
        Guna2Panel15.Controls.Add(Lab_Etat_)
        Guna2Panel15.Controls.Add(Lab_idUt)
        Guna2Panel15.Controls.Add(btnBloquer_Acces)
        Guna2Panel15.Controls.Add(ListView1)
        Guna2Panel15.Controls.Add(Label53)
        Guna2Panel15.Controls.Add(txtnomUser_P)
        Guna2Panel15.CustomBorderColor = Color.FromArgb(CByte(213), CByte(218), CByte(223))
        Guna2Panel15.CustomBorderThickness = New Padding(0, 50, 0, 0)
        Guna2Transition1.SetDecoration(Guna2Panel15, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2Panel15.FillColor = Color.White
        Guna2Panel15.Location = New Point(0, WM_SETREDRAW)
        Guna2Panel15.Name = "Guna2Panel15"
        Guna2Panel15.Size = New Size(756, 722)
        Guna2Panel15.TabIndex = 110
        Lab_id_user_acces.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Lab_id_user_acces.AutoSize = True
        Lab_id_user_acces.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Lab_id_user_acces, Guna.UI2.AnimatorNS.DecorationType.None)
        Lab_id_user_acces.Font = New Font("Century Gothic", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Lab_id_user_acces.ForeColor = SystemColors.AppWorkspace
        Lab_id_user_acces.Location = New Point(534, 21)
        Lab_id_user_acces.Margin = New Padding(2, 0, 2, 0)
        Lab_id_user_acces.Name = "Lab_id_user_acces"
        Lab_id_user_acces.Size = New Size(149, 20)
        Lab_id_user_acces.TabIndex = 109
        Lab_id_user_acces.Text = "Lab_id_user_acces"
        Lab_id_user_acces.Visible = False
        Lab_Etat_.AutoSize = True
        Lab_Etat_.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Lab_Etat_, Guna.UI2.AnimatorNS.DecorationType.None)
        Lab_Etat_.Font = New Font("Century Gothic", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Lab_Etat_.ForeColor = SystemColors.AppWorkspace
        Lab_Etat_.Location = New Point(380, 15)
        Lab_Etat_.Margin = New Padding(2, 0, 2, 0)
        Lab_Etat_.Name = "Lab_Etat_"
        Lab_Etat_.Size = New Size(80, 20)
        Lab_Etat_.TabIndex = 109
        Lab_Etat_.Text = "Lab_Etat_"
        Lab_Etat_.Visible = False
        Lab_idUt.AutoSize = True
        Lab_idUt.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Lab_idUt, Guna.UI2.AnimatorNS.DecorationType.None)
        Lab_idUt.Font = New Font("Century Gothic", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Lab_idUt.ForeColor = SystemColors.AppWorkspace
        Lab_idUt.Location = New Point(258, 15)
        Lab_idUt.Margin = New Padding(2, 0, 2, 0)
        Lab_idUt.Name = "Lab_idUt"
        Lab_idUt.Size = New Size(73, 20)
        Lab_idUt.TabIndex = 109
        Lab_idUt.Text = "Lab_idUt"
        Lab_idUt.Visible = False
        btnBloquer_Acces.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        btnBloquer_Acces.BackColor = Color.Transparent
        btnBloquer_Acces.BorderColor = Color.FromArgb(CByte(90), CByte(81), CByte(190))
        btnBloquer_Acces.BorderRadius = 12
        btnBloquer_Acces.BorderThickness = 2
        Guna2Transition1.SetDecoration(btnBloquer_Acces, Guna.UI2.AnimatorNS.DecorationType.None)
        btnBloquer_Acces.DisabledState.BorderColor = Color.DarkGray
        btnBloquer_Acces.DisabledState.CustomBorderColor = Color.DarkGray
        btnBloquer_Acces.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnBloquer_Acces.DisabledState.FillColor2 = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnBloquer_Acces.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        btnBloquer_Acces.Enabled = False
        btnBloquer_Acces.FillColor = Color.FromArgb(CByte(19), CByte(23), CByte(28))
        btnBloquer_Acces.FillColor2 = Color.SteelBlue
        btnBloquer_Acces.Font = New Font("Century Gothic", 9F)
        btnBloquer_Acces.ForeColor = Color.White
        btnBloquer_Acces.GradientMode = Drawing2D.LinearGradientMode.ForwardDiagonal
        btnBloquer_Acces.Location = New Point(425, 668)
        btnBloquer_Acces.Margin = New Padding(2)
        btnBloquer_Acces.Name = "btnBloquer_Acces"
        btnBloquer_Acces.PressedColor = Color.Peru
        btnBloquer_Acces.Size = New Size(178, 41)
        btnBloquer_Acces.TabIndex = 103
        btnBloquer_Acces.Text = "Bloquer"
        ListView1.Alignment = ListViewAlignment.SnapToGrid
        ListView1.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        ListView1.BackColor = Color.White
        ListView1.BorderStyle = BorderStyle.None
        ListView1.CheckBoxes = True
        Guna2Transition1.SetDecoration(ListView1, Guna.UI2.AnimatorNS.DecorationType.None)
        ListView1.Font = New Font("Century Gothic", 9.5F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        ListView1.ForeColor = Color.Black
        ListView1.FullRowSelect = True
        ListView1.HideSelection = False
        ListView1.LargeImageList = ImageList4
        ListView1.Location = New Point(18, 63)
        ListView1.Margin = New Padding(2)
        ListView1.Name = "ListView1"
        ListView1.RightToLeft = RightToLeft.Yes
        ListView1.ShowItemToolTips = True
        ListView1.Size = New Size(720, 599)
        ListView1.SmallImageList = ImageList4
        ListView1.TabIndex = 101
        ListView1.UseCompatibleStateImageBehavior = False
        ImageList4.ColorDepth = ColorDepth.Depth32Bit
        ImageList4.ImageSize = New Size(80, 70)
        ImageList4.TransparentColor = Color.Transparent
        Label53.AutoSize = True
        Label53.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label53, Guna.UI2.AnimatorNS.DecorationType.None)
        Label53.Font = New Font("Century Gothic", 14F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label53.ForeColor = SystemColors.ActiveCaptionText
        Label53.Location = New Point(9, 15)
        Label53.Margin = New Padding(2, 0, 2, 0)
        Label53.Name = "Label53"
        Label53.Size = New Size(211, 28)
        Label53.TabIndex = 98
        Label53.Text = "Liste d'utilisateurs"
        txtnomUser_P.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        txtnomUser_P.BorderColor = Color.SlateGray
        txtnomUser_P.BorderRadius = 6
        txtnomUser_P.BorderStyle = Drawing2D.DashStyle.Dot
        txtnomUser_P.Cursor = Cursors.IBeam
        Guna2Transition1.SetDecoration(txtnomUser_P, Guna.UI2.AnimatorNS.DecorationType.None)
        txtnomUser_P.DefaultText = ""
        txtnomUser_P.DisabledState.BorderColor = Color.FromArgb(CByte(208), CByte(208), CByte(208))
        txtnomUser_P.DisabledState.FillColor = Color.FromArgb(CByte(226), CByte(226), CByte(226))
        txtnomUser_P.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtnomUser_P.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtnomUser_P.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtnomUser_P.Font = New Font("Segoe UI", 13F)
        txtnomUser_P.ForeColor = Color.Black
        txtnomUser_P.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtnomUser_P.Location = New Point(24, 668)
        txtnomUser_P.Margin = New Padding(2, 4, 2, 4)
        txtnomUser_P.Name = "txtnomUser_P"
        txtnomUser_P.PlaceholderText = ""
        txtnomUser_P.ReadOnly = True
        txtnomUser_P.SelectedText = ""
        txtnomUser_P.Size = New Size(392, 39)
        txtnomUser_P.TabIndex = 93
        GB_Admin.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        GB_Admin.BorderColor = Color.Transparent
        GB_Admin.BorderRadius = 12
        GB_Admin.Controls.Add(Check_Carte)
        GB_Admin.Controls.Add(check_disc)
        GB_Admin.Controls.Add(check_palmares)
        GB_Admin.Controls.Add(check_admission)
        GB_Admin.Controls.Add(check_stat)
        GB_Admin.Controls.Add(check_Inscrip)
        Guna2Transition1.SetDecoration(GB_Admin, Guna.UI2.AnimatorNS.DecorationType.None)
        GB_Admin.Enabled = False
        GB_Admin.Font = New Font("Segoe UI", 9F)
        GB_Admin.ForeColor = Color.Black
        GB_Admin.Location = New Point(785, 391)
        GB_Admin.Margin = New Padding(2)
        GB_Admin.Name = "GB_Admin"
        GB_Admin.Size = New Size(385, 282)
        GB_Admin.TabIndex = 106
        GB_Admin.Text = "Administration"
        Check_Carte.AutoSize = True
        Check_Carte.BackColor = Color.Transparent
        Check_Carte.CheckedState.BorderColor = Color.Red
        Check_Carte.CheckedState.BorderRadius = 0
        Check_Carte.CheckedState.BorderThickness = 0
        Check_Carte.CheckedState.FillColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        Check_Carte.CheckMarkColor = Color.Red
        Guna2Transition1.SetDecoration(Check_Carte, Guna.UI2.AnimatorNS.DecorationType.None)
        Check_Carte.Font = New Font("Segoe UI", 12F)
        Check_Carte.ForeColor = Color.Black
        Check_Carte.Location = New Point(65, 234)
        Check_Carte.Margin = New Padding(2)
        Check_Carte.Name = "Check_Carte"
        Check_Carte.Size = New Size(147, 32)
        Check_Carte.TabIndex = 105
        Check_Carte.Text = "Carte d'élève"
        Check_Carte.UncheckedState.BorderColor = Color.FromArgb(CByte(125), CByte(137), CByte(149))
        Check_Carte.UncheckedState.BorderRadius = 0
        Check_Carte.UncheckedState.BorderThickness = 0
        Check_Carte.UncheckedState.FillColor = Color.FromArgb(CByte(125), CByte(137), CByte(149))
        Check_Carte.UseVisualStyleBackColor = False
        check_disc.AutoSize = True
        check_disc.BackColor = Color.Transparent
        check_disc.CheckedState.BorderColor = Color.Red
        check_disc.CheckedState.BorderRadius = 0
        check_disc.CheckedState.BorderThickness = 0
        check_disc.CheckedState.FillColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        check_disc.CheckMarkColor = Color.Red
        Guna2Transition1.SetDecoration(check_disc, Guna.UI2.AnimatorNS.DecorationType.None)
        check_disc.Font = New Font("Segoe UI", 12F)
        check_disc.ForeColor = Color.Black
        check_disc.Location = New Point(64, 199)
        check_disc.Margin = New Padding(2)
        check_disc.Name = "check_disc"
        check_disc.Size = New Size(118, 32)
        check_disc.TabIndex = 105
        check_disc.Text = "Discipline"
        check_disc.UncheckedState.BorderColor = Color.FromArgb(CByte(125), CByte(137), CByte(149))
        check_disc.UncheckedState.BorderRadius = 0
        check_disc.UncheckedState.BorderThickness = 0
        check_disc.UncheckedState.FillColor = Color.FromArgb(CByte(125), CByte(137), CByte(149))
        check_disc.UseVisualStyleBackColor = False
        check_palmares.AutoSize = True
        check_palmares.BackColor = Color.Transparent
        check_palmares.CheckedState.BorderColor = Color.Red
        check_palmares.CheckedState.BorderRadius = 0
        check_palmares.CheckedState.BorderThickness = 0
        check_palmares.CheckedState.FillColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        check_palmares.CheckMarkColor = Color.Red
        Guna2Transition1.SetDecoration(check_palmares, Guna.UI2.AnimatorNS.DecorationType.None)
        check_palmares.Font = New Font("Segoe UI", 12F)
        check_palmares.ForeColor = Color.Black
        check_palmares.Location = New Point(66, 163)
        check_palmares.Margin = New Padding(2)
        check_palmares.Name = "check_palmares"
        check_palmares.Size = New Size(111, 32)
        check_palmares.TabIndex = 105
        check_palmares.Text = "Palmarès"
        check_palmares.UncheckedState.BorderColor = Color.FromArgb(CByte(125), CByte(137), CByte(149))
        check_palmares.UncheckedState.BorderRadius = 0
        check_palmares.UncheckedState.BorderThickness = 0
        check_palmares.UncheckedState.FillColor = Color.FromArgb(CByte(125), CByte(137), CByte(149))
        check_palmares.UseVisualStyleBackColor = False
        check_admission.AutoSize = True
        check_admission.BackColor = Color.Transparent
        check_admission.CheckedState.BorderColor = Color.Red
        check_admission.CheckedState.BorderRadius = 0
        check_admission.CheckedState.BorderThickness = 0
        check_admission.CheckedState.FillColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        check_admission.CheckMarkColor = Color.Red
        Guna2Transition1.SetDecoration(check_admission, Guna.UI2.AnimatorNS.DecorationType.None)
        check_admission.Font = New Font("Segoe UI", 12F)
        check_admission.ForeColor = Color.Black
        check_admission.Location = New Point(66, 89)
        check_admission.Margin = New Padding(2)
        check_admission.Name = "check_admission"
        check_admission.Size = New Size(186, 32)
        check_admission.TabIndex = 105
        check_admission.Text = "Page d'admission"
        check_admission.UncheckedState.BorderColor = Color.FromArgb(CByte(125), CByte(137), CByte(149))
        check_admission.UncheckedState.BorderRadius = 0
        check_admission.UncheckedState.BorderThickness = 0
        check_admission.UncheckedState.FillColor = Color.FromArgb(CByte(125), CByte(137), CByte(149))
        check_admission.UseVisualStyleBackColor = False
        check_stat.AutoSize = True
        check_stat.BackColor = Color.Transparent
        check_stat.CheckedState.BorderColor = Color.Red
        check_stat.CheckedState.BorderRadius = 0
        check_stat.CheckedState.BorderThickness = 0
        check_stat.CheckedState.FillColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        check_stat.CheckMarkColor = Color.Red
        Guna2Transition1.SetDecoration(check_stat, Guna.UI2.AnimatorNS.DecorationType.None)
        check_stat.Font = New Font("Segoe UI", 12F)
        check_stat.ForeColor = Color.Black
        check_stat.Location = New Point(66, 129)
        check_stat.Margin = New Padding(2)
        check_stat.Name = "check_stat"
        check_stat.Size = New Size(197, 32)
        check_stat.TabIndex = 104
        check_stat.Text = "Eleves & Statistiques"
        check_stat.UncheckedState.BorderColor = Color.FromArgb(CByte(125), CByte(137), CByte(149))
        check_stat.UncheckedState.BorderRadius = 0
        check_stat.UncheckedState.BorderThickness = 0
        check_stat.UncheckedState.FillColor = Color.FromArgb(CByte(125), CByte(137), CByte(149))
        check_stat.UseVisualStyleBackColor = False
        check_Inscrip.AutoSize = True
        check_Inscrip.BackColor = Color.Transparent
        check_Inscrip.CheckedState.BorderColor = Color.Red
        check_Inscrip.CheckedState.BorderRadius = 0
        check_Inscrip.CheckedState.BorderThickness = 0
        check_Inscrip.CheckedState.FillColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        check_Inscrip.CheckMarkColor = Color.Red
        Guna2Transition1.SetDecoration(check_Inscrip, Guna.UI2.AnimatorNS.DecorationType.None)
        check_Inscrip.Font = New Font("Segoe UI", 12F)
        check_Inscrip.ForeColor = Color.Black
        check_Inscrip.Location = New Point(66, 54)
        check_Inscrip.Margin = New Padding(2)
        check_Inscrip.Name = "check_Inscrip"
        check_Inscrip.Size = New Size(190, 32)
        check_Inscrip.TabIndex = 104
        check_Inscrip.Text = "Page d'inscription"
        check_Inscrip.UncheckedState.BorderColor = Color.FromArgb(CByte(125), CByte(137), CByte(149))
        check_Inscrip.UncheckedState.BorderRadius = 0
        check_Inscrip.UncheckedState.BorderThickness = 0
        check_Inscrip.UncheckedState.FillColor = Color.FromArgb(CByte(125), CByte(137), CByte(149))
        check_Inscrip.UseVisualStyleBackColor = False
        Guna2GroupBox6.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Guna2GroupBox6.BorderColor = Color.Transparent
        Guna2GroupBox6.BorderRadius = 12
        Guna2GroupBox6.Controls.Add(Check_delib)
        Guna2GroupBox6.Controls.Add(Check_Liste_presence)
        Guna2GroupBox6.Controls.Add(check_parametres)
        Guna2GroupBox6.Controls.Add(check_rapport)
        Guna2GroupBox6.Controls.Add(check_cotation)
        Guna2GroupBox6.Controls.Add(Check_communication)
        Guna2GroupBox6.Controls.Add(check_finance)
        Guna2GroupBox6.Controls.Add(check_administration)
        Guna2GroupBox6.CustomBorderThickness = New Padding(0, 35, 0, 0)
        Guna2Transition1.SetDecoration(Guna2GroupBox6, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2GroupBox6.Font = New Font("Segoe UI", 9F)
        Guna2GroupBox6.ForeColor = Color.Black
        Guna2GroupBox6.Location = New Point(785, 61)
        Guna2GroupBox6.Margin = New Padding(2)
        Guna2GroupBox6.Name = "Guna2GroupBox6"
        Guna2GroupBox6.Size = New Size(385, 315)
        Guna2GroupBox6.TabIndex = 106
        Guna2GroupBox6.Text = "Accées"
        Check_delib.AutoSize = True
        Check_delib.BackColor = Color.Transparent
        Check_delib.CheckedState.BorderColor = Color.Red
        Check_delib.CheckedState.BorderRadius = 0
        Check_delib.CheckedState.BorderThickness = 0
        Check_delib.CheckedState.FillColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        Check_delib.CheckMarkColor = Color.Red
        Guna2Transition1.SetDecoration(Check_delib, Guna.UI2.AnimatorNS.DecorationType.None)
        Check_delib.Font = New Font("Segoe UI", 12F)
        Check_delib.ForeColor = Color.Black
        Check_delib.Location = New Point(65, 174)
        Check_delib.Margin = New Padding(2)
        Check_delib.Name = "Check_delib"
        Check_delib.Size = New Size(142, 32)
        Check_delib.TabIndex = 105
        Check_delib.Text = "Déliberation"
        Check_delib.UncheckedState.BorderColor = Color.FromArgb(CByte(125), CByte(137), CByte(149))
        Check_delib.UncheckedState.BorderRadius = 0
        Check_delib.UncheckedState.BorderThickness = 0
        Check_delib.UncheckedState.FillColor = Color.FromArgb(CByte(125), CByte(137), CByte(149))
        Check_delib.UseVisualStyleBackColor = False
        Check_Liste_presence.AutoSize = True
        Check_Liste_presence.BackColor = Color.Transparent
        Check_Liste_presence.CheckedState.BorderColor = Color.Red
        Check_Liste_presence.CheckedState.BorderRadius = 0
        Check_Liste_presence.CheckedState.BorderThickness = 0
        Check_Liste_presence.CheckedState.FillColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        Check_Liste_presence.CheckMarkColor = Color.Red
        Guna2Transition1.SetDecoration(Check_Liste_presence, Guna.UI2.AnimatorNS.DecorationType.None)
        Check_Liste_presence.Font = New Font("Segoe UI", 12F)
        Check_Liste_presence.ForeColor = Color.Black
        Check_Liste_presence.Location = New Point(63, 281)
        Check_Liste_presence.Margin = New Padding(2)
        Check_Liste_presence.Name = "Check_Liste_presence"
        Check_Liste_presence.Size = New Size(182, 32)
        Check_Liste_presence.TabIndex = 105
        Check_Liste_presence.Text = "Liste de présence"
        Check_Liste_presence.UncheckedState.BorderColor = Color.FromArgb(CByte(125), CByte(137), CByte(149))
        Check_Liste_presence.UncheckedState.BorderRadius = 0
        Check_Liste_presence.UncheckedState.BorderThickness = 0
        Check_Liste_presence.UncheckedState.FillColor = Color.FromArgb(CByte(125), CByte(137), CByte(149))
        Check_Liste_presence.UseVisualStyleBackColor = False
        check_parametres.AutoSize = True
        check_parametres.BackColor = Color.Transparent
        check_parametres.CheckedState.BorderColor = Color.Red
        check_parametres.CheckedState.BorderRadius = 0
        check_parametres.CheckedState.BorderThickness = 0
        check_parametres.CheckedState.FillColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        check_parametres.CheckMarkColor = Color.Red
        Guna2Transition1.SetDecoration(check_parametres, Guna.UI2.AnimatorNS.DecorationType.None)
        check_parametres.Font = New Font("Segoe UI", 12F)
        check_parametres.ForeColor = Color.Black
        check_parametres.Location = New Point(65, 245)
        check_parametres.Margin = New Padding(2)
        check_parametres.Name = "check_parametres"
        check_parametres.Size = New Size(130, 32)
        check_parametres.TabIndex = 105
        check_parametres.Text = "Parametres"
        check_parametres.UncheckedState.BorderColor = Color.FromArgb(CByte(125), CByte(137), CByte(149))
        check_parametres.UncheckedState.BorderRadius = 0
        check_parametres.UncheckedState.BorderThickness = 0
        check_parametres.UncheckedState.FillColor = Color.FromArgb(CByte(125), CByte(137), CByte(149))
        check_parametres.UseVisualStyleBackColor = False
        check_rapport.AutoSize = True
        check_rapport.BackColor = Color.Transparent
        check_rapport.CheckedState.BorderColor = Color.Red
        check_rapport.CheckedState.BorderRadius = 0
        check_rapport.CheckedState.BorderThickness = 0
        check_rapport.CheckedState.FillColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        check_rapport.CheckMarkColor = Color.Red
        Guna2Transition1.SetDecoration(check_rapport, Guna.UI2.AnimatorNS.DecorationType.None)
        check_rapport.Font = New Font("Segoe UI", 12F)
        check_rapport.ForeColor = Color.Black
        check_rapport.Location = New Point(65, 209)
    End Sub

End Class
