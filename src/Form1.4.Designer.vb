Partial Class Form1
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Me.Lab_annee.ForeColor = System.Drawing.Color.Gainsboro
        Me.Lab_annee.Location = New System.Drawing.Point(296, 106)
        Me.Lab_annee.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lab_annee.Name = "Lab_annee"
        Me.Lab_annee.Size = New System.Drawing.Size(169, 62)
        Me.Lab_annee.TabIndex = 14
        Me.Lab_annee.Text = "2019-2020"
        Me.Lab_annee.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lab_annee.Visible = False
        '
        'Lab_profile
        '
        Me.Lab_profile.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Guna2Transition1.SetDecoration(Me.Lab_profile, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Lab_profile.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_profile.ForeColor = System.Drawing.Color.Gainsboro
        Me.Lab_profile.Location = New System.Drawing.Point(22, 224)
        Me.Lab_profile.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lab_profile.Name = "Lab_profile"
        Me.Lab_profile.Size = New System.Drawing.Size(233, 25)
        Me.Lab_profile.TabIndex = 17
        Me.Lab_profile.Text = "Admin"
        Me.Lab_profile.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Lab_profile.Visible = False
        '
        'T_Administration
        '
        Me.T_Administration.BackColor = System.Drawing.SystemColors.Control
        Me.T_Administration.Controls.Add(Me.Panel1)
        Me.Guna2Transition1.SetDecoration(Me.T_Administration, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.T_Administration.ImageIndex = 9
        Me.T_Administration.Location = New System.Drawing.Point(254, 4)
        Me.T_Administration.Margin = New System.Windows.Forms.Padding(2)
        Me.T_Administration.Name = "T_Administration"
        Me.T_Administration.Padding = New System.Windows.Forms.Padding(2)
        Me.T_Administration.Size = New System.Drawing.Size(1264, 789)
        Me.T_Administration.TabIndex = 1
        Me.T_Administration.Text = "Administration"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.Menu_S)
        Me.Guna2Transition1.SetDecoration(Me.Panel1, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Panel1.Location = New System.Drawing.Point(25, 4)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1234, 779)
        Me.Panel1.TabIndex = 0
        '
        'Menu_S
        '
        Me.Menu_S.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Menu_S.Controls.Add(Me.T_Inscription)
        Me.Menu_S.Controls.Add(Me.T_Admission)
        Me.Menu_S.Controls.Add(Me.T_Stat)
        Me.Menu_S.Controls.Add(Me.T_Palmares)
        Me.Menu_S.Controls.Add(Me.T_Discipline)
        Me.Menu_S.Controls.Add(Me.T_Carte_E)
        Me.Guna2Transition1.SetDecoration(Me.Menu_S, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Menu_S.ImageList = Me.ImageList2
        Me.Menu_S.ItemSize = New System.Drawing.Size(160, 40)
        Me.Menu_S.Location = New System.Drawing.Point(2, 0)
        Me.Menu_S.Margin = New System.Windows.Forms.Padding(2)
        Me.Menu_S.Name = "Menu_S"
        Me.Menu_S.SelectedIndex = 0
        Me.Menu_S.Size = New System.Drawing.Size(1230, 777)
        Me.Menu_S.TabButtonHoverState.BorderColor = System.Drawing.Color.Empty
        Me.Menu_S.TabButtonHoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.Menu_S.TabButtonHoverState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.Menu_S.TabButtonHoverState.ForeColor = System.Drawing.Color.White
        Me.Menu_S.TabButtonHoverState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.Menu_S.TabButtonIdleState.BorderColor = System.Drawing.Color.Empty
        Me.Menu_S.TabButtonIdleState.FillColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Menu_S.TabButtonIdleState.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!)
        Me.Menu_S.TabButtonIdleState.ForeColor = System.Drawing.Color.Gainsboro
        Me.Menu_S.TabButtonIdleState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Menu_S.TabButtonImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.Menu_S.TabButtonImageOffset = New System.Drawing.Point(8, 0)
        Me.Menu_S.TabButtonSelectedState.BorderColor = System.Drawing.Color.Empty
        Me.Menu_S.TabButtonSelectedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.Menu_S.TabButtonSelectedState.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!)
        Me.Menu_S.TabButtonSelectedState.ForeColor = System.Drawing.Color.White
        Me.Menu_S.TabButtonSelectedState.InnerColor = System.Drawing.Color.SteelBlue
        Me.Menu_S.TabButtonSize = New System.Drawing.Size(160, 40)
        Me.Menu_S.TabButtonTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.Menu_S.TabButtonTextOffset = New System.Drawing.Point(16, 0)
        Me.Menu_S.TabIndex = 8
        Me.Menu_S.TabMenuBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Menu_S.TabMenuOrientation = Guna.UI2.WinForms.TabMenuOrientation.VerticalLeft
        '
        'T_Inscription
        '
        Me.T_Inscription.BackColor = System.Drawing.SystemColors.Control
        Me.T_Inscription.Controls.Add(Me.Guna2GroupBox1)
        Me.Guna2Transition1.SetDecoration(Me.T_Inscription, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.T_Inscription.ImageKey = "add-user.png"
        Me.T_Inscription.Location = New System.Drawing.Point(4, 44)
        Me.T_Inscription.Margin = New System.Windows.Forms.Padding(2)
        Me.T_Inscription.Name = "T_Inscription"
        Me.T_Inscription.Padding = New System.Windows.Forms.Padding(2)
        Me.T_Inscription.Size = New System.Drawing.Size(1222, 729)
        Me.T_Inscription.TabIndex = 0
        Me.T_Inscription.Text = "Inscription"
        '
        'Guna2GroupBox1
        '
        Me.Guna2GroupBox1.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Guna2GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GroupBox1.BorderColor = System.Drawing.SystemColors.Control
        Me.Guna2GroupBox1.BorderThickness = 0
        Me.Guna2GroupBox1.Controls.Add(Me.Guna2Panel8)
        Me.Guna2GroupBox1.Controls.Add(Me.Panel_identité_E_Ins)
        Me.Guna2GroupBox1.Controls.Add(Me.Panel_emprint)
        Me.Guna2GroupBox1.Controls.Add(Me.btnAdd_Finger_E)
        Me.Guna2GroupBox1.Controls.Add(Me.BtnEnregistrer_ins)
        Me.Guna2GroupBox1.Controls.Add(Me.btnFermer)
        Me.Guna2GroupBox1.CustomBorderThickness = New System.Windows.Forms.Padding(0)
        Me.Guna2Transition1.SetDecoration(Me.Guna2GroupBox1, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2GroupBox1.FillColor = System.Drawing.SystemColors.Control
        Me.Guna2GroupBox1.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Guna2GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.Guna2GroupBox1.Location = New System.Drawing.Point(5, 4)
        Me.Guna2GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GroupBox1.Name = "Guna2GroupBox1"
        Me.Guna2GroupBox1.Size = New System.Drawing.Size(1210, 714)
        Me.Guna2GroupBox1.TabIndex = 46
        Me.Guna2GroupBox1.Text = "Informations"
        Me.Guna2GroupBox1.TextOffset = New System.Drawing.Point(0, -28)
        '
        'Guna2Panel8
        '
        Me.Guna2Panel8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Panel8.BorderRadius = 15
        Me.Guna2Panel8.Controls.Add(Me.Guna2ImageButton8)
        Me.Guna2Panel8.Controls.Add(Me.Label10)
        Me.Guna2Panel8.Controls.Add(Me.coPromotion_E_ins)
        Me.Guna2Panel8.Controls.Add(Me.Guna2ImageButton2)
        Me.Guna2Panel8.Controls.Add(Me.check_photo_)
        Me.Guna2Panel8.Controls.Add(Me.Pic_QR_E)
        Me.Guna2Panel8.Controls.Add(Me.Label12)
        Me.Guna2Panel8.Controls.Add(Me.txtDossier_E_Ins)
        Me.Guna2Transition1.SetDecoration(Me.Guna2Panel8, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2Panel8.FillColor = System.Drawing.Color.White
        Me.Guna2Panel8.Location = New System.Drawing.Point(562, 7)
        Me.Guna2Panel8.Name = "Guna2Panel8"
        Me.Guna2Panel8.Size = New System.Drawing.Size(639, 183)
        Me.Guna2Panel8.TabIndex = 140
        '
        'Guna2ImageButton8
        '
        Me.Guna2ImageButton8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2ImageButton8.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2Transition1.SetDecoration(Me.Guna2ImageButton8, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2ImageButton8.HoverState.ImageSize = New System.Drawing.Size(35, 35)
        Me.Guna2ImageButton8.Image = Global.RENNEREX.My.Resources.Resources.sync
        Me.Guna2ImageButton8.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton8.ImageRotate = 0!
        Me.Guna2ImageButton8.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton8.Location = New System.Drawing.Point(422, 33)
        Me.Guna2ImageButton8.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ImageButton8.Name = "Guna2ImageButton8"
        Me.Guna2ImageButton8.PressedState.ImageSize = New System.Drawing.Size(35, 35)
        Me.Guna2ImageButton8.Size = New System.Drawing.Size(50, 44)
        Me.Guna2ImageButton8.TabIndex = 121
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label10, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(31, 13)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(103, 21)
        Me.Label10.TabIndex = 120
        Me.Label10.Text = "Promotion :"
        '
        'coPromotion_E_ins
        '
        Me.coPromotion_E_ins.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.coPromotion_E_ins.BackColor = System.Drawing.Color.Transparent
        Me.coPromotion_E_ins.BorderColor = System.Drawing.Color.DarkGray
        Me.coPromotion_E_ins.BorderRadius = 8
        Me.Guna2Transition1.SetDecoration(Me.coPromotion_E_ins, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.coPromotion_E_ins.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.coPromotion_E_ins.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.coPromotion_E_ins.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coPromotion_E_ins.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coPromotion_E_ins.FocusedState.FillColor = System.Drawing.Color.Transparent
        Me.coPromotion_E_ins.FocusedState.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coPromotion_E_ins.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.coPromotion_E_ins.ForeColor = System.Drawing.Color.Chocolate
        Me.coPromotion_E_ins.ItemHeight = 30
        Me.coPromotion_E_ins.Items.AddRange(New Object() {"3è Scientifique", "3è CAD", "4è CAD", "4è Scientifique"})
        Me.coPromotion_E_ins.ItemsAppearance.BackColor = System.Drawing.Color.White
        Me.coPromotion_E_ins.ItemsAppearance.ForeColor = System.Drawing.Color.Black
        Me.coPromotion_E_ins.Location = New System.Drawing.Point(35, 37)
        Me.coPromotion_E_ins.Margin = New System.Windows.Forms.Padding(2)
        Me.coPromotion_E_ins.Name = "coPromotion_E_ins"
        Me.coPromotion_E_ins.Size = New System.Drawing.Size(379, 36)
        Me.coPromotion_E_ins.TabIndex = 16
        '
        'Guna2ImageButton2
        '
        Me.Guna2ImageButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2ImageButton2.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2ImageButton2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Guna2Transition1.SetDecoration(Me.Guna2ImageButton2, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2ImageButton2.HoverState.ImageSize = New System.Drawing.Size(35, 35)
        Me.Guna2ImageButton2.Image = Global.RENNEREX.My.Resources.Resources.new_folder
        Me.Guna2ImageButton2.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton2.ImageRotate = 0!
        Me.Guna2ImageButton2.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton2.Location = New System.Drawing.Point(422, 105)
        Me.Guna2ImageButton2.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ImageButton2.Name = "Guna2ImageButton2"
        Me.Guna2ImageButton2.PressedState.ImageSize = New System.Drawing.Size(35, 35)
        Me.Guna2ImageButton2.Size = New System.Drawing.Size(50, 44)
        Me.Guna2ImageButton2.TabIndex = 17
        '
        'check_photo_
        '
        Me.check_photo_.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.check_photo_.AutoSize = True
        Me.Guna2Transition1.SetDecoration(Me.check_photo_, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.check_photo_.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.check_photo_.Location = New System.Drawing.Point(230, 13)
        Me.check_photo_.Margin = New System.Windows.Forms.Padding(2)
        Me.check_photo_.Name = "check_photo_"
        Me.check_photo_.Size = New System.Drawing.Size(120, 27)
        Me.check_photo_.TabIndex = 101
        Me.check_photo_.Text = "CheckBox1"
        Me.check_photo_.UseVisualStyleBackColor = True
        Me.check_photo_.Visible = False
        '
        'Pic_QR_E
        '
        Me.Pic_QR_E.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pic_QR_E.BackColor = System.Drawing.Color.Transparent
        Me.Pic_QR_E.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Guna2Transition1.SetDecoration(Me.Pic_QR_E, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Pic_QR_E.Location = New System.Drawing.Point(489, 24)
        Me.Pic_QR_E.Margin = New System.Windows.Forms.Padding(2)
        Me.Pic_QR_E.Name = "Pic_QR_E"
        Me.Pic_QR_E.Size = New System.Drawing.Size(132, 130)
        Me.Pic_QR_E.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_QR_E.TabIndex = 82
        Me.Pic_QR_E.TabStop = False
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label12, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label12.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(31, 84)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(77, 21)
        Me.Label12.TabIndex = 43
        Me.Label12.Text = "Dossier :"
        '
        'txtDossier_E_Ins
        '
        Me.txtDossier_E_Ins.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDossier_E_Ins.BackColor = System.Drawing.Color.Transparent
        Me.txtDossier_E_Ins.BorderColor = System.Drawing.Color.DarkGray
        Me.txtDossier_E_Ins.BorderRadius = 8
        Me.txtDossier_E_Ins.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtDossier_E_Ins, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtDossier_E_Ins.DefaultText = ""
        Me.txtDossier_E_Ins.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtDossier_E_Ins.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtDossier_E_Ins.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtDossier_E_Ins.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtDossier_E_Ins.Enabled = False
        Me.txtDossier_E_Ins.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtDossier_E_Ins.FocusedState.ForeColor = System.Drawing.Color.Chocolate
        Me.txtDossier_E_Ins.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtDossier_E_Ins.ForeColor = System.Drawing.Color.Chocolate
        Me.txtDossier_E_Ins.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtDossier_E_Ins.Location = New System.Drawing.Point(35, 110)
        Me.txtDossier_E_Ins.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        Me.txtDossier_E_Ins.Name = "txtDossier_E_Ins"
        Me.txtDossier_E_Ins.PlaceholderForeColor = System.Drawing.Color.DarkGray
        Me.txtDossier_E_Ins.PlaceholderText = "Champs reserver pour le dossier"
        Me.txtDossier_E_Ins.ReadOnly = True
        Me.txtDossier_E_Ins.SelectedText = ""
        Me.txtDossier_E_Ins.Size = New System.Drawing.Size(380, 41)
        Me.txtDossier_E_Ins.TabIndex = 16
        '
        'Panel_identité_E_Ins
        '
        Me.Panel_identité_E_Ins.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_identité_E_Ins.BorderRadius = 15
        Me.Panel_identité_E_Ins.Controls.Add(Me.BtnRetrouverParent)
        Me.Panel_identité_E_Ins.Controls.Add(Me.ChkTiteur)
        Me.Panel_identité_E_Ins.Controls.Add(Me.Label25)
        Me.Panel_identité_E_Ins.Controls.Add(Me.Label3)
        Me.Panel_identité_E_Ins.Controls.Add(Me.txtNomMere_E_Ins)
        Me.Panel_identité_E_Ins.Controls.Add(Me.txtNomPere_E_ins)
        Me.Panel_identité_E_Ins.Controls.Add(Me.Label4)
        Me.Panel_identité_E_Ins.Controls.Add(Me.btnnew_E)
        Me.Panel_identité_E_Ins.Controls.Add(Me.Label27)
        Me.Panel_identité_E_Ins.Controls.Add(Me.Panel3)
        Me.Panel_identité_E_Ins.Controls.Add(Me.Label6)
        Me.Panel_identité_E_Ins.Controls.Add(Me.date_naiss_El_Ins)
        Me.Panel_identité_E_Ins.Controls.Add(Me.txtE_mail_E_iNs)
        Me.Panel_identité_E_Ins.Controls.Add(Me.Label5)
        Me.Panel_identité_E_Ins.Controls.Add(Me.txttelephone2_E_Ins)
        Me.Panel_identité_E_Ins.Controls.Add(Me.Label14)
        Me.Panel_identité_E_Ins.Controls.Add(Me.txttelephone1_E_Ins)
        Me.Panel_identité_E_Ins.Controls.Add(Me.Label16)
        Me.Panel_identité_E_Ins.Controls.Add(Me.Label17)
        Me.Panel_identité_E_Ins.Controls.Add(Me.Label19)
        Me.Panel_identité_E_Ins.Controls.Add(Me.Label20)
        Me.Panel_identité_E_Ins.Controls.Add(Me.Label22)
        Me.Panel_identité_E_Ins.Controls.Add(Me.Label23)
        Me.Panel_identité_E_Ins.Controls.Add(Me.Label24)
        Me.Panel_identité_E_Ins.Controls.Add(Me.cosexe_E_Ins)
        Me.Panel_identité_E_Ins.Controls.Add(Me.txtnationalité_E_Ins)
        Me.Panel_identité_E_Ins.Controls.Add(Me.txtLieuNaiss_E_Ins)
        Me.Panel_identité_E_Ins.Controls.Add(Me.txtAdresse_E_Ins)
        Me.Panel_identité_E_Ins.Controls.Add(Me.txtprenom_E_Ins)
        Me.Panel_identité_E_Ins.Controls.Add(Me.txtpostnom_E_Ins)
        Me.Panel_identité_E_Ins.Controls.Add(Me.txtnom_E_Ins)
        Me.Panel_identité_E_Ins.Controls.Add(Me.txtid_E_Ins)
        Me.Guna2Transition1.SetDecoration(Me.Panel_identité_E_Ins, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Panel_identité_E_Ins.FillColor = System.Drawing.Color.White
        Me.Panel_identité_E_Ins.Location = New System.Drawing.Point(-3, 8)
        Me.Panel_identité_E_Ins.Name = "Panel_identité_E_Ins"
        Me.Panel_identité_E_Ins.Size = New System.Drawing.Size(537, 706)
        Me.Panel_identité_E_Ins.TabIndex = 139
        '
        'BtnRetrouverParent
        '
        Me.BtnRetrouverParent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnRetrouverParent.BackColor = System.Drawing.Color.Transparent
        Me.BtnRetrouverParent.BorderColor = System.Drawing.Color.Silver
        Me.BtnRetrouverParent.BorderRadius = 12
        Me.BtnRetrouverParent.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.BtnRetrouverParent.CheckedState.FillColor2 = System.Drawing.Color.Chocolate
        Me.Guna2Transition1.SetDecoration(Me.BtnRetrouverParent, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.BtnRetrouverParent.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnRetrouverParent.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.BtnRetrouverParent.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnRetrouverParent.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnRetrouverParent.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.BtnRetrouverParent.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.BtnRetrouverParent.FillColor2 = System.Drawing.Color.SteelBlue
        Me.BtnRetrouverParent.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BtnRetrouverParent.ForeColor = System.Drawing.Color.White
        Me.BtnRetrouverParent.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.BtnRetrouverParent.Location = New System.Drawing.Point(316, 500)
        Me.BtnRetrouverParent.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnRetrouverParent.Name = "BtnRetrouverParent"
        Me.BtnRetrouverParent.PressedColor = System.Drawing.Color.Peru
        Me.BtnRetrouverParent.Size = New System.Drawing.Size(192, 41)
        Me.BtnRetrouverParent.TabIndex = 138
        Me.BtnRetrouverParent.Text = "Parcourir"
        Me.BtnRetrouverParent.Visible = False
        '
        'ChkTiteur
        '
        Me.ChkTiteur.AutoSize = True
        Me.Guna2Transition1.SetDecoration(Me.ChkTiteur, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.ChkTiteur.ForeColor = System.Drawing.Color.Black
        Me.ChkTiteur.Location = New System.Drawing.Point(33, 502)
        Me.ChkTiteur.Margin = New System.Windows.Forms.Padding(2)
        Me.ChkTiteur.Name = "ChkTiteur"
        Me.ChkTiteur.Size = New System.Drawing.Size(242, 27)
        Me.ChkTiteur.TabIndex = 137
        Me.ChkTiteur.Text = "Retrouver un lien parental"
        Me.ChkTiteur.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label25, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label25.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(283, 420)
        Me.Label25.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(149, 21)
        Me.Label25.TabIndex = 116
        Me.Label25.Text = "Nom de la mère:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label3, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(26, 423)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(130, 21)
        Me.Label3.TabIndex = 117
        Me.Label3.Text = "Nom du père :"
        '
        'txtNomMere_E_Ins
        '
        Me.txtNomMere_E_Ins.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNomMere_E_Ins.BackColor = System.Drawing.Color.Transparent
        Me.txtNomMere_E_Ins.BorderColor = System.Drawing.Color.DarkGray
        Me.txtNomMere_E_Ins.BorderRadius = 8
        Me.txtNomMere_E_Ins.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomMere_E_Ins.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtNomMere_E_Ins, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtNomMere_E_Ins.DefaultText = ""
        Me.txtNomMere_E_Ins.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtNomMere_E_Ins.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtNomMere_E_Ins.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNomMere_E_Ins.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNomMere_E_Ins.Enabled = False
        Me.txtNomMere_E_Ins.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNomMere_E_Ins.FocusedState.ForeColor = System.Drawing.Color.Chocolate
        Me.txtNomMere_E_Ins.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtNomMere_E_Ins.ForeColor = System.Drawing.Color.Chocolate
        Me.txtNomMere_E_Ins.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNomMere_E_Ins.Location = New System.Drawing.Point(287, 449)
        Me.txtNomMere_E_Ins.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        Me.txtNomMere_E_Ins.Name = "txtNomMere_E_Ins"
        Me.txtNomMere_E_Ins.PlaceholderForeColor = System.Drawing.Color.DarkGray
        Me.txtNomMere_E_Ins.PlaceholderText = "Entrer le nom de la mère "
        Me.txtNomMere_E_Ins.SelectedText = ""
        Me.txtNomMere_E_Ins.Size = New System.Drawing.Size(219, 41)
        Me.txtNomMere_E_Ins.TabIndex = 10
        '
        'txtNomPere_E_ins
        '
        Me.txtNomPere_E_ins.BackColor = System.Drawing.Color.Transparent
        Me.txtNomPere_E_ins.BorderColor = System.Drawing.Color.DarkGray
        Me.txtNomPere_E_ins.BorderRadius = 8
        Me.txtNomPere_E_ins.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomPere_E_ins.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtNomPere_E_ins, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtNomPere_E_ins.DefaultText = ""
        Me.txtNomPere_E_ins.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtNomPere_E_ins.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtNomPere_E_ins.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNomPere_E_ins.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNomPere_E_ins.Enabled = False
        Me.txtNomPere_E_ins.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNomPere_E_ins.FocusedState.ForeColor = System.Drawing.Color.Chocolate
        Me.txtNomPere_E_ins.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtNomPere_E_ins.ForeColor = System.Drawing.Color.Chocolate
        Me.txtNomPere_E_ins.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNomPere_E_ins.Location = New System.Drawing.Point(27, 449)
        Me.txtNomPere_E_ins.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        Me.txtNomPere_E_ins.Name = "txtNomPere_E_ins"
        Me.txtNomPere_E_ins.PlaceholderForeColor = System.Drawing.Color.DarkGray
        Me.txtNomPere_E_ins.PlaceholderText = "Entrer le nom du père"
        Me.txtNomPere_E_ins.SelectedText = ""
        Me.txtNomPere_E_ins.Size = New System.Drawing.Size(242, 41)
        Me.txtNomPere_E_ins.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label4, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(23, 619)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 21)
        Me.Label4.TabIndex = 31
        Me.Label4.Text = "E-mail :"
        '
        'btnnew_E
        '
        Me.btnnew_E.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnnew_E.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2Transition1.SetDecoration(Me.btnnew_E, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.btnnew_E.HoverState.ImageSize = New System.Drawing.Size(35, 35)
        Me.btnnew_E.Image = Global.RENNEREX.My.Resources.Resources.add__3_
        Me.btnnew_E.ImageOffset = New System.Drawing.Point(0, 0)
        Me.btnnew_E.ImageRotate = 0!
        Me.btnnew_E.ImageSize = New System.Drawing.Size(30, 30)
        Me.btnnew_E.Location = New System.Drawing.Point(461, 24)
        Me.btnnew_E.Margin = New System.Windows.Forms.Padding(2)
        Me.btnnew_E.Name = "btnnew_E"
        Me.btnnew_E.PressedState.ImageSize = New System.Drawing.Size(35, 35)
        Me.btnnew_E.Size = New System.Drawing.Size(50, 44)
        Me.btnnew_E.TabIndex = 0
        '
        'Label27
        '
        Me.Label27.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label27, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label27.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(330, 619)
        Me.Label27.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(121, 21)
        Me.Label27.TabIndex = 30
        Me.Label27.Text = "Téléphone 2 :"
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.btnWebcam)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.photo)
        Me.Guna2Transition1.SetDecoration(Me.Panel3, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Panel3.Location = New System.Drawing.Point(291, 75)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(217, 204)
        Me.Panel3.TabIndex = 85
        '
        'btnWebcam
        '
        Me.btnWebcam.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnWebcam.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2Transition1.SetDecoration(Me.btnWebcam, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.btnWebcam.HoverState.ImageSize = New System.Drawing.Size(35, 35)
        Me.btnWebcam.Image = Global.RENNEREX.My.Resources.Resources.add_photo1
        Me.btnWebcam.ImageOffset = New System.Drawing.Point(0, 0)
        Me.btnWebcam.ImageRotate = 0!
        Me.btnWebcam.ImageSize = New System.Drawing.Size(30, 30)
        Me.btnWebcam.Location = New System.Drawing.Point(169, 156)
        Me.btnWebcam.Margin = New System.Windows.Forms.Padding(2)
        Me.btnWebcam.Name = "btnWebcam"
        Me.btnWebcam.PressedState.ImageSize = New System.Drawing.Size(35, 35)
        Me.btnWebcam.Size = New System.Drawing.Size(42, 46)
        Me.btnWebcam.TabIndex = 15
        Me.btnWebcam.UseTransparentBackground = True
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label1, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(76, -1)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 19)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "Photo "
        '
        'photo
        '
        Me.photo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.photo.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.photo, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.photo.Image = Global.RENNEREX.My.Resources.Resources.image__2_
        Me.photo.Location = New System.Drawing.Point(5, 22)
        Me.photo.Margin = New System.Windows.Forms.Padding(2)
        Me.photo.Name = "photo"
        Me.photo.Size = New System.Drawing.Size(180, 178)
        Me.photo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.photo.TabIndex = 82
        Me.photo.TabStop = False
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label6, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(158, 619)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(121, 21)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "Téléphone 1 :"
        '
        'date_naiss_El_Ins
        '
        Me.date_naiss_El_Ins.BackColor = System.Drawing.Color.Transparent
        Me.date_naiss_El_Ins.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.date_naiss_El_Ins.BorderRadius = 8
        Me.date_naiss_El_Ins.Checked = True
        Me.Guna2Transition1.SetDecoration(Me.date_naiss_El_Ins, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.date_naiss_El_Ins.Enabled = False
        Me.date_naiss_El_Ins.FillColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.date_naiss_El_Ins.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.date_naiss_El_Ins.ForeColor = System.Drawing.Color.White
        Me.date_naiss_El_Ins.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.date_naiss_El_Ins.Location = New System.Drawing.Point(30, 376)
        Me.date_naiss_El_Ins.Margin = New System.Windows.Forms.Padding(2)
        Me.date_naiss_El_Ins.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.date_naiss_El_Ins.MinDate = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.date_naiss_El_Ins.Name = "date_naiss_El_Ins"
        Me.date_naiss_El_Ins.Size = New System.Drawing.Size(176, 42)
        Me.date_naiss_El_Ins.TabIndex = 7
        Me.date_naiss_El_Ins.Value = New Date(2025, 6, 5, 2, 18, 2, 690)
        '
        'txtE_mail_E_iNs
        '
        Me.txtE_mail_E_iNs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtE_mail_E_iNs.BackColor = System.Drawing.Color.Transparent
        Me.txtE_mail_E_iNs.BorderColor = System.Drawing.Color.DarkGray
        Me.txtE_mail_E_iNs.BorderRadius = 8
        Me.txtE_mail_E_iNs.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtE_mail_E_iNs, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtE_mail_E_iNs.DefaultText = ""
        Me.txtE_mail_E_iNs.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtE_mail_E_iNs.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtE_mail_E_iNs.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtE_mail_E_iNs.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtE_mail_E_iNs.Enabled = False
        Me.txtE_mail_E_iNs.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtE_mail_E_iNs.FocusedState.ForeColor = System.Drawing.Color.Chocolate
        Me.txtE_mail_E_iNs.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtE_mail_E_iNs.ForeColor = System.Drawing.Color.Chocolate
        Me.txtE_mail_E_iNs.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtE_mail_E_iNs.Location = New System.Drawing.Point(27, 645)
        Me.txtE_mail_E_iNs.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        Me.txtE_mail_E_iNs.Name = "txtE_mail_E_iNs"
        Me.txtE_mail_E_iNs.PlaceholderForeColor = System.Drawing.Color.DarkGray
        Me.txtE_mail_E_iNs.PlaceholderText = "example@gmail.com"
        Me.txtE_mail_E_iNs.SelectedText = ""
        Me.txtE_mail_E_iNs.Size = New System.Drawing.Size(117, 41)
        Me.txtE_mail_E_iNs.TabIndex = 12
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label5, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(188, 281)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(168, 21)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "Lieu de naissance :"
        '
        'txttelephone2_E_Ins
        '
        Me.txttelephone2_E_Ins.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txttelephone2_E_Ins.BackColor = System.Drawing.Color.Transparent
        Me.txttelephone2_E_Ins.BorderColor = System.Drawing.Color.DarkGray
        Me.txttelephone2_E_Ins.BorderRadius = 8
        Me.txttelephone2_E_Ins.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txttelephone2_E_Ins, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txttelephone2_E_Ins.DefaultText = ""
        Me.txttelephone2_E_Ins.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txttelephone2_E_Ins.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txttelephone2_E_Ins.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txttelephone2_E_Ins.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txttelephone2_E_Ins.Enabled = False
        Me.txttelephone2_E_Ins.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txttelephone2_E_Ins.FocusedState.ForeColor = System.Drawing.Color.Chocolate
        Me.txttelephone2_E_Ins.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txttelephone2_E_Ins.ForeColor = System.Drawing.Color.Chocolate
        Me.txttelephone2_E_Ins.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txttelephone2_E_Ins.Location = New System.Drawing.Point(334, 645)
        Me.txttelephone2_E_Ins.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        Me.txttelephone2_E_Ins.Name = "txttelephone2_E_Ins"
        Me.txttelephone2_E_Ins.PlaceholderForeColor = System.Drawing.Color.DarkGray
        Me.txttelephone2_E_Ins.PlaceholderText = "Exemeple : 970000000"
        Me.txttelephone2_E_Ins.SelectedText = ""
        Me.txttelephone2_E_Ins.Size = New System.Drawing.Size(172, 41)
        Me.txttelephone2_E_Ins.TabIndex = 14
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label14, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label14.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(26, 537)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(76, 21)
        Me.Label14.TabIndex = 29
        Me.Label14.Text = "Adresse"
        '
        'txttelephone1_E_Ins
        '
        Me.txttelephone1_E_Ins.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txttelephone1_E_Ins.BackColor = System.Drawing.Color.Transparent
        Me.txttelephone1_E_Ins.BorderColor = System.Drawing.Color.DarkGray
        Me.txttelephone1_E_Ins.BorderRadius = 8
        Me.txttelephone1_E_Ins.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txttelephone1_E_Ins, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txttelephone1_E_Ins.DefaultText = ""
        Me.txttelephone1_E_Ins.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txttelephone1_E_Ins.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txttelephone1_E_Ins.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txttelephone1_E_Ins.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txttelephone1_E_Ins.Enabled = False
        Me.txttelephone1_E_Ins.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txttelephone1_E_Ins.FocusedState.ForeColor = System.Drawing.Color.Chocolate
        Me.txttelephone1_E_Ins.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txttelephone1_E_Ins.ForeColor = System.Drawing.Color.Chocolate
        Me.txttelephone1_E_Ins.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txttelephone1_E_Ins.Location = New System.Drawing.Point(158, 645)
        Me.txttelephone1_E_Ins.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        Me.txttelephone1_E_Ins.Name = "txttelephone1_E_Ins"
        Me.txttelephone1_E_Ins.PlaceholderForeColor = System.Drawing.Color.DarkGray
        Me.txttelephone1_E_Ins.PlaceholderText = "Exemeple : 970000000"
        Me.txttelephone1_E_Ins.SelectedText = ""
        Me.txttelephone1_E_Ins.Size = New System.Drawing.Size(166, 41)
        Me.txttelephone1_E_Ins.TabIndex = 13
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label16, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label16.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(28, 351)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(179, 21)
        Me.Label16.TabIndex = 28
        Me.Label16.Text = "Date de naissance :"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label17, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label17.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(26, 281)
        Me.Label17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(58, 21)
        Me.Label17.TabIndex = 28
        Me.Label17.Text = "Sexe :"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label19, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label19.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(26, 211)
        Me.Label19.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(82, 21)
        Me.Label19.TabIndex = 34
        Me.Label19.Text = "Prénom :"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label20, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label20.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(26, 140)
        Me.Label20.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(97, 21)
        Me.Label20.TabIndex = 27
        Me.Label20.Text = "Post-nom :"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label22, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label22.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(26, 71)
        Me.Label22.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(59, 21)
        Me.Label22.TabIndex = 26
        Me.Label22.Text = "Nom :"
        '
        'Label23
        '
        Me.Label23.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
    End Sub

End Class
