Partial Class Form1
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Guna2Transition1.SetDecoration(Label23, Guna.UI2.AnimatorNS.DecorationType.None)
        Label23.Font = New Font("Century Gothic", 10.2!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label23.ForeColor = Color.Black
        Label23.Location = New Point(26, 4)
        Label23.Margin = New Padding(2, 0, 2, 0)
        Label23.Name = "Label23"
        Label23.Size = New Size(37, 21)
        Label23.TabIndex = 25
        Label23.Text = "Id :"
        Label24.AutoSize = True
        Label24.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label24, Guna.UI2.AnimatorNS.DecorationType.None)
        Label24.Font = New Font("Century Gothic", 10.2!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label24.ForeColor = Color.Black
        Label24.Location = New Point(235, 351)
        Label24.Margin = New Padding(2, 0, 2, 0)
        Label24.Name = "Label24"
        Label24.Size = New Size(112, 21)
        Label24.TabIndex = 23
        Label24.Text = "Nationalité :"
        cosexe_E_Ins.BackColor = Color.Transparent
        cosexe_E_Ins.BorderColor = Color.DarkGray
        cosexe_E_Ins.BorderRadius = 8
        Guna2Transition1.SetDecoration(cosexe_E_Ins, Guna.UI2.AnimatorNS.DecorationType.None)
        cosexe_E_Ins.DrawMode = DrawMode.OwnerDrawFixed
        cosexe_E_Ins.DropDownStyle = ComboBoxStyle.DropDownList
        cosexe_E_Ins.Enabled = False
        cosexe_E_Ins.FocusedColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        cosexe_E_Ins.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        cosexe_E_Ins.FocusedState.FillColor = Color.Transparent
        cosexe_E_Ins.FocusedState.Font = New Font("Microsoft Sans Serif", 7.8!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cosexe_E_Ins.Font = New Font("Segoe UI", 10.0!)
        cosexe_E_Ins.ForeColor = Color.Chocolate
        cosexe_E_Ins.ItemHeight = 30
        cosexe_E_Ins.Items.AddRange(New Object() {"M", "F"})
        cosexe_E_Ins.ItemsAppearance.BackColor = Color.SteelBlue
        cosexe_E_Ins.ItemsAppearance.ForeColor = Color.Gainsboro
        cosexe_E_Ins.Location = New Point(27, 306)
        cosexe_E_Ins.Margin = New Padding(2)
        cosexe_E_Ins.Name = "cosexe_E_Ins"
        cosexe_E_Ins.Size = New Size(152, 36)
        cosexe_E_Ins.TabIndex = 5
        txtnationalité_E_Ins.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        txtnationalité_E_Ins.BackColor = Color.Transparent
        txtnationalité_E_Ins.BorderColor = Color.DarkGray
        txtnationalité_E_Ins.BorderRadius = 8
        txtnationalité_E_Ins.CharacterCasing = CharacterCasing.Upper
        txtnationalité_E_Ins.Cursor = Cursors.IBeam
        Guna2Transition1.SetDecoration(txtnationalité_E_Ins, Guna.UI2.AnimatorNS.DecorationType.None)
        txtnationalité_E_Ins.DefaultText = ""
        txtnationalité_E_Ins.DisabledState.BorderColor = Color.FromArgb(CByte(208), CByte(208), CByte(208))
        txtnationalité_E_Ins.DisabledState.FillColor = Color.FromArgb(CByte(226), CByte(226), CByte(226))
        txtnationalité_E_Ins.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtnationalité_E_Ins.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtnationalité_E_Ins.Enabled = False
        txtnationalité_E_Ins.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtnationalité_E_Ins.FocusedState.ForeColor = Color.Chocolate
        txtnationalité_E_Ins.Font = New Font("Segoe UI", 10.0!)
        txtnationalité_E_Ins.ForeColor = Color.Chocolate
        txtnationalité_E_Ins.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtnationalité_E_Ins.Location = New Point(238, 377)
        txtnationalité_E_Ins.Margin = New Padding(5, 8, 5, 8)
        txtnationalité_E_Ins.Name = "txtnationalité_E_Ins"
        txtnationalité_E_Ins.PlaceholderForeColor = Color.DarkGray
        txtnationalité_E_Ins.PlaceholderText = "Veuillez rechercher un pays ici"
        txtnationalité_E_Ins.SelectedText = ""
        txtnationalité_E_Ins.Size = New Size(270, 41)
        txtnationalité_E_Ins.TabIndex = 8
        txtLieuNaiss_E_Ins.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        txtLieuNaiss_E_Ins.BackColor = Color.Transparent
        txtLieuNaiss_E_Ins.BorderColor = Color.DarkGray
        txtLieuNaiss_E_Ins.BorderRadius = 8
        txtLieuNaiss_E_Ins.CharacterCasing = CharacterCasing.Upper
        txtLieuNaiss_E_Ins.Cursor = Cursors.IBeam
        Guna2Transition1.SetDecoration(txtLieuNaiss_E_Ins, Guna.UI2.AnimatorNS.DecorationType.None)
        txtLieuNaiss_E_Ins.DefaultText = ""
        txtLieuNaiss_E_Ins.DisabledState.BorderColor = Color.FromArgb(CByte(208), CByte(208), CByte(208))
        txtLieuNaiss_E_Ins.DisabledState.FillColor = Color.FromArgb(CByte(226), CByte(226), CByte(226))
        txtLieuNaiss_E_Ins.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtLieuNaiss_E_Ins.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtLieuNaiss_E_Ins.Enabled = False
        txtLieuNaiss_E_Ins.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtLieuNaiss_E_Ins.FocusedState.ForeColor = Color.Chocolate
        txtLieuNaiss_E_Ins.Font = New Font("Segoe UI", 10.0!)
        txtLieuNaiss_E_Ins.ForeColor = Color.Chocolate
        txtLieuNaiss_E_Ins.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtLieuNaiss_E_Ins.Location = New Point(192, 306)
        txtLieuNaiss_E_Ins.Margin = New Padding(5, 8, 5, 8)
        txtLieuNaiss_E_Ins.Name = "txtLieuNaiss_E_Ins"
        txtLieuNaiss_E_Ins.PlaceholderForeColor = Color.DarkGray
        txtLieuNaiss_E_Ins.PlaceholderText = "Veuillez entrer le lieu de naissance"
        txtLieuNaiss_E_Ins.SelectedText = ""
        txtLieuNaiss_E_Ins.Size = New Size(316, 41)
        txtLieuNaiss_E_Ins.TabIndex = 6
        txtAdresse_E_Ins.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        txtAdresse_E_Ins.BackColor = Color.Transparent
        txtAdresse_E_Ins.BorderColor = Color.DarkGray
        txtAdresse_E_Ins.BorderRadius = 8
        txtAdresse_E_Ins.Cursor = Cursors.IBeam
        Guna2Transition1.SetDecoration(txtAdresse_E_Ins, Guna.UI2.AnimatorNS.DecorationType.None)
        txtAdresse_E_Ins.DefaultText = ""
        txtAdresse_E_Ins.DisabledState.BorderColor = Color.FromArgb(CByte(208), CByte(208), CByte(208))
        txtAdresse_E_Ins.DisabledState.FillColor = Color.FromArgb(CByte(226), CByte(226), CByte(226))
        txtAdresse_E_Ins.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtAdresse_E_Ins.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtAdresse_E_Ins.Enabled = False
        txtAdresse_E_Ins.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtAdresse_E_Ins.FocusedState.ForeColor = Color.Chocolate
        txtAdresse_E_Ins.Font = New Font("Segoe UI", 11.0!)
        txtAdresse_E_Ins.ForeColor = Color.Chocolate
        txtAdresse_E_Ins.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtAdresse_E_Ins.Location = New Point(27, 563)
        txtAdresse_E_Ins.Margin = New Padding(4, 5, 4, 5)
        txtAdresse_E_Ins.Multiline = True
        txtAdresse_E_Ins.Name = "txtAdresse_E_Ins"
        txtAdresse_E_Ins.PlaceholderForeColor = Color.DarkGray
        txtAdresse_E_Ins.PlaceholderText = "Exemple : Avenue des Fleurs  12 3e Rue Quartier Central Commune de VILLENEUVE"
        txtAdresse_E_Ins.SelectedText = ""
        txtAdresse_E_Ins.Size = New Size(481, 50)
        txtAdresse_E_Ins.TabIndex = 11
        txtprenom_E_Ins.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        txtprenom_E_Ins.BackColor = Color.Transparent
        txtprenom_E_Ins.BorderColor = Color.DarkGray
        txtprenom_E_Ins.BorderRadius = 8
        txtprenom_E_Ins.CharacterCasing = CharacterCasing.Upper
        txtprenom_E_Ins.Cursor = Cursors.IBeam
        Guna2Transition1.SetDecoration(txtprenom_E_Ins, Guna.UI2.AnimatorNS.DecorationType.None)
        txtprenom_E_Ins.DefaultText = ""
        txtprenom_E_Ins.DisabledState.BorderColor = Color.FromArgb(CByte(208), CByte(208), CByte(208))
        txtprenom_E_Ins.DisabledState.FillColor = Color.FromArgb(CByte(226), CByte(226), CByte(226))
        txtprenom_E_Ins.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtprenom_E_Ins.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtprenom_E_Ins.Enabled = False
        txtprenom_E_Ins.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtprenom_E_Ins.FocusedState.ForeColor = Color.Chocolate
        txtprenom_E_Ins.Font = New Font("Segoe UI", 10.0!)
        txtprenom_E_Ins.ForeColor = Color.Chocolate
        txtprenom_E_Ins.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtprenom_E_Ins.Location = New Point(27, 236)
        txtprenom_E_Ins.Margin = New Padding(5, 8, 5, 8)
        txtprenom_E_Ins.Name = "txtprenom_E_Ins"
        txtprenom_E_Ins.PlaceholderForeColor = Color.DarkGray
        txtprenom_E_Ins.PlaceholderText = "veuillez entrer le Prénom"
        txtprenom_E_Ins.SelectedText = ""
        txtprenom_E_Ins.Size = New Size(243, 41)
        txtprenom_E_Ins.TabIndex = 4
        txtpostnom_E_Ins.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        txtpostnom_E_Ins.BackColor = Color.Transparent
        txtpostnom_E_Ins.BorderColor = Color.DarkGray
        txtpostnom_E_Ins.BorderRadius = 8
        txtpostnom_E_Ins.CharacterCasing = CharacterCasing.Upper
        txtpostnom_E_Ins.Cursor = Cursors.IBeam
        Guna2Transition1.SetDecoration(txtpostnom_E_Ins, Guna.UI2.AnimatorNS.DecorationType.None)
        txtpostnom_E_Ins.DefaultText = ""
        txtpostnom_E_Ins.DisabledState.BorderColor = Color.FromArgb(CByte(208), CByte(208), CByte(208))
        txtpostnom_E_Ins.DisabledState.FillColor = Color.FromArgb(CByte(226), CByte(226), CByte(226))
        txtpostnom_E_Ins.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtpostnom_E_Ins.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtpostnom_E_Ins.Enabled = False
        txtpostnom_E_Ins.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtpostnom_E_Ins.FocusedState.ForeColor = Color.Chocolate
        txtpostnom_E_Ins.Font = New Font("Segoe UI", 10.0!)
        txtpostnom_E_Ins.ForeColor = Color.Chocolate
        txtpostnom_E_Ins.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtpostnom_E_Ins.Location = New Point(27, 165)
        txtpostnom_E_Ins.Margin = New Padding(5, 8, 5, 8)
        txtpostnom_E_Ins.Name = "txtpostnom_E_Ins"
        txtpostnom_E_Ins.PlaceholderForeColor = Color.DarkGray
        txtpostnom_E_Ins.PlaceholderText = "veuillez entrer le Post-nom"
        txtpostnom_E_Ins.SelectedText = ""
        txtpostnom_E_Ins.Size = New Size(243, 41)
        txtpostnom_E_Ins.TabIndex = 3
        txtnom_E_Ins.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        txtnom_E_Ins.BackColor = Color.Transparent
        txtnom_E_Ins.BorderColor = Color.DarkGray
        txtnom_E_Ins.BorderRadius = 8
        txtnom_E_Ins.CharacterCasing = CharacterCasing.Upper
        txtnom_E_Ins.Cursor = Cursors.IBeam
        Guna2Transition1.SetDecoration(txtnom_E_Ins, Guna.UI2.AnimatorNS.DecorationType.None)
        txtnom_E_Ins.DefaultText = ""
        txtnom_E_Ins.DisabledState.BorderColor = Color.FromArgb(CByte(208), CByte(208), CByte(208))
        txtnom_E_Ins.DisabledState.FillColor = Color.FromArgb(CByte(226), CByte(226), CByte(226))
        txtnom_E_Ins.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtnom_E_Ins.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtnom_E_Ins.Enabled = False
        txtnom_E_Ins.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtnom_E_Ins.FocusedState.ForeColor = Color.Chocolate
        txtnom_E_Ins.Font = New Font("Segoe UI", 10.0!)
        txtnom_E_Ins.ForeColor = Color.Chocolate
        txtnom_E_Ins.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtnom_E_Ins.Location = New Point(27, 97)
        txtnom_E_Ins.Margin = New Padding(5, 8, 5, 8)
        txtnom_E_Ins.Name = "txtnom_E_Ins"
        txtnom_E_Ins.PlaceholderForeColor = Color.DarkGray
        txtnom_E_Ins.PlaceholderText = "veuillez entrer le nom"
        txtnom_E_Ins.SelectedText = ""
        txtnom_E_Ins.Size = New Size(243, 41)
        txtnom_E_Ins.TabIndex = 2
        txtid_E_Ins.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        txtid_E_Ins.BackColor = Color.Transparent
        txtid_E_Ins.BorderColor = Color.DarkGray
        txtid_E_Ins.BorderRadius = 8
        txtid_E_Ins.CharacterCasing = CharacterCasing.Upper
        txtid_E_Ins.Cursor = Cursors.IBeam
        Guna2Transition1.SetDecoration(txtid_E_Ins, Guna.UI2.AnimatorNS.DecorationType.None)
        txtid_E_Ins.DefaultText = ""
        txtid_E_Ins.DisabledState.BorderColor = Color.Gray
        txtid_E_Ins.DisabledState.FillColor = Color.White
        txtid_E_Ins.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtid_E_Ins.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtid_E_Ins.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtid_E_Ins.Font = New Font("Segoe UI", 10.0!)
        txtid_E_Ins.ForeColor = Color.Black
        txtid_E_Ins.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtid_E_Ins.IconRight = My.Resources.Resources.streamline_icon_interface_search_48x48
        txtid_E_Ins.IconRightCursor = Cursors.Hand
        txtid_E_Ins.IconRightOffset = New Point(10, 0)
        txtid_E_Ins.Location = New Point(27, 27)
        txtid_E_Ins.Margin = New Padding(5, 8, 5, 8)
        txtid_E_Ins.Name = "txtid_E_Ins"
        txtid_E_Ins.PlaceholderForeColor = Color.DarkGray
        txtid_E_Ins.PlaceholderText = "Automatique"
        txtid_E_Ins.ReadOnly = True
        txtid_E_Ins.SelectedText = ""
        txtid_E_Ins.Size = New Size(424, 41)
        txtid_E_Ins.TabIndex = 1
        Panel_emprint.Anchor = AnchorStyles.Right
        Panel_emprint.Controls.Add(EnrollmentControl1)
        Guna2Transition1.SetDecoration(Panel_emprint, Guna.UI2.AnimatorNS.DecorationType.None)
        Panel_emprint.Enabled = False
        Panel_emprint.Location = New Point(564, 253)
        Panel_emprint.Margin = New Padding(2)
        Panel_emprint.Name = "Panel_emprint"
        Panel_emprint.Size = New Size(652, 399)
        Panel_emprint.TabIndex = 87
        EnrollmentControl1.AccessibleRole = AccessibleRole.None
        EnrollmentControl1.Anchor = AnchorStyles.None
        EnrollmentControl1.AutoSize = True
        EnrollmentControl1.AutoSizeMode = AutoSizeMode.GrowAndShrink
        EnrollmentControl1.BackColor = Color.FromArgb(CByte(125), CByte(137), CByte(149))
        Guna2Transition1.SetDecoration(EnrollmentControl1, Guna.UI2.AnimatorNS.DecorationType.None)
        EnrollmentControl1.Enabled = False
        EnrollmentControl1.EnrolledFingerMask = 0
        EnrollmentControl1.Location = New Point(-2, 1)
        EnrollmentControl1.Margin = New Padding(25059, 27262, 25059, 27262)
        EnrollmentControl1.MaxEnrollFingerCount = 10
        EnrollmentControl1.Name = "EnrollmentControl1"
        EnrollmentControl1.ReaderSerialNumber = "00000000-0000-0000-0000-000000000000"
        EnrollmentControl1.Size = New Size(660, 386)
        EnrollmentControl1.TabIndex = 19
        btnAdd_Finger_E.Anchor = AnchorStyles.Right
        btnAdd_Finger_E.BackColor = Color.Transparent
        btnAdd_Finger_E.BorderColor = Color.Silver
        btnAdd_Finger_E.BorderRadius = 12
        btnAdd_Finger_E.CheckedState.FillColor = Color.FromArgb(CByte(23), CByte(34), CByte(72))
        btnAdd_Finger_E.CheckedState.FillColor2 = Color.Chocolate
        Guna2Transition1.SetDecoration(btnAdd_Finger_E, Guna.UI2.AnimatorNS.DecorationType.None)
        btnAdd_Finger_E.DisabledState.BorderColor = Color.DarkGray
        btnAdd_Finger_E.DisabledState.CustomBorderColor = Color.DarkGray
        btnAdd_Finger_E.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnAdd_Finger_E.DisabledState.FillColor2 = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnAdd_Finger_E.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        btnAdd_Finger_E.FillColor = Color.FromArgb(CByte(23), CByte(34), CByte(72))
        btnAdd_Finger_E.FillColor2 = Color.FromArgb(CByte(33), CByte(42), CByte(57))
        btnAdd_Finger_E.Font = New Font("Segoe UI", 9.0!)
        btnAdd_Finger_E.ForeColor = Color.White
        btnAdd_Finger_E.GradientMode = Drawing2D.LinearGradientMode.Vertical
        btnAdd_Finger_E.Location = New Point(569, 196)
        btnAdd_Finger_E.Margin = New Padding(2)
        btnAdd_Finger_E.Name = "btnAdd_Finger_E"
        btnAdd_Finger_E.PressedColor = Color.Peru
        btnAdd_Finger_E.Size = New Size(631, 41)
        btnAdd_Finger_E.TabIndex = 18
        btnAdd_Finger_E.Text = "+  Ajouter les empreintes digitales"
        BtnEnregistrer_ins.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        BtnEnregistrer_ins.BackColor = Color.Transparent
        BtnEnregistrer_ins.BorderColor = Color.DimGray
        BtnEnregistrer_ins.BorderRadius = 12
        Guna2Transition1.SetDecoration(BtnEnregistrer_ins, Guna.UI2.AnimatorNS.DecorationType.None)
        BtnEnregistrer_ins.DisabledState.BorderColor = Color.DarkGray
        BtnEnregistrer_ins.DisabledState.CustomBorderColor = Color.DarkGray
        BtnEnregistrer_ins.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        BtnEnregistrer_ins.DisabledState.FillColor2 = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        BtnEnregistrer_ins.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        BtnEnregistrer_ins.Enabled = False
        BtnEnregistrer_ins.FillColor = Color.FromArgb(CByte(23), CByte(34), CByte(72))
        BtnEnregistrer_ins.FillColor2 = Color.Chocolate
        BtnEnregistrer_ins.Font = New Font("Segoe UI", 9.0!)
        BtnEnregistrer_ins.ForeColor = Color.White
        BtnEnregistrer_ins.GradientMode = Drawing2D.LinearGradientMode.Vertical
        BtnEnregistrer_ins.Location = New Point(863, 664)
        BtnEnregistrer_ins.Margin = New Padding(2)
        BtnEnregistrer_ins.Name = "BtnEnregistrer_ins"
        BtnEnregistrer_ins.PressedColor = Color.Peru
        BtnEnregistrer_ins.Size = New Size(174, 41)
        BtnEnregistrer_ins.TabIndex = 20
        BtnEnregistrer_ins.Text = "Enregistrer"
        btnFermer.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        btnFermer.BackColor = Color.Transparent
        btnFermer.BorderColor = Color.DimGray
        btnFermer.BorderRadius = 12
        Guna2Transition1.SetDecoration(btnFermer, Guna.UI2.AnimatorNS.DecorationType.None)
        btnFermer.DisabledState.BorderColor = Color.DarkGray
        btnFermer.DisabledState.CustomBorderColor = Color.DarkGray
        btnFermer.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnFermer.DisabledState.FillColor2 = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnFermer.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        btnFermer.FillColor = Color.FromArgb(CByte(23), CByte(34), CByte(72))
        btnFermer.FillColor2 = Color.SteelBlue
        btnFermer.Font = New Font("Segoe UI", 9.0!)
        btnFermer.ForeColor = Color.White
        btnFermer.GradientMode = Drawing2D.LinearGradientMode.Vertical
        btnFermer.Image = My.Resources.Resources.back
        btnFermer.Location = New Point(1049, 664)
        btnFermer.Margin = New Padding(2)
        btnFermer.Name = "btnFermer"
        btnFermer.PressedColor = Color.Peru
        btnFermer.Size = New Size(159, 41)
        btnFermer.TabIndex = 21
        btnFermer.Text = "Annuler"
        T_Admission.BackColor = SystemColors.Control
        T_Admission.Controls.Add(Guna2GroupBox2)
        Guna2Transition1.SetDecoration(T_Admission, Guna.UI2.AnimatorNS.DecorationType.None)
        T_Admission.ImageIndex = 1
        T_Admission.Location = New Point(4, 44)
        T_Admission.Margin = New Padding(2)
        T_Admission.Name = "T_Admission"
        T_Admission.Padding = New Padding(2)
        T_Admission.Size = New Size(1222, 729)
        T_Admission.TabIndex = 1
        T_Admission.Text = "Admission"
        Guna2GroupBox2.AccessibleRole = AccessibleRole.None
        Guna2GroupBox2.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Guna2GroupBox2.BackColor = Color.Transparent
        Guna2GroupBox2.BorderColor = SystemColors.Control
        Guna2GroupBox2.BorderRadius = 15
        Guna2GroupBox2.Controls.Add(PictureBox6)
        Guna2GroupBox2.Controls.Add(Label187)
        Guna2GroupBox2.Controls.Add(Guna2Panel18)
        Guna2GroupBox2.Controls.Add(Guna2Panel17)
        Guna2GroupBox2.Controls.Add(Guna2GradientButton16)
        Guna2GroupBox2.Controls.Add(Guna2GroupBox3)
        Guna2GroupBox2.Controls.Add(btnPalmaresE_ad)
        Guna2GroupBox2.Controls.Add(btnOuvrirE_Ad)
        Guna2GroupBox2.Controls.Add(Label31)
        Guna2GroupBox2.Controls.Add(BtnEnregistrerE_Ad)
        Guna2GroupBox2.Controls.Add(Guna2GradientButton4)
        Guna2GroupBox2.Controls.Add(txtDossierE_Ad)
        Guna2GroupBox2.CustomBorderThickness = New Padding(0)
        Guna2Transition1.SetDecoration(Guna2GroupBox2, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2GroupBox2.FillColor = SystemColors.Control
        Guna2GroupBox2.Font = New Font("Segoe UI", 10.0!, FontStyle.Bold)
        Guna2GroupBox2.ForeColor = Color.Black
        Guna2GroupBox2.Location = New Point(21, 1)
        Guna2GroupBox2.Margin = New Padding(2)
        Guna2GroupBox2.Name = "Guna2GroupBox2"
        Guna2GroupBox2.Size = New Size(1194, 724)
        Guna2GroupBox2.TabIndex = 47
        Guna2GroupBox2.Text = "Informations"
        Guna2GroupBox2.TextOffset = New Point(0, -28)
        PictureBox6.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Right
        PictureBox6.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(PictureBox6, Guna.UI2.AnimatorNS.DecorationType.None)
        PictureBox6.Image = My.Resources.Resources.letter__1_
        PictureBox6.Location = New Point(574, 292)
        PictureBox6.Margin = New Padding(2)
        PictureBox6.Name = "PictureBox6"
        PictureBox6.Size = New Size(575, 103)
        PictureBox6.SizeMode = PictureBoxSizeMode.Zoom
        PictureBox6.TabIndex = 262
        PictureBox6.TabStop = False
        Label187.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Label187.AutoSize = True
        Label187.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label187, Guna.UI2.AnimatorNS.DecorationType.None)
        Label187.Font = New Font("Century Gothic", 14.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label187.ForeColor = Color.Black
        Label187.Location = New Point(652, 193)
        Label187.Margin = New Padding(2, 0, 2, 0)
        Label187.Name = "Label187"
        Label187.Size = New Size(439, 60)
        Label187.TabIndex = 261
        Label187.Text = "Admettez un eleve dans une classe" & vbCrLf & "supperieure"
        Label187.TextAlign = ContentAlignment.MiddleCenter
        Guna2Panel18.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Guna2Panel18.BorderRadius = 10
        Guna2Panel18.Controls.Add(Panel6)
        Guna2Panel18.Controls.Add(txtRechercherEleve_Ad)
        Guna2Transition1.SetDecoration(Guna2Panel18, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2Panel18.FillColor = Color.White
        Guna2Panel18.Location = New Point(13, 6)
        Guna2Panel18.Name = "Guna2Panel18"
        Guna2Panel18.Size = New Size(1142, 71)
        Guna2Panel18.TabIndex = 260
        Panel6.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Panel6.Controls.Add(Check_fp)
        Panel6.Controls.Add(VerificationControl1)
        Guna2Transition1.SetDecoration(Panel6, Guna.UI2.AnimatorNS.DecorationType.None)
        Panel6.Location = New Point(992, 8)
        Panel6.Margin = New Padding(4)
        Panel6.Name = "Panel6"
        Panel6.Size = New Size(106, 60)
        Panel6.TabIndex = 258
        Check_fp.AutoSize = True
        Guna2Transition1.SetDecoration(Check_fp, Guna.UI2.AnimatorNS.DecorationType.None)
        Check_fp.Font = New Font("Microsoft Sans Serif", 10.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Check_fp.Location = New Point(5, 14)
        Check_fp.Margin = New Padding(4)
        Check_fp.Name = "Check_fp"
        Check_fp.Size = New Size(18, 17)
        Check_fp.TabIndex = 257
        Check_fp.UseVisualStyleBackColor = True
        VerificationControl1.Active = True
        VerificationControl1.AutoSizeMode = AutoSizeMode.GrowAndShrink
        Guna2Transition1.SetDecoration(VerificationControl1, Guna.UI2.AnimatorNS.DecorationType.None)
        VerificationControl1.Location = New Point(47, 5)
        VerificationControl1.Margin = New Padding(460, 372, 460, 372)
        VerificationControl1.Name = "VerificationControl1"
        VerificationControl1.ReaderSerialNumber = "00000000-0000-0000-0000-000000000000"
        VerificationControl1.Size = New Size(42, 48)
        VerificationControl1.TabIndex = 125
        txtRechercherEleve_Ad.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        txtRechercherEleve_Ad.BackColor = Color.Transparent
        txtRechercherEleve_Ad.BorderColor = Color.Gray
        txtRechercherEleve_Ad.BorderRadius = 8
        txtRechercherEleve_Ad.Cursor = Cursors.IBeam
        Guna2Transition1.SetDecoration(txtRechercherEleve_Ad, Guna.UI2.AnimatorNS.DecorationType.None)
        txtRechercherEleve_Ad.DefaultText = ""
        txtRechercherEleve_Ad.DisabledState.BorderColor = Color.FromArgb(CByte(208), CByte(208), CByte(208))
        txtRechercherEleve_Ad.DisabledState.FillColor = Color.FromArgb(CByte(226), CByte(226), CByte(226))
        txtRechercherEleve_Ad.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtRechercherEleve_Ad.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtRechercherEleve_Ad.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtRechercherEleve_Ad.FocusedState.ForeColor = Color.Chocolate
        txtRechercherEleve_Ad.Font = New Font("Segoe UI", 10.0!)
        txtRechercherEleve_Ad.ForeColor = Color.Chocolate
        txtRechercherEleve_Ad.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtRechercherEleve_Ad.IconLeft = My.Resources.Resources.streamline_icon_interface_search_48x48
        txtRechercherEleve_Ad.IconLeftOffset = New Point(10, 0)
        txtRechercherEleve_Ad.IconLeftSize = New Size(15, 15)
        txtRechercherEleve_Ad.Location = New Point(25, 13)
        txtRechercherEleve_Ad.Margin = New Padding(5, 8, 5, 8)
        txtRechercherEleve_Ad.Name = "txtRechercherEleve_Ad"
        txtRechercherEleve_Ad.PlaceholderForeColor = Color.DarkGray
        txtRechercherEleve_Ad.PlaceholderText = "Rechercher un nom, postnom, prénom ou un id de l'eleve ici"
        txtRechercherEleve_Ad.SelectedText = ""
        txtRechercherEleve_Ad.Size = New Size(933, 41)
        txtRechercherEleve_Ad.TabIndex = 0
        Guna2Panel17.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Guna2Panel17.BorderRadius = 10
        Guna2Panel17.Controls.Add(Label186)
        Guna2Panel17.Controls.Add(PhotoE_Ad)
        Guna2Panel17.Controls.Add(Label28)
        Guna2Panel17.Controls.Add(Label29)
        Guna2Panel17.Controls.Add(txtMereE_Ad)
        Guna2Panel17.Controls.Add(txtPereE_Ad)
        Guna2Panel17.Controls.Add(date_naisE_Ad)
        Guna2Panel17.Controls.Add(Label32)
        Guna2Panel17.Controls.Add(Label33)
        Guna2Panel17.Controls.Add(Label37)
        Guna2Panel17.Controls.Add(Label38)
        Guna2Panel17.Controls.Add(Label39)
        Guna2Panel17.Controls.Add(Label40)
        Guna2Panel17.Controls.Add(Label41)
        Guna2Panel17.Controls.Add(Label42)
        Guna2Panel17.Controls.Add(Label43)
        Guna2Panel17.Controls.Add(coSexeE_Ad)
        Guna2Panel17.Controls.Add(txtEmailE_ad)
        Guna2Panel17.Controls.Add(txtNationaliteE_Ad)
        Guna2Panel17.Controls.Add(txtLieunaissE_Ad)
        Guna2Panel17.Controls.Add(txtContact2E_Ad)
        Guna2Panel17.Controls.Add(txtContact1E_ad)
        Guna2Panel17.Controls.Add(txtPrenomE_Ad)
        Guna2Panel17.Controls.Add(txtPostnom_Ad)
        Guna2Panel17.Controls.Add(txtnomE_Ad)
        Guna2Panel17.Controls.Add(txtidE_Ad)
        Guna2Panel17.CustomBorderColor = Color.FromArgb(CByte(213), CByte(218), CByte(223))
        Guna2Panel17.CustomBorderThickness = New Padding(0, 40, 0, 0)
        Guna2Transition1.SetDecoration(Guna2Panel17, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2Panel17.FillColor = Color.White
        Guna2Panel17.Location = New Point(10, 87)
        Guna2Panel17.Name = "Guna2Panel17"
        Guna2Panel17.Size = New Size(547, 627)
        Guna2Panel17.TabIndex = 259
        Label186.AutoSize = True
        Label186.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label186, Guna.UI2.AnimatorNS.DecorationType.None)
        Label186.Font = New Font("Century Gothic", 12.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Label186.ForeColor = Color.Black
        Label186.Location = New Point(17, 8)
        Label186.Margin = New Padding(2, 0, 2, 0)
        Label186.Name = "Label186"
        Label186.Size = New Size(186, 23)
        Label186.TabIndex = 122
        Label186.Text = "Identité de l'élève"
        PhotoE_Ad.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        PhotoE_Ad.BackColor = Color.Transparent
        PhotoE_Ad.BorderStyle = BorderStyle.FixedSingle
        Guna2Transition1.SetDecoration(PhotoE_Ad, Guna.UI2.AnimatorNS.DecorationType.None)
        PhotoE_Ad.Image = My.Resources.Resources.graduating_student
        PhotoE_Ad.Location = New Point(312, 78)
        PhotoE_Ad.Margin = New Padding(2)
        PhotoE_Ad.Name = "PhotoE_Ad"
        PhotoE_Ad.Size = New Size(208, 242)
        PhotoE_Ad.SizeMode = PictureBoxSizeMode.Zoom
        PhotoE_Ad.TabIndex = 121
        PhotoE_Ad.TabStop = False
        Label28.AutoSize = True
        Label28.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label28, Guna.UI2.AnimatorNS.DecorationType.None)
        Label28.Font = New Font("Century Gothic", 10.2!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label28.ForeColor = Color.Black
        Label28.Location = New Point(337, 476)
        Label28.Margin = New Padding(2, 0, 2, 0)
        Label28.Name = "Label28"
        Label28.Size = New Size(149, 21)
        Label28.TabIndex = 116
        Label28.Text = "Nom de la mère:"
        Label29.AutoSize = True
        Label29.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label29, Guna.UI2.AnimatorNS.DecorationType.None)
        Label29.Font = New Font("Century Gothic", 10.2!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label29.ForeColor = Color.Black
        Label29.Location = New Point(27, 476)
        Label29.Margin = New Padding(2, 0, 2, 0)
        Label29.Name = "Label29"
        Label29.Size = New Size(130, 21)
        Label29.TabIndex = 117
        Label29.Text = "Nom du père :"
        txtMereE_Ad.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        txtMereE_Ad.BackColor = Color.Transparent
        txtMereE_Ad.BorderColor = Color.Silver
        txtMereE_Ad.BorderRadius = 8
        txtMereE_Ad.CharacterCasing = CharacterCasing.Upper
        txtMereE_Ad.Cursor = Cursors.IBeam
        Guna2Transition1.SetDecoration(txtMereE_Ad, Guna.UI2.AnimatorNS.DecorationType.None)
        txtMereE_Ad.DefaultText = ""
        txtMereE_Ad.DisabledState.BorderColor = Color.Silver
        txtMereE_Ad.DisabledState.FillColor = Color.WhiteSmoke
        txtMereE_Ad.DisabledState.ForeColor = Color.Black
        txtMereE_Ad.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtMereE_Ad.Enabled = False
        txtMereE_Ad.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtMereE_Ad.FocusedState.ForeColor = Color.Chocolate
        txtMereE_Ad.Font = New Font("Segoe UI", 10.0!)
        txtMereE_Ad.ForeColor = Color.Chocolate
        txtMereE_Ad.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtMereE_Ad.Location = New Point(341, 502)
        txtMereE_Ad.Margin = New Padding(5, 8, 5, 8)
        txtMereE_Ad.Name = "txtMereE_Ad"
        txtMereE_Ad.PlaceholderForeColor = Color.DarkGray
        txtMereE_Ad.PlaceholderText = ""
        txtMereE_Ad.SelectedText = ""
        txtMereE_Ad.Size = New Size(178, 41)
        txtMereE_Ad.TabIndex = 114
        txtPereE_Ad.BackColor = Color.Transparent
        txtPereE_Ad.BorderColor = Color.Silver
        txtPereE_Ad.BorderRadius = 8
        txtPereE_Ad.CharacterCasing = CharacterCasing.Upper
        txtPereE_Ad.Cursor = Cursors.IBeam
        Guna2Transition1.SetDecoration(txtPereE_Ad, Guna.UI2.AnimatorNS.DecorationType.None)
        txtPereE_Ad.DefaultText = ""
        txtPereE_Ad.DisabledState.BorderColor = Color.Silver
        txtPereE_Ad.DisabledState.FillColor = Color.WhiteSmoke
        txtPereE_Ad.DisabledState.ForeColor = Color.Black
        txtPereE_Ad.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtPereE_Ad.Enabled = False
        txtPereE_Ad.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtPereE_Ad.FocusedState.ForeColor = Color.Chocolate
        txtPereE_Ad.Font = New Font("Segoe UI", 10.0!)
        txtPereE_Ad.ForeColor = Color.Chocolate
        txtPereE_Ad.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtPereE_Ad.Location = New Point(28, 502)
        txtPereE_Ad.Margin = New Padding(5, 8, 5, 8)
        txtPereE_Ad.Name = "txtPereE_Ad"
        txtPereE_Ad.PlaceholderForeColor = Color.DarkGray
        txtPereE_Ad.PlaceholderText = ""
        txtPereE_Ad.SelectedText = ""
        txtPereE_Ad.Size = New Size(294, 41)
        txtPereE_Ad.TabIndex = 115
        date_naisE_Ad.BackColor = Color.Transparent
        date_naisE_Ad.BorderColor = Color.FromArgb(CByte(255), CByte(136), CByte(77))
        date_naisE_Ad.BorderRadius = 8
        date_naisE_Ad.Checked = True
        Guna2Transition1.SetDecoration(date_naisE_Ad, Guna.UI2.AnimatorNS.DecorationType.None)
        date_naisE_Ad.Enabled = False
        date_naisE_Ad.FillColor = Color.Chocolate
        date_naisE_Ad.Font = New Font("Segoe UI", 9.0!)
        date_naisE_Ad.ForeColor = Color.White
        date_naisE_Ad.Format = DateTimePickerFormat.[Short]
        date_naisE_Ad.Location = New Point(31, 427)
        date_naisE_Ad.Margin = New Padding(2)
        date_naisE_Ad.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        date_naisE_Ad.MinDate = New Date(1753, 1, 1, 0, 0, 0, 0)
        date_naisE_Ad.Name = "date_naisE_Ad"
        date_naisE_Ad.Size = New Size(176, 42)
        date_naisE_Ad.TabIndex = 35
        date_naisE_Ad.Value = New Date(2025, 6, 5, 2, 18, 2, 690)
        Label32.AutoSize = True
        Label32.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label32, Guna.UI2.AnimatorNS.DecorationType.None)
        Label32.Font = New Font("Century Gothic", 10.2!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label32.ForeColor = Color.Black
        Label32.Location = New Point(27, 548)
        Label32.Margin = New Padding(2, 0, 2, 0)
        Label32.Name = "Label32"
        Label32.Size = New Size(68, 21)
        Label32.TabIndex = 31
        Label32.Text = "E-mail :"
        Label33.AutoSize = True
        Label33.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label33, Guna.UI2.AnimatorNS.DecorationType.None)
        Label33.Font = New Font("Century Gothic", 10.2!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label33.ForeColor = Color.Black
        Label33.Location = New Point(197, 330)
        Label33.Margin = New Padding(2, 0, 2, 0)
        Label33.Name = "Label33"
        Label33.Size = New Size(168, 21)
        Label33.TabIndex = 30
        Label33.Text = "Lieu de naissance :"
        Label37.AutoSize = True
        Label37.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label37, Guna.UI2.AnimatorNS.DecorationType.None)
        Label37.Font = New Font("Century Gothic", 10.2!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label37.ForeColor = Color.Black
        Label37.Location = New Point(29, 401)
        Label37.Margin = New Padding(2, 0, 2, 0)
        Label37.Name = "Label37"
        Label37.Size = New Size(179, 21)
        Label37.TabIndex = 28
        Label37.Text = "Date de naissance :"
        Label38.AutoSize = True
        Label38.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label38, Guna.UI2.AnimatorNS.DecorationType.None)
        Label38.Font = New Font("Century Gothic", 10.2!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label38.ForeColor = Color.Black
        Label38.Location = New Point(27, 329)
        Label38.Margin = New Padding(2, 0, 2, 0)
        Label38.Name = "Label38"
        Label38.Size = New Size(58, 21)
        Label38.TabIndex = 28
        Label38.Text = "Sexe :"
        Label39.AutoSize = True
        Label39.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label39, Guna.UI2.AnimatorNS.DecorationType.None)
        Label39.Font = New Font("Century Gothic", 10.2!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label39.ForeColor = Color.Black
        Label39.Location = New Point(27, 261)
        Label39.Margin = New Padding(2, 0, 2, 0)
        Label39.Name = "Label39"
        Label39.Size = New Size(82, 21)
        Label39.TabIndex = 34
        Label39.Text = "Prénom :"
        Label40.AutoSize = True
    End Sub

End Class
