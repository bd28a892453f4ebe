Partial Class Form1
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart20()
        Guna2GradientButton48.Image = CType(My.Resources.Resources.back, Image)
        Guna2GradientButton48.Location = New Point(960, 639)
        Guna2GradientButton48.Margin = New Padding(2)
        Guna2GradientButton48.Name = "Guna2GradientButton48"
        Guna2GradientButton48.PressedColor = Color.Peru
        Guna2GradientButton48.Size = New Size(159, 41)
        Guna2GradientButton48.TabIndex = 137
        Guna2GradientButton48.Text = "Annuler"
        btnEnregistrerAgent.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        btnEnregistrerAgent.BackColor = Color.Transparent
        btnEnregistrerAgent.BorderColor = Color.DimGray
        btnEnregistrerAgent.BorderRadius = 12
        Guna2Transition1.SetDecoration(btnEnregistrerAgent, Guna.UI2.AnimatorNS.DecorationType.None)
        btnEnregistrerAgent.DisabledState.BorderColor = Color.DarkGray
        btnEnregistrerAgent.DisabledState.CustomBorderColor = Color.DarkGray
        btnEnregistrerAgent.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnEnregistrerAgent.DisabledState.FillColor2 = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnEnregistrerAgent.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        btnEnregistrerAgent.Enabled = False
        btnEnregistrerAgent.FillColor = Color.FromArgb(CByte(23), CByte(34), CByte(72))
        btnEnregistrerAgent.FillColor2 = Color.Chocolate
        btnEnregistrerAgent.Font = New Font("Segoe UI", 9F)
        btnEnregistrerAgent.ForeColor = Color.White
        btnEnregistrerAgent.GradientMode = Drawing2D.LinearGradientMode.Vertical
        btnEnregistrerAgent.Location = New Point(756, 639)
        btnEnregistrerAgent.Margin = New Padding(2)
        btnEnregistrerAgent.Name = "btnEnregistrerAgent"
        btnEnregistrerAgent.PressedColor = Color.Peru
        btnEnregistrerAgent.Size = New Size(186, 41)
        btnEnregistrerAgent.TabIndex = 136
        btnEnregistrerAgent.Text = "Enregistrer"
        Panel_fp_agent.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Panel_fp_agent.Controls.Add(EnrollmentControl2)
        Guna2Transition1.SetDecoration(Panel_fp_agent, Guna.UI2.AnimatorNS.DecorationType.None)
        Panel_fp_agent.Location = New Point(442, 205)
        Panel_fp_agent.Name = "Panel_fp_agent"
        Panel_fp_agent.Size = New Size(677, 421)
        Panel_fp_agent.TabIndex = 135
        EnrollmentControl2.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        EnrollmentControl2.AutoSizeMode = AutoSizeMode.GrowAndShrink
        EnrollmentControl2.BackColor = Color.FromArgb(CByte(125), CByte(137), CByte(149))
        Guna2Transition1.SetDecoration(EnrollmentControl2, Guna.UI2.AnimatorNS.DecorationType.None)
        EnrollmentControl2.Enabled = False
        EnrollmentControl2.EnrolledFingerMask = 0
        EnrollmentControl2.Location = New Point(10, 12)
        EnrollmentControl2.Margin = New Padding(28191, 30670, 28191, 30670)
        EnrollmentControl2.MaxEnrollFingerCount = 10
        EnrollmentControl2.Name = "EnrollmentControl2"
        EnrollmentControl2.ReaderSerialNumber = "00000000-0000-0000-0000-000000000000"
        EnrollmentControl2.Size = New Size(492, 314)
        EnrollmentControl2.TabIndex = 134
        lblStatusEmpreinte.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        lblStatusEmpreinte.AutoSize = True
        lblStatusEmpreinte.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(lblStatusEmpreinte, Guna.UI2.AnimatorNS.DecorationType.None)
        lblStatusEmpreinte.Font = New Font("Century Gothic", 10.2F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblStatusEmpreinte.ForeColor = Color.Black
        lblStatusEmpreinte.Location = New Point(451, 167)
        lblStatusEmpreinte.Margin = New Padding(2, 0, 2, 0)
        lblStatusEmpreinte.Name = "lblStatusEmpreinte"
        lblStatusEmpreinte.Size = New Size(0, 21)
        lblStatusEmpreinte.TabIndex = 128
        btn_Active_Fp.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        btn_Active_Fp.BackColor = Color.Transparent
        btn_Active_Fp.BorderColor = Color.Silver
        btn_Active_Fp.BorderRadius = 12
        btn_Active_Fp.CheckedState.FillColor = Color.FromArgb(CByte(23), CByte(34), CByte(72))
        btn_Active_Fp.CheckedState.FillColor2 = Color.Chocolate
        Guna2Transition1.SetDecoration(btn_Active_Fp, Guna.UI2.AnimatorNS.DecorationType.None)
        btn_Active_Fp.DisabledState.BorderColor = Color.DarkGray
        btn_Active_Fp.DisabledState.CustomBorderColor = Color.DarkGray
        btn_Active_Fp.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btn_Active_Fp.DisabledState.FillColor2 = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btn_Active_Fp.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        btn_Active_Fp.FillColor = Color.FromArgb(CByte(23), CByte(34), CByte(72))
        btn_Active_Fp.FillColor2 = Color.FromArgb(CByte(33), CByte(42), CByte(57))
        btn_Active_Fp.Font = New Font("Segoe UI", 9F)
        btn_Active_Fp.ForeColor = Color.White
        btn_Active_Fp.GradientMode = Drawing2D.LinearGradientMode.Vertical
        btn_Active_Fp.Location = New Point(841, 158)
        btn_Active_Fp.Margin = New Padding(2)
        btn_Active_Fp.Name = "btn_Active_Fp"
        btn_Active_Fp.PressedColor = Color.Peru
        btn_Active_Fp.Size = New Size(268, 41)
        btn_Active_Fp.TabIndex = 133
        btn_Active_Fp.Text = "+  Ajouter les empreintes digitales"
        Label13.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Label13.AutoSize = True
        Label13.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label13, Guna.UI2.AnimatorNS.DecorationType.None)
        Label13.Font = New Font("Century Gothic", 10.2F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label13.ForeColor = Color.Black
        Label13.Location = New Point(931, WM_SETREDRAW)
        Label13.Margin = New Padding(2, 0, 2, 0)
        Label13.Name = "Label13"
        Label13.Size = New Size(58, 21)
        Label13.TabIndex = 130
        Label13.Text = "Sexe :"
        Label178.AutoSize = True
        Label178.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label178, Guna.UI2.AnimatorNS.DecorationType.None)
        Label178.Font = New Font("Century Gothic", 10.2F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label178.ForeColor = Color.Black
        Label178.Location = New Point(2, 362)
        Label178.Margin = New Padding(2, 0, 2, 0)
        Label178.Name = "Label178"
        Label178.Size = New Size(75, 21)
        Label178.TabIndex = 131
        Label178.Text = "Grade :"
        Label175.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Label175.AutoSize = True
        Label175.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label175, Guna.UI2.AnimatorNS.DecorationType.None)
        Label175.Font = New Font("Century Gothic", 10.2F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label175.ForeColor = Color.Black
        Label175.Location = New Point(448, 82)
        Label175.Margin = New Padding(2, 0, 2, 0)
        Label175.Name = "Label175"
        Label175.Size = New Size(68, 21)
        Label175.TabIndex = 131
        Label175.Text = "E-mail :"
        Label157.AutoSize = True
        Label157.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label157, Guna.UI2.AnimatorNS.DecorationType.None)
        Label157.Font = New Font("Century Gothic", 10.2F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label157.ForeColor = Color.Black
        Label157.Location = New Point(1, 221)
        Label157.Margin = New Padding(2, 0, 2, 0)
        Label157.Name = "Label157"
        Label157.Size = New Size(82, 21)
        Label157.TabIndex = 131
        Label157.Text = "Prénom :"
        Label177.AutoSize = True
        Label177.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label177, Guna.UI2.AnimatorNS.DecorationType.None)
        Label177.Font = New Font("Century Gothic", 10.2F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label177.ForeColor = Color.Black
        Label177.Location = New Point(2, 291)
        Label177.Margin = New Padding(2, 0, 2, 0)
        Label177.Name = "Label177"
        Label177.Size = New Size(81, 21)
        Label177.TabIndex = 129
        Label177.Text = "Fonction"
        Label174.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Label174.AutoSize = True
        Label174.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label174, Guna.UI2.AnimatorNS.DecorationType.None)
        Label174.Font = New Font("Century Gothic", 10.2F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label174.ForeColor = Color.Black
        Label174.Location = New Point(448, WM_SETREDRAW)
        Label174.Margin = New Padding(2, 0, 2, 0)
        Label174.Name = "Label174"
        Label174.Size = New Size(92, 21)
        Label174.TabIndex = 129
        Label174.Text = "Contact :"
        Label159.AutoSize = True
        Label159.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label159, Guna.UI2.AnimatorNS.DecorationType.None)
        Label159.Font = New Font("Century Gothic", 10.2F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label159.ForeColor = Color.Black
        Label159.Location = New Point(1, 150)
        Label159.Margin = New Padding(2, 0, 2, 0)
        Label159.Name = "Label159"
        Label159.Size = New Size(97, 21)
        Label159.TabIndex = 129
        Label159.Text = "Post-nom :"
        Label161.AutoSize = True
        Label161.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label161, Guna.UI2.AnimatorNS.DecorationType.None)
        Label161.Font = New Font("Century Gothic", 10.2F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label161.ForeColor = Color.Black
        Label161.Location = New Point(1, 81)
        Label161.Margin = New Padding(2, 0, 2, 0)
        Label161.Name = "Label161"
        Label161.Size = New Size(59, 21)
        Label161.TabIndex = 128
        Label161.Text = "Nom :"
        cmbGradeAgent.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        cmbGradeAgent.BackColor = Color.Transparent
        cmbGradeAgent.BorderColor = Color.Silver
        cmbGradeAgent.BorderRadius = 8
        Guna2Transition1.SetDecoration(cmbGradeAgent, Guna.UI2.AnimatorNS.DecorationType.None)
        cmbGradeAgent.DisabledState.BorderColor = Color.Silver
        cmbGradeAgent.DisabledState.FillColor = Color.WhiteSmoke
        cmbGradeAgent.DisabledState.ForeColor = Color.Black
        cmbGradeAgent.DrawMode = DrawMode.OwnerDrawFixed
        cmbGradeAgent.DropDownStyle = ComboBoxStyle.DropDownList
        cmbGradeAgent.Enabled = False
        cmbGradeAgent.FocusedColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        cmbGradeAgent.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        cmbGradeAgent.FocusedState.FillColor = Color.Transparent
        cmbGradeAgent.FocusedState.Font = New Font("Microsoft Sans Serif", 7.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        cmbGradeAgent.Font = New Font("Segoe UI", 10F)
        cmbGradeAgent.ForeColor = Color.Chocolate
        cmbGradeAgent.ItemHeight = 30
        cmbGradeAgent.Items.AddRange(New Object() {"Diplôme d'Etat (D6)", "License (BAC+5)", "License (BAC+3)", "Graduat", "Brevet de formation", "Sans grade"})
        cmbGradeAgent.ItemsAppearance.BackColor = Color.SteelBlue
        cmbGradeAgent.ItemsAppearance.ForeColor = Color.Gainsboro
        cmbGradeAgent.Location = New Point(3, 385)
        cmbGradeAgent.Margin = New Padding(2)
        cmbGradeAgent.Name = "cmbGradeAgent"
        cmbGradeAgent.Size = New Size(396, 36)
        cmbGradeAgent.TabIndex = 126
        Label170.AutoSize = True
        Label170.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label170, Guna.UI2.AnimatorNS.DecorationType.None)
        Label170.Font = New Font("Century Gothic", 10.2F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label170.ForeColor = Color.Black
        Label170.Location = New Point(1, 12)
        Label170.Margin = New Padding(2, 0, 2, 0)
        Label170.Name = "Label170"
        Label170.Size = New Size(37, 21)
        Label170.TabIndex = 127
        Label170.Text = "Id :"
        CoSexeAgent.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        CoSexeAgent.BackColor = Color.Transparent
        CoSexeAgent.BorderColor = Color.Silver
        CoSexeAgent.BorderRadius = 8
        Guna2Transition1.SetDecoration(CoSexeAgent, Guna.UI2.AnimatorNS.DecorationType.None)
        CoSexeAgent.DisabledState.BorderColor = Color.Silver
        CoSexeAgent.DisabledState.FillColor = Color.WhiteSmoke
        CoSexeAgent.DisabledState.ForeColor = Color.Black
        CoSexeAgent.DrawMode = DrawMode.OwnerDrawFixed
        CoSexeAgent.DropDownStyle = ComboBoxStyle.DropDownList
        CoSexeAgent.Enabled = False
        CoSexeAgent.FocusedColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        CoSexeAgent.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        CoSexeAgent.FocusedState.FillColor = Color.Transparent
        CoSexeAgent.FocusedState.Font = New Font("Microsoft Sans Serif", 7.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        CoSexeAgent.Font = New Font("Segoe UI", 10F)
        CoSexeAgent.ForeColor = Color.Chocolate
        CoSexeAgent.ItemHeight = 30
        CoSexeAgent.Items.AddRange(New Object() {"M", "F"})
        CoSexeAgent.ItemsAppearance.BackColor = Color.SteelBlue
        CoSexeAgent.ItemsAppearance.ForeColor = Color.Gainsboro
        CoSexeAgent.Location = New Point(935, 36)
        CoSexeAgent.Margin = New Padding(2)
        CoSexeAgent.Name = "CoSexeAgent"
        CoSexeAgent.Size = New Size(174, 36)
        CoSexeAgent.TabIndex = 126
        txtEmailAgent.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        txtEmailAgent.BackColor = Color.Transparent
        txtEmailAgent.BorderColor = Color.Silver
        txtEmailAgent.BorderRadius = 8
        txtEmailAgent.Cursor = Cursors.IBeam
        Guna2Transition1.SetDecoration(txtEmailAgent, Guna.UI2.AnimatorNS.DecorationType.None)
        txtEmailAgent.DefaultText = ""
        txtEmailAgent.DisabledState.BorderColor = Color.Silver
        txtEmailAgent.DisabledState.FillColor = Color.WhiteSmoke
        txtEmailAgent.DisabledState.ForeColor = Color.Black
        txtEmailAgent.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtEmailAgent.Enabled = False
        txtEmailAgent.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtEmailAgent.FocusedState.ForeColor = Color.Chocolate
        txtEmailAgent.Font = New Font("Segoe UI", 10F)
        txtEmailAgent.ForeColor = Color.Chocolate
        txtEmailAgent.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtEmailAgent.Location = New Point(449, 107)
        txtEmailAgent.Margin = New Padding(5, 8, 5, 8)
        txtEmailAgent.Name = "txtEmailAgent"
        txtEmailAgent.PlaceholderForeColor = Color.DarkGray
        txtEmailAgent.PlaceholderText = ""
        txtEmailAgent.SelectedText = ""
        txtEmailAgent.Size = New Size(660, 41)
        txtEmailAgent.TabIndex = 125
        txtPrenomAgent.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        txtPrenomAgent.BackColor = Color.Transparent
        txtPrenomAgent.BorderColor = Color.Silver
        txtPrenomAgent.BorderRadius = 8
        txtPrenomAgent.CharacterCasing = CharacterCasing.Upper
        txtPrenomAgent.Cursor = Cursors.IBeam
        Guna2Transition1.SetDecoration(txtPrenomAgent, Guna.UI2.AnimatorNS.DecorationType.None)
        txtPrenomAgent.DefaultText = ""
        txtPrenomAgent.DisabledState.BorderColor = Color.Silver
        txtPrenomAgent.DisabledState.FillColor = Color.WhiteSmoke
        txtPrenomAgent.DisabledState.ForeColor = Color.Black
        txtPrenomAgent.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtPrenomAgent.Enabled = False
        txtPrenomAgent.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtPrenomAgent.FocusedState.ForeColor = Color.Chocolate
        txtPrenomAgent.Font = New Font("Segoe UI", 10F)
        txtPrenomAgent.ForeColor = Color.Chocolate
        txtPrenomAgent.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtPrenomAgent.Location = New Point(2, 246)
        txtPrenomAgent.Margin = New Padding(5, 8, 5, 8)
        txtPrenomAgent.Name = "txtPrenomAgent"
        txtPrenomAgent.PlaceholderForeColor = Color.DarkGray
        txtPrenomAgent.PlaceholderText = ""
        txtPrenomAgent.SelectedText = ""
        txtPrenomAgent.Size = New Size(396, 41)
        txtPrenomAgent.TabIndex = 125
        txtFonctionAgent.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        txtFonctionAgent.BackColor = Color.Transparent
        txtFonctionAgent.BorderColor = Color.Silver
        txtFonctionAgent.BorderRadius = 8
        txtFonctionAgent.CharacterCasing = CharacterCasing.Upper
        txtFonctionAgent.Cursor = Cursors.IBeam
        Guna2Transition1.SetDecoration(txtFonctionAgent, Guna.UI2.AnimatorNS.DecorationType.None)
        txtFonctionAgent.DefaultText = ""
        txtFonctionAgent.DisabledState.BorderColor = Color.Silver
        txtFonctionAgent.DisabledState.FillColor = Color.WhiteSmoke
        txtFonctionAgent.DisabledState.ForeColor = Color.Black
        txtFonctionAgent.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtFonctionAgent.Enabled = False
        txtFonctionAgent.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtFonctionAgent.FocusedState.ForeColor = Color.Chocolate
        txtFonctionAgent.Font = New Font("Segoe UI", 10F)
        txtFonctionAgent.ForeColor = Color.Chocolate
        txtFonctionAgent.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtFonctionAgent.Location = New Point(3, 316)
        txtFonctionAgent.Margin = New Padding(5, 8, 5, 8)
        txtFonctionAgent.Name = "txtFonctionAgent"
        txtFonctionAgent.PlaceholderForeColor = Color.DarkGray
        txtFonctionAgent.PlaceholderText = ""
        txtFonctionAgent.SelectedText = ""
        txtFonctionAgent.Size = New Size(396, 41)
        txtFonctionAgent.TabIndex = 124
        txtContactAgent.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        txtContactAgent.BackColor = Color.Transparent
        txtContactAgent.BorderColor = Color.Silver
        txtContactAgent.BorderRadius = 8
        txtContactAgent.CharacterCasing = CharacterCasing.Upper
        txtContactAgent.Cursor = Cursors.IBeam
        Guna2Transition1.SetDecoration(txtContactAgent, Guna.UI2.AnimatorNS.DecorationType.None)
        txtContactAgent.DefaultText = ""
        txtContactAgent.DisabledState.BorderColor = Color.Silver
        txtContactAgent.DisabledState.FillColor = Color.WhiteSmoke
        txtContactAgent.DisabledState.ForeColor = Color.Black
        txtContactAgent.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtContactAgent.Enabled = False
        txtContactAgent.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtContactAgent.FocusedState.ForeColor = Color.Chocolate
        txtContactAgent.Font = New Font("Segoe UI", 10F)
        txtContactAgent.ForeColor = Color.Chocolate
        txtContactAgent.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtContactAgent.Location = New Point(449, 36)
        txtContactAgent.Margin = New Padding(5, 8, 5, 8)
        txtContactAgent.Name = "txtContactAgent"
        txtContactAgent.PlaceholderForeColor = Color.DarkGray
        txtContactAgent.PlaceholderText = ""
        txtContactAgent.SelectedText = ""
        txtContactAgent.Size = New Size(453, 41)
        txtContactAgent.TabIndex = 124
        txtPostnomAgent.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        txtPostnomAgent.BackColor = Color.Transparent
        txtPostnomAgent.BorderColor = Color.Silver
        txtPostnomAgent.BorderRadius = 8
        txtPostnomAgent.CharacterCasing = CharacterCasing.Upper
        txtPostnomAgent.Cursor = Cursors.IBeam
        Guna2Transition1.SetDecoration(txtPostnomAgent, Guna.UI2.AnimatorNS.DecorationType.None)
        txtPostnomAgent.DefaultText = ""
        txtPostnomAgent.DisabledState.BorderColor = Color.Silver
        txtPostnomAgent.DisabledState.FillColor = Color.WhiteSmoke
        txtPostnomAgent.DisabledState.ForeColor = Color.Black
        txtPostnomAgent.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtPostnomAgent.Enabled = False
        txtPostnomAgent.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtPostnomAgent.FocusedState.ForeColor = Color.Chocolate
        txtPostnomAgent.Font = New Font("Segoe UI", 10F)
        txtPostnomAgent.ForeColor = Color.Chocolate
        txtPostnomAgent.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtPostnomAgent.Location = New Point(2, 175)
        txtPostnomAgent.Margin = New Padding(5, 8, 5, 8)
        txtPostnomAgent.Name = "txtPostnomAgent"
        txtPostnomAgent.PlaceholderForeColor = Color.DarkGray
        txtPostnomAgent.PlaceholderText = ""
        txtPostnomAgent.SelectedText = ""
        txtPostnomAgent.Size = New Size(396, 41)
        txtPostnomAgent.TabIndex = 124
        txtNomAgent.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        txtNomAgent.BackColor = Color.Transparent
        txtNomAgent.BorderColor = Color.Silver
        txtNomAgent.BorderRadius = 8
        txtNomAgent.CharacterCasing = CharacterCasing.Upper
        txtNomAgent.Cursor = Cursors.IBeam
        Guna2Transition1.SetDecoration(txtNomAgent, Guna.UI2.AnimatorNS.DecorationType.None)
        txtNomAgent.DefaultText = ""
        txtNomAgent.DisabledState.BorderColor = Color.Silver
        txtNomAgent.DisabledState.FillColor = Color.WhiteSmoke
        txtNomAgent.DisabledState.ForeColor = Color.Black
        txtNomAgent.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtNomAgent.Enabled = False
        txtNomAgent.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtNomAgent.FocusedState.ForeColor = Color.Chocolate
        txtNomAgent.Font = New Font("Segoe UI", 10F)
        txtNomAgent.ForeColor = Color.Chocolate
        txtNomAgent.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtNomAgent.Location = New Point(2, 107)
        txtNomAgent.Margin = New Padding(5, 8, 5, 8)
        txtNomAgent.Name = "txtNomAgent"
        txtNomAgent.PlaceholderForeColor = Color.DarkGray
        txtNomAgent.PlaceholderText = ""
        txtNomAgent.SelectedText = ""
        txtNomAgent.Size = New Size(396, 41)
        txtNomAgent.TabIndex = 123
        txtIdAgent.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        txtIdAgent.BackColor = Color.Transparent
        txtIdAgent.BorderColor = Color.Silver
        txtIdAgent.BorderRadius = 8
        txtIdAgent.CharacterCasing = CharacterCasing.Upper
        txtIdAgent.Cursor = Cursors.IBeam
        Guna2Transition1.SetDecoration(txtIdAgent, Guna.UI2.AnimatorNS.DecorationType.None)
        txtIdAgent.DefaultText = ""
        txtIdAgent.DisabledState.BorderColor = Color.Silver
        txtIdAgent.DisabledState.FillColor = Color.WhiteSmoke
        txtIdAgent.DisabledState.ForeColor = Color.Black
        txtIdAgent.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtIdAgent.Enabled = False
        txtIdAgent.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtIdAgent.Font = New Font("Segoe UI", 10F)
        txtIdAgent.ForeColor = Color.Black
        txtIdAgent.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtIdAgent.Location = New Point(2, 37)
        txtIdAgent.Margin = New Padding(5, 8, 5, 8)
        txtIdAgent.Name = "txtIdAgent"
        txtIdAgent.PlaceholderForeColor = Color.DarkGray
        txtIdAgent.PlaceholderText = ""
        txtIdAgent.ReadOnly = True
        txtIdAgent.SelectedText = ""
        txtIdAgent.Size = New Size(311, 41)
        txtIdAgent.TabIndex = 122
        pbPhoto.Anchor = AnchorStyles.Top
        pbPhoto.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(pbPhoto, Guna.UI2.AnimatorNS.DecorationType.None)
        pbPhoto.Image = CType(My.Resources.Resources._6, Image)
        pbPhoto.Location = New Point(90, 440)
        pbPhoto.Margin = New Padding(2)
        pbPhoto.Name = "pbPhoto"
        pbPhoto.Size = New Size(203, 200)
        pbPhoto.SizeMode = PictureBoxSizeMode.Zoom
        pbPhoto.TabIndex = 132
        pbPhoto.TabStop = False
        T_Carte_agent.Controls.Add(Guna2GradientButton13)
        T_Carte_agent.Controls.Add(Guna2Panel11)
        T_Carte_agent.Controls.Add(Guna2Panel9)
        T_Carte_agent.Controls.Add(Guna2Panel10)
        Guna2Transition1.SetDecoration(T_Carte_agent, Guna.UI2.AnimatorNS.DecorationType.None)
        T_Carte_agent.Location = New Point(4, 44)
        T_Carte_agent.Name = "T_Carte_agent"
        T_Carte_agent.Padding = New Padding(3)
        T_Carte_agent.Size = New Size(1139, 683)
        T_Carte_agent.TabIndex = 5
        T_Carte_agent.Text = "Carte Agent"
        T_Carte_agent.UseVisualStyleBackColor = True
        Guna2GradientButton13.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        Guna2GradientButton13.BackColor = Color.Transparent
        Guna2GradientButton13.BorderColor = Color.Silver
        Guna2GradientButton13.BorderRadius = 12
        Guna2GradientButton13.CheckedState.FillColor = Color.FromArgb(CByte(23), CByte(34), CByte(72))
        Guna2GradientButton13.CheckedState.FillColor2 = Color.Chocolate
        Guna2Transition1.SetDecoration(Guna2GradientButton13, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2GradientButton13.DisabledState.BorderColor = Color.DarkGray
        Guna2GradientButton13.DisabledState.CustomBorderColor = Color.DarkGray
        Guna2GradientButton13.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        Guna2GradientButton13.DisabledState.FillColor2 = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        Guna2GradientButton13.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        Guna2GradientButton13.FillColor = Color.FromArgb(CByte(23), CByte(34), CByte(72))
        Guna2GradientButton13.FillColor2 = Color.SteelBlue
        Guna2GradientButton13.Font = New Font("Segoe UI", 10F)
        Guna2GradientButton13.ForeColor = Color.White
        Guna2GradientButton13.GradientMode = Drawing2D.LinearGradientMode.Vertical
        Guna2GradientButton13.Location = New Point(932, 614)
        Guna2GradientButton13.Margin = New Padding(2)
        Guna2GradientButton13.Name = "Guna2GradientButton13"
        Guna2GradientButton13.PressedColor = Color.Peru
        Guna2GradientButton13.Size = New Size(185, 48)
        Guna2GradientButton13.TabIndex = 264
        Guna2GradientButton13.Text = "Terminer"
        Guna2Panel11.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Guna2Panel11.BorderRadius = 15
        Guna2Panel11.Controls.Add(Panel11)
        Guna2Panel11.Controls.Add(Guna2TextBox9)
        Guna2Transition1.SetDecoration(Guna2Panel11, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2Panel11.FillColor = Color.White
        Guna2Panel11.Location = New Point(20, 16)
        Guna2Panel11.Name = "Guna2Panel11"
        Guna2Panel11.Size = New Size(1097, 67)
        Guna2Panel11.TabIndex = 263
        Panel11.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Panel11.Controls.Add(Check_Fp5)
        Panel11.Controls.Add(VerificationControl6)
        Guna2Transition1.SetDecoration(Panel11, Guna.UI2.AnimatorNS.DecorationType.None)
        Panel11.Location = New Point(970, 2)
        Panel11.Margin = New Padding(4)
        Panel11.Name = "Panel11"
        Panel11.Size = New Size(110, 60)
        Panel11.TabIndex = 262
        Check_Fp5.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Check_Fp5.AutoSize = True
        Guna2Transition1.SetDecoration(Check_Fp5, Guna.UI2.AnimatorNS.DecorationType.None)
        Check_Fp5.Font = New Font("Microsoft Sans Serif", 10F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Check_Fp5.Location = New Point(15, 15)
        Check_Fp5.Margin = New Padding(4)
        Check_Fp5.Name = "Check_Fp5"
        Check_Fp5.Size = New Size(18, 17)
        Check_Fp5.TabIndex = 256
        Check_Fp5.UseVisualStyleBackColor = True
        VerificationControl6.Active = True
        VerificationControl6.AutoSizeMode = AutoSizeMode.GrowAndShrink
        Guna2Transition1.SetDecoration(VerificationControl6, Guna.UI2.AnimatorNS.DecorationType.None)
        VerificationControl6.Location = New Point(51, 8)
        VerificationControl6.Margin = New Padding(68, 61, 68, 61)
        VerificationControl6.Name = "VerificationControl6"
        VerificationControl6.ReaderSerialNumber = "00000000-0000-0000-0000-000000000000"
        VerificationControl6.Size = New Size(62, 56)
        VerificationControl6.TabIndex = 255
        Guna2TextBox9.BackColor = Color.Transparent
        Guna2TextBox9.BorderColor = Color.DarkGray
        Guna2TextBox9.BorderRadius = 12
        Guna2TextBox9.CharacterCasing = CharacterCasing.Upper
        Guna2TextBox9.Cursor = Cursors.IBeam
        Guna2Transition1.SetDecoration(Guna2TextBox9, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2TextBox9.DefaultText = ""
        Guna2TextBox9.DisabledState.BorderColor = Color.FromArgb(CByte(208), CByte(208), CByte(208))
        Guna2TextBox9.DisabledState.FillColor = Color.FromArgb(CByte(226), CByte(226), CByte(226))
        Guna2TextBox9.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        Guna2TextBox9.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        Guna2TextBox9.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        Guna2TextBox9.FocusedState.ForeColor = Color.Chocolate
        Guna2TextBox9.Font = New Font("Segoe UI", 10F)
        Guna2TextBox9.ForeColor = Color.Chocolate
        Guna2TextBox9.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        Guna2TextBox9.IconRight = My.Resources.Resources.streamline_icon_interface_search_48x48
        Guna2TextBox9.IconRightCursor = Cursors.Hand
        Guna2TextBox9.IconRightOffset = New Point(10, 0)
        Guna2TextBox9.Location = New Point(20, 14)
        Guna2TextBox9.Margin = New Padding(5, 7, WM_SETREDRAW, 7)
        Guna2TextBox9.Name = "Guna2TextBox9"
        Guna2TextBox9.PlaceholderForeColor = Color.DarkGray
        Guna2TextBox9.PlaceholderText = "Veuillez entrer le nom"
        Guna2TextBox9.SelectedText = ""
        Guna2TextBox9.Size = New Size(878, 40)
        Guna2TextBox9.TabIndex = 261
        Guna2Panel9.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Guna2Panel9.BackColor = Color.Transparent
        Guna2Panel9.BorderRadius = 12
        Guna2Panel9.Controls.Add(Report_CarteAgent)
        Guna2Panel9.Controls.Add(Label176)
        Guna2Transition1.SetDecoration(Guna2Panel9, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2Panel9.FillColor = Color.White
        Guna2Panel9.Location = New Point(423, 103)
        Guna2Panel9.Margin = New Padding(4)
        Guna2Panel9.Name = "Guna2Panel9"
        Guna2Panel9.Size = New Size(694, 505)
        Guna2Panel9.TabIndex = 260
        Report_CarteAgent.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Report_CarteAgent.BorderStyle = BorderStyle.None
        Guna2Transition1.SetDecoration(Report_CarteAgent, Guna.UI2.AnimatorNS.DecorationType.None)
        Report_CarteAgent.Location = New Point(5, 58)
        Report_CarteAgent.Margin = New Padding(4)
        Report_CarteAgent.Name = "Report_CarteAgent"
        Report_CarteAgent.Size = New Size(688, 427)
        Report_CarteAgent.TabIndex = 251
        Label176.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Label176.AutoSize = True
        Guna2Transition1.SetDecoration(Label176, Guna.UI2.AnimatorNS.DecorationType.None)
        Label176.Font = New Font("Segoe UI Black", 14F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label176.Location = New Point(4, WM_SETREDRAW)
        Label176.Margin = New Padding(4, 0, 4, 0)
        Label176.Name = "Label176"
        Label176.Size = New Size(207, 32)
        Label176.TabIndex = 35
        Label176.Text = "CARTE D'AGENT"
        Guna2Panel10.BackColor = Color.Transparent
        Guna2Panel10.BorderRadius = 15
        Guna2Panel10.Controls.Add(TableLayoutPanel4)
        Guna2Transition1.SetDecoration(Guna2Panel10, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2Panel10.FillColor = Color.White
        Guna2Panel10.Location = New Point(20, 103)
        Guna2Panel10.Margin = New Padding(4)
        Guna2Panel10.Name = "Guna2Panel10"
        Guna2Panel10.Size = New Size(388, 573)
        Guna2Panel10.TabIndex = 259
        TableLayoutPanel4.Anchor = AnchorStyles.None
        TableLayoutPanel4.ColumnCount = 1
        TableLayoutPanel4.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100F))
        TableLayoutPanel4.Controls.Add(Label179, 0, 0)
        TableLayoutPanel4.Controls.Add(txtPrenom_Agent_c, 0, 3)
        TableLayoutPanel4.Controls.Add(Label180, 0, 2)
        TableLayoutPanel4.Controls.Add(Label181, 0, 4)
        TableLayoutPanel4.Controls.Add(Photo_agent_C, 0, 6)
        TableLayoutPanel4.Controls.Add(BtnRFID_agent, 0, 7)
        TableLayoutPanel4.Controls.Add(txtRfid_Agent, 0, 8)
        TableLayoutPanel4.Controls.Add(txtFonction_Agent_C, 0, 5)
        TableLayoutPanel4.Controls.Add(BtnGenererCarte_agent, 0, 9)
        TableLayoutPanel4.Controls.Add(txtnoms_Agent, 0, 1)
        Guna2Transition1.SetDecoration(TableLayoutPanel4, Guna.UI2.AnimatorNS.DecorationType.None)
        TableLayoutPanel4.Location = New Point(24, 5)
        TableLayoutPanel4.Margin = New Padding(4)
        TableLayoutPanel4.Name = "TableLayoutPanel4"
        TableLayoutPanel4.RowCount = 10
        TableLayoutPanel4.RowStyles.Add(New RowStyle(SizeType.Percent, 3.885135F))
        TableLayoutPanel4.RowStyles.Add(New RowStyle(SizeType.Percent, 9.121622F))
        TableLayoutPanel4.RowStyles.Add(New RowStyle(SizeType.Percent, 3.378378F))
        TableLayoutPanel4.RowStyles.Add(New RowStyle(SizeType.Percent, 8.277026F))
        TableLayoutPanel4.RowStyles.Add(New RowStyle(SizeType.Percent, 3.547297F))
        TableLayoutPanel4.RowStyles.Add(New RowStyle(SizeType.Percent, 8.783784F))
        TableLayoutPanel4.RowStyles.Add(New RowStyle(SizeType.Percent, 35.30405F))
        TableLayoutPanel4.RowStyles.Add(New RowStyle(SizeType.Percent, 9.090908F))
        TableLayoutPanel4.RowStyles.Add(New RowStyle(SizeType.Percent, 9.090908F))
        TableLayoutPanel4.RowStyles.Add(New RowStyle(SizeType.Percent, 9.090908F))
        TableLayoutPanel4.Size = New Size(348, 562)
        TableLayoutPanel4.TabIndex = 38
        Label179.AutoSize = True
        Guna2Transition1.SetDecoration(Label179, Guna.UI2.AnimatorNS.DecorationType.None)
        Label179.Font = New Font("Segoe UI", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label179.Location = New Point(4, 0)
        Label179.Margin = New Padding(4, 0, 4, 0)
        Label179.Name = "Label179"
        Label179.Size = New Size(146, 21)
        Label179.TabIndex = 4
        Label179.Text = "Nom && Post-nom"
        txtPrenom_Agent_c.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        txtPrenom_Agent_c.BackColor = Color.Transparent
        txtPrenom_Agent_c.BorderColor = Color.DarkGray
        txtPrenom_Agent_c.BorderRadius = 6
        txtPrenom_Agent_c.CharacterCasing = CharacterCasing.Upper
        txtPrenom_Agent_c.Cursor = Cursors.IBeam
        Guna2Transition1.SetDecoration(txtPrenom_Agent_c, Guna.UI2.AnimatorNS.DecorationType.None)
        txtPrenom_Agent_c.DefaultText = ""
        txtPrenom_Agent_c.DisabledState.BorderColor = Color.FromArgb(CByte(208), CByte(208), CByte(208))
        txtPrenom_Agent_c.DisabledState.FillColor = Color.FromArgb(CByte(226), CByte(226), CByte(226))
        txtPrenom_Agent_c.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtPrenom_Agent_c.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtPrenom_Agent_c.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtPrenom_Agent_c.FocusedState.ForeColor = Color.Chocolate
        txtPrenom_Agent_c.Font = New Font("Segoe UI", 10F)
        txtPrenom_Agent_c.ForeColor = Color.Chocolate
        txtPrenom_Agent_c.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtPrenom_Agent_c.Location = New Point(5, 98)
        txtPrenom_Agent_c.Margin = New Padding(5, 7, WM_SETREDRAW, 7)
        txtPrenom_Agent_c.Name = "txtPrenom_Agent_c"
        txtPrenom_Agent_c.PlaceholderForeColor = Color.DarkGray
        txtPrenom_Agent_c.PlaceholderText = "Zone en lecture seule"
        txtPrenom_Agent_c.SelectedText = ""
        txtPrenom_Agent_c.Size = New Size(332, 32)
        txtPrenom_Agent_c.TabIndex = 2
        Label180.AutoSize = True
        Guna2Transition1.SetDecoration(Label180, Guna.UI2.AnimatorNS.DecorationType.None)
        Label180.Font = New Font("Segoe UI", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label180.Location = New Point(4, 72)
        Label180.Margin = New Padding(4, 0, 4, 0)
        Label180.Name = "Label180"
        Label180.Size = New Size(70, 19)
        Label180.TabIndex = 4
        Label180.Text = "Prénom"
        Label181.AutoSize = True
        Guna2Transition1.SetDecoration(Label181, Guna.UI2.AnimatorNS.DecorationType.None)
        Label181.Font = New Font("Segoe UI", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label181.Location = New Point(4, 137)
        Label181.Margin = New Padding(4, 0, 4, 0)
        Label181.Name = "Label181"
        Label181.Size = New Size(76, 20)
        Label181.TabIndex = 4
        Label181.Text = "Fonction"
        Photo_agent_C.Anchor = AnchorStyles.None
        Photo_agent_C.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Photo_agent_C, Guna.UI2.AnimatorNS.DecorationType.None)
    End Sub

End Class
