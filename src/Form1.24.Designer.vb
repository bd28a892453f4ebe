Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: the following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart24()

        Dim DataGridViewCellStyle145 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle146 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle147 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle148 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.txtid_Ecole.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtid_Ecole.BackColor = System.Drawing.Color.White
        Me.txtid_Ecole.BorderColor = System.Drawing.Color.SlateGray
        Me.txtid_Ecole.BorderRadius = 6
        Me.txtid_Ecole.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtid_Ecole.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtid_Ecole, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtid_Ecole.DefaultText = ""
        Me.txtid_Ecole.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtid_Ecole.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtid_Ecole.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtid_Ecole.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtid_Ecole.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtid_Ecole.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtid_Ecole.ForeColor = System.Drawing.Color.Black
        Me.txtid_Ecole.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtid_Ecole.Location = New System.Drawing.Point(23, 115)
        Me.txtid_Ecole.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtid_Ecole.Name = "txtid_Ecole"
        Me.txtid_Ecole.PlaceholderText = ""
        Me.txtid_Ecole.ReadOnly = True
        Me.txtid_Ecole.SelectedText = ""
        Me.txtid_Ecole.Size = New System.Drawing.Size(352, 39)
        Me.txtid_Ecole.TabIndex = 1
        '
        'T_First_User
        '
        Me.T_First_User.BackColor = System.Drawing.Color.White
        Me.T_First_User.Controls.Add(Me.Guna2ImageButton26)
        Me.T_First_User.Controls.Add(Me.Guna2GradientButton42)
        Me.T_First_User.Controls.Add(Me.CoCycle)
        Me.T_First_User.Controls.Add(Me.Label111)
        Me.T_First_User.Controls.Add(Me.txtIdEcole_User_conf)
        Me.T_First_User.Controls.Add(Me.txtRechercehe_ecole_User_conf)
        Me.T_First_User.Controls.Add(Me.Label124)
        Me.T_First_User.Controls.Add(Me.coProfil_User_config)
        Me.T_First_User.Controls.Add(Me.Label126)
        Me.T_First_User.Controls.Add(Me.coSexe_user_config)
        Me.T_First_User.Controls.Add(Me.Label127)
        Me.T_First_User.Controls.Add(Me.Guna2GradientButton38)
        Me.T_First_User.Controls.Add(Me.CheckBox6)
        Me.T_First_User.Controls.Add(Me.dtgv_User_conf)
        Me.T_First_User.Controls.Add(Me.btnValider_User_conf)
        Me.T_First_User.Controls.Add(Me.Guna2Separator2)
        Me.T_First_User.Controls.Add(Me.Guna2Separator3)
        Me.T_First_User.Controls.Add(Me.Label128)
        Me.T_First_User.Controls.Add(Me.Label129)
        Me.T_First_User.Controls.Add(Me.Label130)
        Me.T_First_User.Controls.Add(Me.Label131)
        Me.T_First_User.Controls.Add(Me.Label132)
        Me.T_First_User.Controls.Add(Me.Label133)
        Me.T_First_User.Controls.Add(Me.Label134)
        Me.T_First_User.Controls.Add(Me.txtconfirmPW_user_conf)
        Me.T_First_User.Controls.Add(Me.txtPw_user_conf)
        Me.T_First_User.Controls.Add(Me.txtLogin_Config)
        Me.T_First_User.Controls.Add(Me.txtContact_user_conf)
        Me.T_First_User.Controls.Add(Me.txtNom_User_conf)
        Me.T_First_User.Controls.Add(Me.txtPrenom_user_conf)
        Me.T_First_User.Controls.Add(Me.txtIdUser_conf)
        Me.T_First_User.Controls.Add(Me.photo_user_conf)
        Me.T_First_User.Controls.Add(Me.Guna2TextBox19)
        Me.Guna2Transition1.SetDecoration(Me.T_First_User, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.T_First_User.ImageIndex = 4
        Me.T_First_User.Location = New System.Drawing.Point(4, 44)
        Me.T_First_User.Margin = New System.Windows.Forms.Padding(4)
        Me.T_First_User.Name = "T_First_User"
        Me.T_First_User.Size = New System.Drawing.Size(1228, 701)
        Me.T_First_User.TabIndex = 4
        Me.T_First_User.Text = "First User"
        '
        'Guna2ImageButton26
        '
        Me.Guna2ImageButton26.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2Transition1.SetDecoration(Me.Guna2ImageButton26, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2ImageButton26.HoverState.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton26.Image = My.Resources.Resources.sync
        Me.Guna2ImageButton26.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton26.ImageRotate = 0!
        Me.Guna2ImageButton26.ImageSize = New System.Drawing.Size(25, 25)
        Me.Guna2ImageButton26.Location = New System.Drawing.Point(459, 5)
        Me.Guna2ImageButton26.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ImageButton26.Name = "Guna2ImageButton26"
        Me.Guna2ImageButton26.PressedState.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton26.Size = New System.Drawing.Size(62, 50)
        Me.Guna2ImageButton26.TabIndex = 263
        '
        'Guna2GradientButton42
        '
        Me.Guna2GradientButton42.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton42.BorderColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.Guna2GradientButton42.BorderRadius = 12
        Me.Guna2GradientButton42.BorderThickness = 2
        Me.Guna2Transition1.SetDecoration(Me.Guna2GradientButton42, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2GradientButton42.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton42.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton42.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton42.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton42.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton42.FillColor = System.Drawing.Color.White
        Me.Guna2GradientButton42.FillColor2 = System.Drawing.Color.White
        Me.Guna2GradientButton42.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton42.ForeColor = System.Drawing.Color.Black
        Me.Guna2GradientButton42.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.Guna2GradientButton42.Image = My.Resources.Resources.back
        Me.Guna2GradientButton42.Location = New System.Drawing.Point(799, 331)
        Me.Guna2GradientButton42.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton42.Name = "Guna2GradientButton42"
        Me.Guna2GradientButton42.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton42.Size = New System.Drawing.Size(168, 41)
        Me.Guna2GradientButton42.TabIndex = 11
        Me.Guna2GradientButton42.Text = "Annuler"
        '
        'CoCycle
        '
        Me.CoCycle.BackColor = System.Drawing.Color.Transparent
        Me.CoCycle.BorderColor = System.Drawing.Color.DarkGray
        Me.CoCycle.BorderRadius = 8
        Me.Guna2Transition1.SetDecoration(Me.CoCycle, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.CoCycle.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CoCycle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CoCycle.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CoCycle.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CoCycle.FocusedState.FillColor = System.Drawing.Color.Transparent
        Me.CoCycle.FocusedState.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoCycle.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.CoCycle.ForeColor = System.Drawing.Color.Chocolate
        Me.CoCycle.ItemHeight = 30
        Me.CoCycle.Items.AddRange(New Object() {"Primaire", "Sécondaire"})
        Me.CoCycle.ItemsAppearance.BackColor = System.Drawing.Color.White
        Me.CoCycle.ItemsAppearance.ForeColor = System.Drawing.Color.Black
        Me.CoCycle.Location = New System.Drawing.Point(819, 205)
        Me.CoCycle.Margin = New System.Windows.Forms.Padding(2)
        Me.CoCycle.Name = "CoCycle"
        Me.CoCycle.Size = New System.Drawing.Size(200, 36)
        Me.CoCycle.TabIndex = 12
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Guna2Transition1.SetDecoration(Me.Label111, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label111.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.ForeColor = System.Drawing.Color.Black
        Me.Label111.Location = New System.Drawing.Point(825, 185)
        Me.Label111.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(52, 20)
        Me.Label111.TabIndex = 139
        Me.Label111.Text = "Cycle"
        '
        'txtIdEcole_User_conf
        '
        Me.txtIdEcole_User_conf.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIdEcole_User_conf.BorderColor = System.Drawing.Color.SlateGray
        Me.txtIdEcole_User_conf.BorderRadius = 6
        Me.txtIdEcole_User_conf.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtIdEcole_User_conf.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtIdEcole_User_conf, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtIdEcole_User_conf.DefaultText = ""
        Me.txtIdEcole_User_conf.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtIdEcole_User_conf.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtIdEcole_User_conf.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtIdEcole_User_conf.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtIdEcole_User_conf.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtIdEcole_User_conf.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtIdEcole_User_conf.ForeColor = System.Drawing.Color.Black
        Me.txtIdEcole_User_conf.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtIdEcole_User_conf.IconLeftOffset = New System.Drawing.Point(10, 0)
        Me.txtIdEcole_User_conf.IconLeftSize = New System.Drawing.Size(15, 15)
        Me.txtIdEcole_User_conf.Location = New System.Drawing.Point(819, 142)
        Me.txtIdEcole_User_conf.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtIdEcole_User_conf.Name = "txtIdEcole_User_conf"
        Me.txtIdEcole_User_conf.PlaceholderForeColor = System.Drawing.Color.DimGray
        Me.txtIdEcole_User_conf.PlaceholderText = "Automatique"
        Me.txtIdEcole_User_conf.ReadOnly = True
        Me.txtIdEcole_User_conf.SelectedText = ""
        Me.txtIdEcole_User_conf.Size = New System.Drawing.Size(374, 39)
        Me.txtIdEcole_User_conf.TabIndex = 11
        Me.txtIdEcole_User_conf.WordWrap = False
        '
        'txtRechercehe_ecole_User_conf
        '
        Me.txtRechercehe_ecole_User_conf.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRechercehe_ecole_User_conf.BorderColor = System.Drawing.Color.SlateGray
        Me.txtRechercehe_ecole_User_conf.BorderRadius = 6
        Me.txtRechercehe_ecole_User_conf.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtRechercehe_ecole_User_conf.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtRechercehe_ecole_User_conf, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtRechercehe_ecole_User_conf.DefaultText = ""
        Me.txtRechercehe_ecole_User_conf.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtRechercehe_ecole_User_conf.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtRechercehe_ecole_User_conf.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtRechercehe_ecole_User_conf.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtRechercehe_ecole_User_conf.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtRechercehe_ecole_User_conf.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtRechercehe_ecole_User_conf.ForeColor = System.Drawing.Color.Black
        Me.txtRechercehe_ecole_User_conf.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtRechercehe_ecole_User_conf.IconLeftOffset = New System.Drawing.Point(10, 0)
        Me.txtRechercehe_ecole_User_conf.IconLeftSize = New System.Drawing.Size(15, 15)
        Me.txtRechercehe_ecole_User_conf.Location = New System.Drawing.Point(819, 90)
        Me.txtRechercehe_ecole_User_conf.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtRechercehe_ecole_User_conf.Name = "txtRechercehe_ecole_User_conf"
        Me.txtRechercehe_ecole_User_conf.PlaceholderForeColor = System.Drawing.Color.DimGray
        Me.txtRechercehe_ecole_User_conf.PlaceholderText = "Rechercher"
        Me.txtRechercehe_ecole_User_conf.SelectedText = ""
        Me.txtRechercehe_ecole_User_conf.Size = New System.Drawing.Size(374, 39)
        Me.txtRechercehe_ecole_User_conf.TabIndex = 10
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Guna2Transition1.SetDecoration(Me.Label124, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label124.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.ForeColor = System.Drawing.Color.Black
        Me.Label124.Location = New System.Drawing.Point(830, 65)
        Me.Label124.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(50, 20)
        Me.Label124.TabIndex = 134
        Me.Label124.Text = "Ecole"
        '
        'coProfil_User_config
        '
        Me.coProfil_User_config.BackColor = System.Drawing.Color.White
        Me.coProfil_User_config.BorderColor = System.Drawing.Color.SlateGray
        Me.coProfil_User_config.BorderRadius = 6
        Me.coProfil_User_config.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Guna2Transition1.SetDecoration(Me.coProfil_User_config, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.coProfil_User_config.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.coProfil_User_config.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.coProfil_User_config.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coProfil_User_config.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coProfil_User_config.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.coProfil_User_config.ForeColor = System.Drawing.Color.Black
        Me.coProfil_User_config.ItemHeight = 30
        Me.coProfil_User_config.Items.AddRange(New Object() {"Admin", "Semi admin", "Admin Senior", "Utilisateur", "Caissier(e)", "Vendeur(se)", "Boss", "PDG", "Propriétaire", "Manager"})
        Me.coProfil_User_config.Location = New System.Drawing.Point(576, 268)
        Me.coProfil_User_config.Margin = New System.Windows.Forms.Padding(2)
        Me.coProfil_User_config.Name = "coProfil_User_config"
        Me.coProfil_User_config.Size = New System.Drawing.Size(440, 36)
        Me.coProfil_User_config.TabIndex = 9
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Guna2Transition1.SetDecoration(Me.Label126, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label126.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.ForeColor = System.Drawing.Color.Black
        Me.Label126.Location = New System.Drawing.Point(515, 272)
        Me.Label126.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(44, 20)
        Me.Label126.TabIndex = 133
        Me.Label126.Text = "Profil"
        '
        'coSexe_user_config
        '
        Me.coSexe_user_config.BackColor = System.Drawing.Color.White
        Me.coSexe_user_config.BorderColor = System.Drawing.Color.SlateGray
        Me.coSexe_user_config.BorderRadius = 6
        Me.coSexe_user_config.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Guna2Transition1.SetDecoration(Me.coSexe_user_config, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.coSexe_user_config.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.coSexe_user_config.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.coSexe_user_config.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coSexe_user_config.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coSexe_user_config.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.coSexe_user_config.ForeColor = System.Drawing.Color.Black
        Me.coSexe_user_config.ItemHeight = 30
        Me.coSexe_user_config.Items.AddRange(New Object() {"M", "F"})
        Me.coSexe_user_config.Location = New System.Drawing.Point(148, 268)
        Me.coSexe_user_config.Margin = New System.Windows.Forms.Padding(2)
        Me.coSexe_user_config.Name = "coSexe_user_config"
        Me.coSexe_user_config.Size = New System.Drawing.Size(232, 36)
        Me.coSexe_user_config.TabIndex = 4
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Guna2Transition1.SetDecoration(Me.Label127, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label127.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.ForeColor = System.Drawing.Color.Black
        Me.Label127.Location = New System.Drawing.Point(88, 272)
        Me.Label127.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(43, 20)
        Me.Label127.TabIndex = 132
        Me.Label127.Text = "Sexe"
        '
        'Guna2GradientButton38
        '
        Me.Guna2GradientButton38.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2GradientButton38.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton38.BorderColor = System.Drawing.Color.DimGray
        Me.Guna2GradientButton38.BorderRadius = 12
        Me.Guna2Transition1.SetDecoration(Me.Guna2GradientButton38, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2GradientButton38.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton38.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton38.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton38.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton38.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton38.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.Guna2GradientButton38.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Guna2GradientButton38.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton38.ForeColor = System.Drawing.Color.White
        Me.Guna2GradientButton38.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Guna2GradientButton38.Location = New System.Drawing.Point(1072, 0)
        Me.Guna2GradientButton38.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton38.Name = "Guna2GradientButton38"
        Me.Guna2GradientButton38.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton38.Size = New System.Drawing.Size(149, 41)
        Me.Guna2GradientButton38.TabIndex = 130
        Me.Guna2GradientButton38.Text = "+ Nouveau"
        '
        'CheckBox6
        '
        Me.CheckBox6.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CheckBox6.AutoSize = True
        Me.Guna2Transition1.SetDecoration(Me.CheckBox6, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.CheckBox6.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox6.Location = New System.Drawing.Point(609, 12)
        Me.CheckBox6.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(116, 22)
        Me.CheckBox6.TabIndex = 129
        Me.CheckBox6.Text = "CheckBox1"
        Me.CheckBox6.UseVisualStyleBackColor = True
        Me.CheckBox6.Visible = False
        '
        'dtgv_User_conf
        '
        Me.dtgv_User_conf.AllowUserToAddRows = False
        Me.dtgv_User_conf.AllowUserToDeleteRows = False
        DataGridViewCellStyle145.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle145.ForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle145.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle145.SelectionForeColor = System.Drawing.Color.LightGray
        Me.dtgv_User_conf.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle145
        Me.dtgv_User_conf.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle146.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle146.BackColor = System.Drawing.Color.SteelBlue
        DataGridViewCellStyle146.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle146.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle146.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        DataGridViewCellStyle146.SelectionBackColor = System.Drawing.Color.SteelBlue
        DataGridViewCellStyle146.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle146.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgv_User_conf.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle146
        Me.dtgv_User_conf.ColumnHeadersHeight = 50
        Me.dtgv_User_conf.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn66, Me.DataGridViewTextBoxColumn67, Me.DataGridViewTextBoxColumn68, Me.DataGridViewTextBoxColumn69, Me.Ecole, Me.DataGridViewTextBoxColumn70})
        Me.Guna2Transition1.SetDecoration(Me.dtgv_User_conf, Guna.UI2.AnimatorNS.DecorationType.None)
        DataGridViewCellStyle147.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle147.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle147.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle147.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle147.SelectionBackColor = System.Drawing.Color.Gray
        DataGridViewCellStyle147.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle147.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dtgv_User_conf.DefaultCellStyle = DataGridViewCellStyle147
        Me.dtgv_User_conf.GridColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.dtgv_User_conf.Location = New System.Drawing.Point(2, 390)
        Me.dtgv_User_conf.Margin = New System.Windows.Forms.Padding(2)
        Me.dtgv_User_conf.Name = "dtgv_User_conf"
        Me.dtgv_User_conf.ReadOnly = True
        Me.dtgv_User_conf.RowHeadersVisible = False
        Me.dtgv_User_conf.RowHeadersWidth = 21
        DataGridViewCellStyle148.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle148.ForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle148.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle148.SelectionForeColor = System.Drawing.Color.LightGray
        Me.dtgv_User_conf.RowsDefaultCellStyle = DataGridViewCellStyle148
        Me.dtgv_User_conf.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.dtgv_User_conf.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_User_conf.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI Symbol", 9.0!)
        Me.dtgv_User_conf.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.dtgv_User_conf.RowTemplate.DefaultCellStyle.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.dtgv_User_conf.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dtgv_User_conf.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.dtgv_User_conf.RowTemplate.Height = 40
        Me.dtgv_User_conf.Size = New System.Drawing.Size(1218, 297)
        Me.dtgv_User_conf.TabIndex = 127
        Me.dtgv_User_conf.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_User_conf.ThemeStyle.AlternatingRowsStyle.Font = Nothing
        Me.dtgv_User_conf.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.Empty
        Me.dtgv_User_conf.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.Empty
        Me.dtgv_User_conf.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.Empty
        Me.dtgv_User_conf.ThemeStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_User_conf.ThemeStyle.GridColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.dtgv_User_conf.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtgv_User_conf.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dtgv_User_conf.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtgv_User_conf.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.White
        Me.dtgv_User_conf.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dtgv_User_conf.ThemeStyle.HeaderStyle.Height = 50
        Me.dtgv_User_conf.ThemeStyle.ReadOnly = True
        Me.dtgv_User_conf.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_User_conf.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dtgv_User_conf.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtgv_User_conf.ThemeStyle.RowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.dtgv_User_conf.ThemeStyle.RowsStyle.Height = 40
        Me.dtgv_User_conf.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtgv_User_conf.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        '
        'DataGridViewTextBoxColumn66
        '
        Me.DataGridViewTextBoxColumn66.HeaderText = "id"
        Me.DataGridViewTextBoxColumn66.Name = "DataGridViewTextBoxColumn66"
        Me.DataGridViewTextBoxColumn66.ReadOnly = True
        Me.DataGridViewTextBoxColumn66.Visible = False
        '
        'DataGridViewTextBoxColumn67
        '
        Me.DataGridViewTextBoxColumn67.FillWeight = 180.0!
        Me.DataGridViewTextBoxColumn67.HeaderText = "Prénom"
        Me.DataGridViewTextBoxColumn67.Name = "DataGridViewTextBoxColumn67"
        Me.DataGridViewTextBoxColumn67.ReadOnly = True
        '
        'DataGridViewTextBoxColumn68
        '
        Me.DataGridViewTextBoxColumn68.FillWeight = 180.0!
        Me.DataGridViewTextBoxColumn68.HeaderText = "Nom"
        Me.DataGridViewTextBoxColumn68.Name = "DataGridViewTextBoxColumn68"
        Me.DataGridViewTextBoxColumn68.ReadOnly = True
        '
        'DataGridViewTextBoxColumn69
        '
        Me.DataGridViewTextBoxColumn69.FillWeight = 200.0!
        Me.DataGridViewTextBoxColumn69.HeaderText = "Profil"
        Me.DataGridViewTextBoxColumn69.Name = "DataGridViewTextBoxColumn69"
        Me.DataGridViewTextBoxColumn69.ReadOnly = True
        '
        'Ecole
        '
        Me.Ecole.FillWeight = 300.0!
        Me.Ecole.HeaderText = "Ecole"
        Me.Ecole.Name = "Ecole"
        Me.Ecole.ReadOnly = True
        '
        'DataGridViewTextBoxColumn70
        '
        Me.DataGridViewTextBoxColumn70.HeaderText = "Date"
        Me.DataGridViewTextBoxColumn70.Name = "DataGridViewTextBoxColumn70"
        Me.DataGridViewTextBoxColumn70.ReadOnly = True
        '
        'btnValider_User_conf
        '
        Me.btnValider_User_conf.BackColor = System.Drawing.Color.Transparent
        Me.btnValider_User_conf.BorderColor = System.Drawing.Color.DimGray
        Me.btnValider_User_conf.BorderRadius = 12
        Me.Guna2Transition1.SetDecoration(Me.btnValider_User_conf, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.btnValider_User_conf.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnValider_User_conf.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnValider_User_conf.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnValider_User_conf.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnValider_User_conf.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnValider_User_conf.Enabled = False
        Me.btnValider_User_conf.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.btnValider_User_conf.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.btnValider_User_conf.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.btnValider_User_conf.ForeColor = System.Drawing.Color.White
        Me.btnValider_User_conf.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnValider_User_conf.Location = New System.Drawing.Point(576, 331)
        Me.btnValider_User_conf.Margin = New System.Windows.Forms.Padding(2)
        Me.btnValider_User_conf.Name = "btnValider_User_conf"
        Me.btnValider_User_conf.PressedColor = System.Drawing.Color.Peru
        Me.btnValider_User_conf.Size = New System.Drawing.Size(178, 41)
        Me.btnValider_User_conf.TabIndex = 10
        Me.btnValider_User_conf.Text = "Valider"
        '
        'Guna2Separator2
        '
        Me.Guna2Separator2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Separator2.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Guna2Separator2, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2Separator2.FillColor = System.Drawing.Color.SlateGray
        Me.Guna2Separator2.FillStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Guna2Separator2.Location = New System.Drawing.Point(-34, 375)
        Me.Guna2Separator2.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2Separator2.Name = "Guna2Separator2"
        Me.Guna2Separator2.Size = New System.Drawing.Size(1292, 12)
        Me.Guna2Separator2.TabIndex = 125
        '
        'Guna2Separator3
        '
        Me.Guna2Separator3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Separator3.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Guna2Separator3, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2Separator3.FillColor = System.Drawing.Color.SlateGray
        Me.Guna2Separator3.FillStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Guna2Separator3.Location = New System.Drawing.Point(-24, 56)
        Me.Guna2Separator3.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2Separator3.Name = "Guna2Separator3"
        Me.Guna2Separator3.Size = New System.Drawing.Size(1254, 5)
        Me.Guna2Separator3.TabIndex = 124
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label128, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label128.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.ForeColor = System.Drawing.Color.Black
        Me.Label128.Location = New System.Drawing.Point(398, 226)
        Me.Label128.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(168, 20)
        Me.Label128.TabIndex = 123
        Me.Label128.Text = "Confirm mot de passe"
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label129, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label129.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.ForeColor = System.Drawing.Color.Black
        Me.Label129.Location = New System.Drawing.Point(454, 159)
        Me.Label129.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(109, 20)
        Me.Label129.TabIndex = 122
        Me.Label129.Text = "Mot de passe"
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label130, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label130.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.ForeColor = System.Drawing.Color.Black
        Me.Label130.Location = New System.Drawing.Point(61, 344)
        Me.Label130.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(70, 20)
        Me.Label130.TabIndex = 121
        Me.Label130.Text = "Contact"
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label131, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label131.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.ForeColor = System.Drawing.Color.Black
        Me.Label131.Location = New System.Drawing.Point(16, 222)
        Me.Label131.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(118, 20)
        Me.Label131.TabIndex = 120
        Me.Label131.Text = "Nom de famille"
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label132, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label132.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.ForeColor = System.Drawing.Color.Black
        Me.Label132.Location = New System.Drawing.Point(435, 95)
        Me.Label132.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(128, 20)
        Me.Label132.TabIndex = 119
        Me.Label132.Text = "Nom d'utilisateur"
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label133, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label133.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label133.ForeColor = System.Drawing.Color.Black
        Me.Label133.Location = New System.Drawing.Point(66, 159)
        Me.Label133.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(65, 20)
        Me.Label133.TabIndex = 118
        Me.Label133.Text = "Prénom"
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label134, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label134.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label134.ForeColor = System.Drawing.Color.Black
        Me.Label134.Location = New System.Drawing.Point(72, 102)
        Me.Label134.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(58, 20)
        Me.Label134.TabIndex = 117
        Me.Label134.Text = "Id user"
        '
        'txtconfirmPW_user_conf
        '
        Me.txtconfirmPW_user_conf.AcceptsTab = True
        Me.txtconfirmPW_user_conf.BorderColor = System.Drawing.Color.SlateGray
        Me.txtconfirmPW_user_conf.BorderRadius = 6
        Me.txtconfirmPW_user_conf.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtconfirmPW_user_conf.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtconfirmPW_user_conf, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtconfirmPW_user_conf.DefaultText = ""
        Me.txtconfirmPW_user_conf.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtconfirmPW_user_conf.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtconfirmPW_user_conf.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtconfirmPW_user_conf.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtconfirmPW_user_conf.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtconfirmPW_user_conf.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtconfirmPW_user_conf.ForeColor = System.Drawing.Color.Black
        Me.txtconfirmPW_user_conf.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtconfirmPW_user_conf.Location = New System.Drawing.Point(576, 211)
        Me.txtconfirmPW_user_conf.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtconfirmPW_user_conf.Name = "txtconfirmPW_user_conf"
        Me.txtconfirmPW_user_conf.PlaceholderText = ""
        Me.txtconfirmPW_user_conf.SelectedText = ""
        Me.txtconfirmPW_user_conf.Size = New System.Drawing.Size(230, 39)
        Me.txtconfirmPW_user_conf.TabIndex = 8
        Me.txtconfirmPW_user_conf.UseSystemPasswordChar = True
        '
        'txtPw_user_conf
        '
        Me.txtPw_user_conf.AcceptsTab = True
        Me.txtPw_user_conf.BorderColor = System.Drawing.Color.SlateGray
        Me.txtPw_user_conf.BorderRadius = 6
        Me.txtPw_user_conf.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtPw_user_conf.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtPw_user_conf, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtPw_user_conf.DefaultText = ""
        Me.txtPw_user_conf.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtPw_user_conf.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtPw_user_conf.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtPw_user_conf.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtPw_user_conf.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPw_user_conf.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtPw_user_conf.ForeColor = System.Drawing.Color.Black
        Me.txtPw_user_conf.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPw_user_conf.Location = New System.Drawing.Point(576, 149)
        Me.txtPw_user_conf.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtPw_user_conf.Name = "txtPw_user_conf"
        Me.txtPw_user_conf.PlaceholderText = ""
        Me.txtPw_user_conf.SelectedText = ""
        Me.txtPw_user_conf.Size = New System.Drawing.Size(230, 39)
        Me.txtPw_user_conf.TabIndex = 7
        Me.txtPw_user_conf.UseSystemPasswordChar = True
        '
        'txtLogin_Config
        '
        Me.txtLogin_Config.BorderColor = System.Drawing.Color.SlateGray
        Me.txtLogin_Config.BorderRadius = 6
        Me.txtLogin_Config.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtLogin_Config.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtLogin_Config, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtLogin_Config.DefaultText = ""
        Me.txtLogin_Config.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtLogin_Config.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtLogin_Config.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtLogin_Config.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtLogin_Config.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtLogin_Config.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtLogin_Config.ForeColor = System.Drawing.Color.Black
        Me.txtLogin_Config.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtLogin_Config.Location = New System.Drawing.Point(576, 90)
        Me.txtLogin_Config.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtLogin_Config.Name = "txtLogin_Config"
        Me.txtLogin_Config.PlaceholderText = ""
        Me.txtLogin_Config.SelectedText = ""
        Me.txtLogin_Config.Size = New System.Drawing.Size(230, 39)
        Me.txtLogin_Config.TabIndex = 6
        '
        'txtContact_user_conf
        '
        Me.txtContact_user_conf.AcceptsTab = True
        Me.txtContact_user_conf.BorderColor = System.Drawing.Color.SlateGray
        Me.txtContact_user_conf.BorderRadius = 6
        Me.txtContact_user_conf.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtContact_user_conf.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtContact_user_conf, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtContact_user_conf.DefaultText = ""
        Me.txtContact_user_conf.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtContact_user_conf.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtContact_user_conf.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtContact_user_conf.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtContact_user_conf.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtContact_user_conf.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtContact_user_conf.ForeColor = System.Drawing.Color.Black
        Me.txtContact_user_conf.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtContact_user_conf.Location = New System.Drawing.Point(148, 334)
        Me.txtContact_user_conf.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtContact_user_conf.Name = "txtContact_user_conf"
        Me.txtContact_user_conf.PlaceholderText = ""
        Me.txtContact_user_conf.SelectedText = ""
        Me.txtContact_user_conf.Size = New System.Drawing.Size(230, 39)
        Me.txtContact_user_conf.TabIndex = 5
        '
        'txtNom_User_conf
        '
        Me.txtNom_User_conf.AcceptsTab = True
        Me.txtNom_User_conf.BorderColor = System.Drawing.Color.SlateGray
        Me.txtNom_User_conf.BorderRadius = 6
        Me.txtNom_User_conf.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtNom_User_conf.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtNom_User_conf, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtNom_User_conf.DefaultText = ""
        Me.txtNom_User_conf.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtNom_User_conf.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtNom_User_conf.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNom_User_conf.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNom_User_conf.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNom_User_conf.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtNom_User_conf.ForeColor = System.Drawing.Color.Black
        Me.txtNom_User_conf.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNom_User_conf.Location = New System.Drawing.Point(148, 211)
        Me.txtNom_User_conf.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtNom_User_conf.Name = "txtNom_User_conf"
        Me.txtNom_User_conf.PlaceholderText = ""
        Me.txtNom_User_conf.SelectedText = ""
        Me.txtNom_User_conf.Size = New System.Drawing.Size(230, 39)
        Me.txtNom_User_conf.TabIndex = 3
        '
        'txtPrenom_user_conf
        '
        Me.txtPrenom_user_conf.BorderColor = System.Drawing.Color.SlateGray
        Me.txtPrenom_user_conf.BorderRadius = 6
        Me.txtPrenom_user_conf.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtPrenom_user_conf.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtPrenom_user_conf, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtPrenom_user_conf.DefaultText = ""
        Me.txtPrenom_user_conf.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtPrenom_user_conf.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtPrenom_user_conf.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtPrenom_user_conf.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtPrenom_user_conf.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPrenom_user_conf.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtPrenom_user_conf.ForeColor = System.Drawing.Color.Black
        Me.txtPrenom_user_conf.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPrenom_user_conf.Location = New System.Drawing.Point(148, 149)
        Me.txtPrenom_user_conf.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtPrenom_user_conf.Name = "txtPrenom_user_conf"
        Me.txtPrenom_user_conf.PlaceholderText = ""
        Me.txtPrenom_user_conf.SelectedText = ""
        Me.txtPrenom_user_conf.Size = New System.Drawing.Size(230, 39)
        Me.txtPrenom_user_conf.TabIndex = 2
        '
        'txtIdUser_conf
        '
        Me.txtIdUser_conf.BorderColor = System.Drawing.Color.SlateGray
        Me.txtIdUser_conf.BorderRadius = 6
        Me.txtIdUser_conf.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtIdUser_conf.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtIdUser_conf, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtIdUser_conf.DefaultText = ""
        Me.txtIdUser_conf.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtIdUser_conf.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtIdUser_conf.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtIdUser_conf.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtIdUser_conf.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtIdUser_conf.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtIdUser_conf.ForeColor = System.Drawing.Color.Black
        Me.txtIdUser_conf.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtIdUser_conf.Location = New System.Drawing.Point(148, 90)
        Me.txtIdUser_conf.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtIdUser_conf.Name = "txtIdUser_conf"
        Me.txtIdUser_conf.PlaceholderText = ""
        Me.txtIdUser_conf.ReadOnly = True
        Me.txtIdUser_conf.SelectedText = ""
        Me.txtIdUser_conf.Size = New System.Drawing.Size(230, 39)
        Me.txtIdUser_conf.TabIndex = 1
        '
        'photo_user_conf
        '
        Me.photo_user_conf.BorderRadius = 6
        Me.photo_user_conf.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Guna2Transition1.SetDecoration(Me.photo_user_conf, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.photo_user_conf.FillColor = System.Drawing.Color.Transparent

    End Sub

End Class
