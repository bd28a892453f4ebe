Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart27()
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.check_Recensement.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.check_Recensement.ForeColor = System.Drawing.Color.Black
        Me.check_Recensement.Location = New System.Drawing.Point(24, 69)
        Me.check_Recensement.Margin = New System.Windows.Forms.Padding(2)
        Me.check_Recensement.Name = "check_Recensement"
        Me.check_Recensement.Size = New System.Drawing.Size(148, 32)
        Me.check_Recensement.TabIndex = 104
        Me.check_Recensement.Text = "Recensement"
        Me.check_Recensement.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.check_Recensement.UncheckedState.BorderRadius = 0
        Me.check_Recensement.UncheckedState.BorderThickness = 0
        Me.check_Recensement.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.BtnBloquer_user_beltarix.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnBloquer_user_beltarix.BackColor = System.Drawing.Color.Transparent
        Me.BtnBloquer_user_beltarix.BorderColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.BtnBloquer_user_beltarix.BorderRadius = 12
        Me.BtnBloquer_user_beltarix.BorderThickness = 2
        Me.Guna2Transition1.SetDecoration(Me.BtnBloquer_user_beltarix, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.BtnBloquer_user_beltarix.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnBloquer_user_beltarix.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.BtnBloquer_user_beltarix.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnBloquer_user_beltarix.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnBloquer_user_beltarix.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.BtnBloquer_user_beltarix.Enabled = False
        Me.BtnBloquer_user_beltarix.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.BtnBloquer_user_beltarix.FillColor2 = System.Drawing.Color.SteelBlue
        Me.BtnBloquer_user_beltarix.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.BtnBloquer_user_beltarix.ForeColor = System.Drawing.Color.White
        Me.BtnBloquer_user_beltarix.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.BtnBloquer_user_beltarix.Location = New System.Drawing.Point(425, 535)
        Me.BtnBloquer_user_beltarix.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnBloquer_user_beltarix.Name = "BtnBloquer_user_beltarix"
        Me.BtnBloquer_user_beltarix.PressedColor = System.Drawing.Color.Peru
        Me.BtnBloquer_user_beltarix.Size = New System.Drawing.Size(178, 41)
        Me.BtnBloquer_user_beltarix.TabIndex = 103
        Me.BtnBloquer_user_beltarix.Text = "Bloquer"
        Me.btnValider_Acces_beltarix.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnValider_Acces_beltarix.BackColor = System.Drawing.Color.Transparent
        Me.btnValider_Acces_beltarix.BorderColor = System.Drawing.Color.DimGray
        Me.btnValider_Acces_beltarix.BorderRadius = 12
        Me.Guna2Transition1.SetDecoration(Me.btnValider_Acces_beltarix, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.btnValider_Acces_beltarix.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnValider_Acces_beltarix.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnValider_Acces_beltarix.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnValider_Acces_beltarix.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnValider_Acces_beltarix.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnValider_Acces_beltarix.Enabled = False
        Me.btnValider_Acces_beltarix.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.btnValider_Acces_beltarix.FillColor2 = System.Drawing.Color.SteelBlue
        Me.btnValider_Acces_beltarix.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.btnValider_Acces_beltarix.ForeColor = System.Drawing.Color.White
        Me.btnValider_Acces_beltarix.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnValider_Acces_beltarix.Location = New System.Drawing.Point(861, 544)
        Me.btnValider_Acces_beltarix.Margin = New System.Windows.Forms.Padding(2)
        Me.btnValider_Acces_beltarix.Name = "btnValider_Acces_beltarix"
        Me.btnValider_Acces_beltarix.PressedColor = System.Drawing.Color.Peru
        Me.btnValider_Acces_beltarix.Size = New System.Drawing.Size(178, 41)
        Me.btnValider_Acces_beltarix.TabIndex = 102
        Me.btnValider_Acces_beltarix.Text = "Valider"
        Me.Guna2TextBox28.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2TextBox28.BorderColor = System.Drawing.Color.SlateGray
        Me.Guna2TextBox28.BorderRadius = 6
        Me.Guna2TextBox28.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Guna2TextBox28.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.Guna2TextBox28, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2TextBox28.DefaultText = ""
        Me.Guna2TextBox28.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.Guna2TextBox28.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.Guna2TextBox28.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.Guna2TextBox28.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.Guna2TextBox28.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Guna2TextBox28.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Guna2TextBox28.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Guna2TextBox28.IconLeftOffset = New System.Drawing.Point(10, 0)
        Me.Guna2TextBox28.IconLeftSize = New System.Drawing.Size(15, 15)
        Me.Guna2TextBox28.Location = New System.Drawing.Point(748, 15)
        Me.Guna2TextBox28.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.Guna2TextBox28.Name = "Guna2TextBox28"
        Me.Guna2TextBox28.PlaceholderForeColor = System.Drawing.Color.DimGray
        Me.Guna2TextBox28.PlaceholderText = "Rechercher"
        Me.Guna2TextBox28.SelectedText = ""
        Me.Guna2TextBox28.Size = New System.Drawing.Size(306, 39)
        Me.Guna2TextBox28.TabIndex = 108
        Me.Guna2ImageButton12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2ImageButton12.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2Transition1.SetDecoration(Me.Guna2ImageButton12, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2ImageButton12.HoverState.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton12.Image = My.Resources.Resources.sync
        Me.Guna2ImageButton12.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton12.ImageRotate = 0!
        Me.Guna2ImageButton12.ImageSize = New System.Drawing.Size(25, 25)
        Me.Guna2ImageButton12.Location = New System.Drawing.Point(1061, WM_SETREDRAW)
        Me.Guna2ImageButton12.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ImageButton12.Name = "Guna2ImageButton12"
        Me.Guna2ImageButton12.PressedState.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton12.Size = New System.Drawing.Size(62, 44)
        Me.Guna2ImageButton12.TabIndex = 107
        Me.ListView2.Alignment = System.Windows.Forms.ListViewAlignment.SnapToGrid
        Me.ListView2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView2.BackColor = System.Drawing.Color.White
        Me.ListView2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView2.CheckBoxes = True
        Me.Guna2Transition1.SetDecoration(Me.ListView2, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.ListView2.Font = New System.Drawing.Font("Century Gothic", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView2.ForeColor = System.Drawing.Color.Black
        Me.ListView2.FullRowSelect = True
        Me.ListView2.HideSelection = False
        Me.ListView2.LargeImageList = Me.ImageList5
        Me.ListView2.Location = New System.Drawing.Point(18, 62)
        Me.ListView2.Margin = New System.Windows.Forms.Padding(2)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ListView2.ShowItemToolTips = True
        Me.ListView2.Size = New System.Drawing.Size(677, 465)
        Me.ListView2.SmallImageList = Me.ImageList5
        Me.ListView2.TabIndex = 101
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ImageList5.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList5.ImageSize = New System.Drawing.Size(80, 70)
        Me.ImageList5.TransparentColor = System.Drawing.Color.Transparent
        Me.Label152.AutoSize = True
        Me.Label152.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label152, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label152.Font = New System.Drawing.Font("Century Gothic", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label152.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label152.Location = New System.Drawing.Point(9, 26)
        Me.Label152.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(211, 28)
        Me.Label152.TabIndex = 98
        Me.Label152.Text = "Liste d'utilisateurs"
        Me.txtNom_user_p_beltarix.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtNom_user_p_beltarix.BorderColor = System.Drawing.Color.SlateGray
        Me.txtNom_user_p_beltarix.BorderRadius = 6
        Me.txtNom_user_p_beltarix.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtNom_user_p_beltarix.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtNom_user_p_beltarix, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtNom_user_p_beltarix.DefaultText = ""
        Me.txtNom_user_p_beltarix.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtNom_user_p_beltarix.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtNom_user_p_beltarix.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNom_user_p_beltarix.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNom_user_p_beltarix.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNom_user_p_beltarix.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtNom_user_p_beltarix.ForeColor = System.Drawing.Color.Black
        Me.txtNom_user_p_beltarix.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNom_user_p_beltarix.Location = New System.Drawing.Point(24, 535)
        Me.txtNom_user_p_beltarix.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtNom_user_p_beltarix.Name = "txtNom_user_p_beltarix"
        Me.txtNom_user_p_beltarix.PlaceholderText = ""
        Me.txtNom_user_p_beltarix.ReadOnly = True
        Me.txtNom_user_p_beltarix.SelectedText = ""
        Me.txtNom_user_p_beltarix.Size = New System.Drawing.Size(392, 39)
        Me.txtNom_user_p_beltarix.TabIndex = 93
        Me.T_historique_beltarix.BackColor = System.Drawing.Color.White
        Me.T_historique_beltarix.Controls.Add(Me.Guna2VScrollBar15)
        Me.T_historique_beltarix.Controls.Add(Me.RB_Journaliers_User_Beltarix_treace)
        Me.T_historique_beltarix.Controls.Add(Me.RB_Mensuel_U_beltarix_Trace)
        Me.T_historique_beltarix.Controls.Add(Me.Date_trace_beltarix)
        Me.T_historique_beltarix.Controls.Add(Me.Guna2TextBox4)
        Me.T_historique_beltarix.Controls.Add(Me.Guna2Separator13)
        Me.T_historique_beltarix.Controls.Add(Me.dtgv_users_beltarix)
        Me.T_historique_beltarix.Controls.Add(Me.Guna2ImageButton4)
        Me.T_historique_beltarix.Controls.Add(Me.Guna2ImageButton15)
        Me.Guna2Transition1.SetDecoration(Me.T_historique_beltarix, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.T_historique_beltarix.ImageIndex = 2
        Me.T_historique_beltarix.Location = New System.Drawing.Point(4, 44)
        Me.T_historique_beltarix.Margin = New System.Windows.Forms.Padding(2)
        Me.T_historique_beltarix.Name = "T_historique_beltarix"
        Me.T_historique_beltarix.Size = New System.Drawing.Size(1143, 595)
        Me.T_historique_beltarix.TabIndex = 2
        Me.T_historique_beltarix.Text = "Users Story"
        Me.Guna2VScrollBar15.AutoRoundedCorners = True
        Me.Guna2VScrollBar15.BindingContainer = Me.dtgv_users_beltarix
        Me.Guna2VScrollBar15.BorderRadius = 9
        Me.Guna2Transition1.SetDecoration(Me.Guna2VScrollBar15, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2VScrollBar15.FillColor = System.Drawing.Color.White
        Me.Guna2VScrollBar15.InUpdate = False
        Me.Guna2VScrollBar15.LargeChange = 10
        Me.Guna2VScrollBar15.Location = New System.Drawing.Point(1118, 92)
        Me.Guna2VScrollBar15.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2VScrollBar15.Minimum = 1
        Me.Guna2VScrollBar15.Name = "Guna2VScrollBar15"
        Me.Guna2VScrollBar15.ScrollbarSize = 21
        Me.Guna2VScrollBar15.Size = New System.Drawing.Size(21, 496)
        Me.Guna2VScrollBar15.TabIndex = 114
        Me.Guna2VScrollBar15.ThumbStyle = Guna.UI2.WinForms.Enums.ThumbStyle.Inset
        Me.Guna2VScrollBar15.Value = 1
        Me.dtgv_users_beltarix.AllowUserToAddRows = False
        Me.dtgv_users_beltarix.AllowUserToDeleteRows = False
        DataGridViewCellStyle57.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle57.ForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle57.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle57.SelectionForeColor = System.Drawing.Color.LightGray
        Me.dtgv_users_beltarix.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle57
        Me.dtgv_users_beltarix.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle58.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle58.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        DataGridViewCellStyle58.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle58.ForeColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle58.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        DataGridViewCellStyle58.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        DataGridViewCellStyle58.SelectionForeColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle58.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgv_users_beltarix.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle58
        Me.dtgv_users_beltarix.ColumnHeadersHeight = 50
        Me.dtgv_users_beltarix.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn80, Me.DataGridViewTextBoxColumn81, Me.DataGridViewTextBoxColumn82, Me.DataGridViewTextBoxColumn83})
        Me.Guna2Transition1.SetDecoration(Me.dtgv_users_beltarix, Guna.UI2.AnimatorNS.DecorationType.None)
        DataGridViewCellStyle59.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle59.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle59.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle59.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle59.SelectionBackColor = System.Drawing.Color.Gray
        DataGridViewCellStyle59.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle59.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dtgv_users_beltarix.DefaultCellStyle = DataGridViewCellStyle59
        Me.dtgv_users_beltarix.GridColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.dtgv_users_beltarix.Location = New System.Drawing.Point(2, 92)
        Me.dtgv_users_beltarix.Margin = New System.Windows.Forms.Padding(2)
        Me.dtgv_users_beltarix.Name = "dtgv_users_beltarix"
        Me.dtgv_users_beltarix.ReadOnly = True
        Me.dtgv_users_beltarix.RowHeadersVisible = False
        Me.dtgv_users_beltarix.RowHeadersWidth = 21
        DataGridViewCellStyle60.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle60.ForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle60.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle60.SelectionForeColor = System.Drawing.Color.LightGray
        Me.dtgv_users_beltarix.RowsDefaultCellStyle = DataGridViewCellStyle60
        Me.dtgv_users_beltarix.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.dtgv_users_beltarix.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_users_beltarix.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI Symbol", 9.0!)
        Me.dtgv_users_beltarix.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.dtgv_users_beltarix.RowTemplate.DefaultCellStyle.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.dtgv_users_beltarix.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Gainsboro
        Me.dtgv_users_beltarix.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.dtgv_users_beltarix.RowTemplate.Height = 40
        Me.dtgv_users_beltarix.Size = New System.Drawing.Size(1137, 496)
        Me.dtgv_users_beltarix.TabIndex = 97
        Me.dtgv_users_beltarix.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_users_beltarix.ThemeStyle.AlternatingRowsStyle.Font = Nothing
        Me.dtgv_users_beltarix.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.Empty
        Me.dtgv_users_beltarix.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.Empty
        Me.dtgv_users_beltarix.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.Empty
        Me.dtgv_users_beltarix.ThemeStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_users_beltarix.ThemeStyle.GridColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.dtgv_users_beltarix.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtgv_users_beltarix.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dtgv_users_beltarix.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtgv_users_beltarix.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.White
        Me.dtgv_users_beltarix.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dtgv_users_beltarix.ThemeStyle.HeaderStyle.Height = 50
        Me.dtgv_users_beltarix.ThemeStyle.ReadOnly = True
        Me.dtgv_users_beltarix.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_users_beltarix.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dtgv_users_beltarix.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtgv_users_beltarix.ThemeStyle.RowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.dtgv_users_beltarix.ThemeStyle.RowsStyle.Height = 40
        Me.dtgv_users_beltarix.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtgv_users_beltarix.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.DataGridViewTextBoxColumn80.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn80.HeaderText = "Date"
        Me.DataGridViewTextBoxColumn80.Name = "DataGridViewTextBoxColumn80"
        Me.DataGridViewTextBoxColumn80.ReadOnly = True
        Me.DataGridViewTextBoxColumn81.HeaderText = "Heure"
        Me.DataGridViewTextBoxColumn81.Name = "DataGridViewTextBoxColumn81"
        Me.DataGridViewTextBoxColumn81.ReadOnly = True
        Me.DataGridViewTextBoxColumn82.FillWeight = 180.0!
        Me.DataGridViewTextBoxColumn82.HeaderText = "Utilisateur"
        Me.DataGridViewTextBoxColumn82.Name = "DataGridViewTextBoxColumn82"
        Me.DataGridViewTextBoxColumn82.ReadOnly = True
        Me.DataGridViewTextBoxColumn83.FillWeight = 300.0!
        Me.DataGridViewTextBoxColumn83.HeaderText = "Action"
        Me.DataGridViewTextBoxColumn83.Name = "DataGridViewTextBoxColumn83"
        Me.DataGridViewTextBoxColumn83.ReadOnly = True
        Me.RB_Journaliers_User_Beltarix_treace.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RB_Journaliers_User_Beltarix_treace.AutoSize = True
        Me.Guna2Transition1.SetDecoration(Me.RB_Journaliers_User_Beltarix_treace, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.RB_Journaliers_User_Beltarix_treace.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Journaliers_User_Beltarix_treace.Location = New System.Drawing.Point(586, 28)
        Me.RB_Journaliers_User_Beltarix_treace.Margin = New System.Windows.Forms.Padding(4)
        Me.RB_Journaliers_User_Beltarix_treace.Name = "RB_Journaliers_User_Beltarix_treace"
        Me.RB_Journaliers_User_Beltarix_treace.Size = New System.Drawing.Size(114, 28)
        Me.RB_Journaliers_User_Beltarix_treace.TabIndex = 122
        Me.RB_Journaliers_User_Beltarix_treace.TabStop = True
        Me.RB_Journaliers_User_Beltarix_treace.Text = "Journalier"
        Me.RB_Journaliers_User_Beltarix_treace.UseVisualStyleBackColor = True
        Me.RB_Mensuel_U_beltarix_Trace.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RB_Mensuel_U_beltarix_Trace.AutoSize = True
        Me.Guna2Transition1.SetDecoration(Me.RB_Mensuel_U_beltarix_Trace, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.RB_Mensuel_U_beltarix_Trace.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Mensuel_U_beltarix_Trace.Location = New System.Drawing.Point(762, 28)
        Me.RB_Mensuel_U_beltarix_Trace.Margin = New System.Windows.Forms.Padding(4)
        Me.RB_Mensuel_U_beltarix_Trace.Name = "RB_Mensuel_U_beltarix_Trace"
        Me.RB_Mensuel_U_beltarix_Trace.Size = New System.Drawing.Size(104, 28)
        Me.RB_Mensuel_U_beltarix_Trace.TabIndex = 123
        Me.RB_Mensuel_U_beltarix_Trace.TabStop = True
        Me.RB_Mensuel_U_beltarix_Trace.Text = "Mensuel"
        Me.RB_Mensuel_U_beltarix_Trace.UseVisualStyleBackColor = True
        Me.Date_trace_beltarix.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Date_trace_beltarix.BorderRadius = 7
        Me.Date_trace_beltarix.Checked = True
        Me.Guna2Transition1.SetDecoration(Me.Date_trace_beltarix, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Date_trace_beltarix.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Date_trace_beltarix.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Date_trace_beltarix.Location = New System.Drawing.Point(907, 25)
        Me.Date_trace_beltarix.Margin = New System.Windows.Forms.Padding(2)
        Me.Date_trace_beltarix.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.Date_trace_beltarix.MinDate = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.Date_trace_beltarix.Name = "Date_trace_beltarix"
        Me.Date_trace_beltarix.Size = New System.Drawing.Size(152, 36)
        Me.Date_trace_beltarix.TabIndex = 120
        Me.Date_trace_beltarix.Value = New Date(2025, 6, 19, 5, 34, 42, 380)
        Me.Guna2TextBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2TextBox4.BorderColor = System.Drawing.Color.SlateGray
        Me.Guna2TextBox4.BorderRadius = 6
        Me.Guna2TextBox4.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Guna2TextBox4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.Guna2TextBox4, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2TextBox4.DefaultText = ""
        Me.Guna2TextBox4.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.Guna2TextBox4.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.Guna2TextBox4.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.Guna2TextBox4.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.Guna2TextBox4.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Guna2TextBox4.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Guna2TextBox4.ForeColor = System.Drawing.Color.Black
        Me.Guna2TextBox4.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Guna2TextBox4.IconLeftOffset = New System.Drawing.Point(10, 0)
        Me.Guna2TextBox4.IconLeftSize = New System.Drawing.Size(15, 15)
        Me.Guna2TextBox4.Location = New System.Drawing.Point(2, 25)
        Me.Guna2TextBox4.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.Guna2TextBox4.Name = "Guna2TextBox4"
        Me.Guna2TextBox4.PlaceholderForeColor = System.Drawing.Color.DimGray
        Me.Guna2TextBox4.PlaceholderText = "Rechercher"
        Me.Guna2TextBox4.SelectedText = ""
        Me.Guna2TextBox4.Size = New System.Drawing.Size(400, 39)
        Me.Guna2TextBox4.TabIndex = 118
        Me.Guna2Separator13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Separator13.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Guna2Separator13, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2Separator13.FillColor = System.Drawing.Color.SlateGray
        Me.Guna2Separator13.FillStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Guna2Separator13.Location = New System.Drawing.Point(-6, 72)
        Me.Guna2Separator13.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2Separator13.Name = "Guna2Separator13"
        Me.Guna2Separator13.Size = New System.Drawing.Size(1156, 10)
        Me.Guna2Separator13.TabIndex = 109
        Me.Guna2ImageButton4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2ImageButton4.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2Transition1.SetDecoration(Me.Guna2ImageButton4, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2ImageButton4.HoverState.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton4.Image = My.Resources.Resources.Rech
        Me.Guna2ImageButton4.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton4.ImageRotate = 0!
        Me.Guna2ImageButton4.ImageSize = New System.Drawing.Size(25, 25)
        Me.Guna2ImageButton4.Location = New System.Drawing.Point(1065, 16)
        Me.Guna2ImageButton4.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ImageButton4.Name = "Guna2ImageButton4"
        Me.Guna2ImageButton4.PressedState.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton4.Size = New System.Drawing.Size(62, 45)
        Me.Guna2ImageButton4.TabIndex = 121
        Me.Guna2ImageButton15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2ImageButton15.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2Transition1.SetDecoration(Me.Guna2ImageButton15, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2ImageButton15.HoverState.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton15.Image = My.Resources.Resources.sync
        Me.Guna2ImageButton15.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton15.ImageRotate = 0!
        Me.Guna2ImageButton15.ImageSize = New System.Drawing.Size(25, 25)
        Me.Guna2ImageButton15.Location = New System.Drawing.Point(420, 19)
        Me.Guna2ImageButton15.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ImageButton15.Name = "Guna2ImageButton15"
        Me.Guna2ImageButton15.PressedState.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton15.Size = New System.Drawing.Size(62, 45)
        Me.Guna2ImageButton15.TabIndex = 119
        Me.T_Programmes_beltarix.BackColor = System.Drawing.Color.White
        Me.T_Programmes_beltarix.Controls.Add(Me.Guna2TabControl10)
        Me.Guna2Transition1.SetDecoration(Me.T_Programmes_beltarix, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.T_Programmes_beltarix.ImageIndex = 1
        Me.T_Programmes_beltarix.Location = New System.Drawing.Point(4, 44)
        Me.T_Programmes_beltarix.Margin = New System.Windows.Forms.Padding(2)
        Me.T_Programmes_beltarix.Name = "T_Programmes_beltarix"
        Me.T_Programmes_beltarix.Size = New System.Drawing.Size(1143, 595)
        Me.T_Programmes_beltarix.TabIndex = 3
        Me.T_Programmes_beltarix.Text = "Programmes"
        Me.Guna2TabControl10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2TabControl10.Controls.Add(Me.TabPage30)
        Me.Guna2TabControl10.Controls.Add(Me.TabPage31)
        Me.Guna2Transition1.SetDecoration(Me.Guna2TabControl10, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2TabControl10.ItemSize = New System.Drawing.Size(180, 40)
        Me.Guna2TabControl10.Location = New System.Drawing.Point(64, 42)
        Me.Guna2TabControl10.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2TabControl10.Name = "Guna2TabControl10"
        Me.Guna2TabControl10.SelectedIndex = 0
        Me.Guna2TabControl10.Size = New System.Drawing.Size(1024, 539)
        Me.Guna2TabControl10.TabButtonHoverState.BorderColor = System.Drawing.Color.Empty
        Me.Guna2TabControl10.TabButtonHoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.Guna2TabControl10.TabButtonHoverState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.Guna2TabControl10.TabButtonHoverState.ForeColor = System.Drawing.Color.White
        Me.Guna2TabControl10.TabButtonHoverState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.Guna2TabControl10.TabButtonIdleState.BorderColor = System.Drawing.Color.Empty
        Me.Guna2TabControl10.TabButtonIdleState.FillColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Guna2TabControl10.TabButtonIdleState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.Guna2TabControl10.TabButtonIdleState.ForeColor = System.Drawing.Color.White
        Me.Guna2TabControl10.TabButtonIdleState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Guna2TabControl10.TabButtonSelectedState.BorderColor = System.Drawing.Color.Empty
        Me.Guna2TabControl10.TabButtonSelectedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.Guna2TabControl10.TabButtonSelectedState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.Guna2TabControl10.TabButtonSelectedState.ForeColor = System.Drawing.Color.White
        Me.Guna2TabControl10.TabButtonSelectedState.InnerColor = System.Drawing.Color.SteelBlue
        Me.Guna2TabControl10.TabButtonSize = New System.Drawing.Size(180, 40)
        Me.Guna2TabControl10.TabIndex = 2
        Me.Guna2TabControl10.TabMenuBackColor = System.Drawing.Color.White
        Me.Guna2TabControl10.TabMenuOrientation = Guna.UI2.WinForms.TabMenuOrientation.VerticalLeft
        Me.TabPage30.BackColor = System.Drawing.Color.White
        Me.TabPage30.Controls.Add(Me.Guna2GroupBox16)
        Me.TabPage30.Controls.Add(Me.Guna2GroupBox17)
        Me.Guna2Transition1.SetDecoration(Me.TabPage30, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.TabPage30.ImageIndex = 7
        Me.TabPage30.Location = New System.Drawing.Point(4, 44)
        Me.TabPage30.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage30.Name = "TabPage30"
        Me.TabPage30.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage30.Size = New System.Drawing.Size(1016, 491)
        Me.TabPage30.TabIndex = 0
        Me.TabPage30.Text = "Section et Options "
        Me.Guna2GroupBox16.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Guna2GroupBox16.BorderColor = System.Drawing.Color.SteelBlue
        Me.Guna2GroupBox16.BorderRadius = 12
        Me.Guna2GroupBox16.Controls.Add(Me.Guna2GradientButton52)
        Me.Guna2GroupBox16.Controls.Add(Me.ListBox_Option_prog)
        Me.Guna2GroupBox16.Controls.Add(Me.CoSection_progr)
        Me.Guna2GroupBox16.Controls.Add(Me.Guna2GradientButton53)
        Me.Guna2GroupBox16.Controls.Add(Me.Guna2ImageButton22)
        Me.Guna2GroupBox16.Controls.Add(Me.txtDenom_Option_Program)
        Me.Guna2GroupBox16.Controls.Add(Me.BtnValider_option_prog)
        Me.Guna2GroupBox16.Controls.Add(Me.Label164)
        Me.Guna2GroupBox16.Controls.Add(Me.txtidoption_)
        Me.Guna2GroupBox16.Controls.Add(Me.Label166)
        Me.Guna2GroupBox16.Controls.Add(Me.Label168)
        Me.Guna2GroupBox16.CustomBorderColor = System.Drawing.Color.SteelBlue
        Me.Guna2GroupBox16.CustomBorderThickness = New System.Windows.Forms.Padding(0)
        Me.Guna2Transition1.SetDecoration(Me.Guna2GroupBox16, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2GroupBox16.FillColor = System.Drawing.Color.Transparent
        Me.Guna2GroupBox16.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Guna2GroupBox16.ForeColor = System.Drawing.Color.Black
        Me.Guna2GroupBox16.Location = New System.Drawing.Point(531, 17)
        Me.Guna2GroupBox16.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GroupBox16.Name = "Guna2GroupBox16"
        Me.Guna2GroupBox16.Size = New System.Drawing.Size(422, 448)
        Me.Guna2GroupBox16.TabIndex = 253
        Me.Guna2GroupBox16.Text = "Définir les Options"
        Me.Guna2GradientButton52.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Guna2GradientButton52.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton52.BorderRadius = 12
        Me.Guna2GradientButton52.BorderThickness = 2
        Me.Guna2Transition1.SetDecoration(Me.Guna2GradientButton52, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2GradientButton52.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton52.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton52.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton52.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton52.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton52.FillColor = System.Drawing.Color.White
        Me.Guna2GradientButton52.FillColor2 = System.Drawing.Color.White
        Me.Guna2GradientButton52.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton52.ForeColor = System.Drawing.Color.Black
        Me.Guna2GradientButton52.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.Guna2GradientButton52.Location = New System.Drawing.Point(45, 480)
        Me.Guna2GradientButton52.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton52.Name = "Guna2GradientButton52"
        Me.Guna2GradientButton52.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton52.Size = New System.Drawing.Size(328, 46)
        Me.Guna2GradientButton52.TabIndex = 254
        Me.Guna2GradientButton52.Text = "Quitter"
        Me.ListBox_Option_prog.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Transition1.SetDecoration(Me.ListBox_Option_prog, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.ListBox_Option_prog.FormattingEnabled = True
        Me.ListBox_Option_prog.ItemHeight = 28
        Me.ListBox_Option_prog.Location = New System.Drawing.Point(18, 290)
        Me.ListBox_Option_prog.Margin = New System.Windows.Forms.Padding(4)
        Me.ListBox_Option_prog.Name = "ListBox_Option_prog"
        Me.ListBox_Option_prog.Size = New System.Drawing.Size(386, 144)
        Me.ListBox_Option_prog.TabIndex = 257
        Me.CoSection_progr.BackColor = System.Drawing.Color.Transparent
        Me.CoSection_progr.BorderColor = System.Drawing.Color.DarkGray
        Me.CoSection_progr.BorderRadius = 8
        Me.Guna2Transition1.SetDecoration(Me.CoSection_progr, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.CoSection_progr.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CoSection_progr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CoSection_progr.Enabled = False
        Me.CoSection_progr.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CoSection_progr.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CoSection_progr.FocusedState.FillColor = System.Drawing.Color.Transparent
        Me.CoSection_progr.FocusedState.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoSection_progr.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.CoSection_progr.ForeColor = System.Drawing.Color.Chocolate
        Me.CoSection_progr.ItemHeight = 30
        Me.CoSection_progr.ItemsAppearance.BackColor = System.Drawing.Color.White
        Me.CoSection_progr.ItemsAppearance.ForeColor = System.Drawing.Color.Black
        Me.CoSection_progr.Location = New System.Drawing.Point(16, 104)
        Me.CoSection_progr.Margin = New System.Windows.Forms.Padding(2)
        Me.CoSection_progr.Name = "CoSection_progr"
        Me.CoSection_progr.Size = New System.Drawing.Size(380, 36)
        Me.CoSection_progr.TabIndex = 1
        Me.Guna2GradientButton53.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton53.BorderColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Guna2GradientButton53.BorderRadius = 12
        Me.Guna2GradientButton53.BorderThickness = 2
        Me.Guna2Transition1.SetDecoration(Me.Guna2GradientButton53, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2GradientButton53.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton53.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton53.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton53.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton53.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton53.FillColor = System.Drawing.Color.White
        Me.Guna2GradientButton53.FillColor2 = System.Drawing.Color.White
        Me.Guna2GradientButton53.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton53.ForeColor = System.Drawing.Color.Black
        Me.Guna2GradientButton53.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.Guna2GradientButton53.Location = New System.Drawing.Point(231, 238)
        Me.Guna2GradientButton53.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton53.Name = "Guna2GradientButton53"
        Me.Guna2GradientButton53.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton53.Size = New System.Drawing.Size(178, 41)
        Me.Guna2GradientButton53.TabIndex = 4
        Me.Guna2GradientButton53.Text = "Annuler"
        Me.Guna2ImageButton22.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2Transition1.SetDecoration(Me.Guna2ImageButton22, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2ImageButton22.HoverState.ImageSize = New System.Drawing.Size(35, 35)
        Me.Guna2ImageButton22.Image = My.Resources.Resources.add__3_
        Me.Guna2ImageButton22.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton22.ImageRotate = 0!
        Me.Guna2ImageButton22.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton22.Location = New System.Drawing.Point(365, 8)
        Me.Guna2ImageButton22.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ImageButton22.Name = "Guna2ImageButton22"
        Me.Guna2ImageButton22.PressedState.ImageSize = New System.Drawing.Size(35, 35)
        Me.Guna2ImageButton22.Size = New System.Drawing.Size(50, 44)
        Me.Guna2ImageButton22.TabIndex = 134
        Me.txtDenom_Option_Program.AcceptsTab = True
        Me.txtDenom_Option_Program.BorderColor = System.Drawing.Color.SlateGray
        Me.txtDenom_Option_Program.BorderRadius = 6
        Me.txtDenom_Option_Program.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtDenom_Option_Program.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtDenom_Option_Program, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtDenom_Option_Program.DefaultText = ""
        Me.txtDenom_Option_Program.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtDenom_Option_Program.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtDenom_Option_Program.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtDenom_Option_Program.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtDenom_Option_Program.Enabled = False
        Me.txtDenom_Option_Program.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtDenom_Option_Program.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtDenom_Option_Program.ForeColor = System.Drawing.Color.Black
        Me.txtDenom_Option_Program.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtDenom_Option_Program.Location = New System.Drawing.Point(18, 184)
        Me.txtDenom_Option_Program.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtDenom_Option_Program.Name = "txtDenom_Option_Program"
        Me.txtDenom_Option_Program.PlaceholderText = ""
        Me.txtDenom_Option_Program.SelectedText = ""
        Me.txtDenom_Option_Program.Size = New System.Drawing.Size(391, 39)
        Me.txtDenom_Option_Program.TabIndex = 2
        Me.BtnValider_option_prog.BackColor = System.Drawing.Color.Transparent
        Me.BtnValider_option_prog.BorderColor = System.Drawing.Color.DimGray
        Me.BtnValider_option_prog.BorderRadius = 12
        Me.Guna2Transition1.SetDecoration(Me.BtnValider_option_prog, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.BtnValider_option_prog.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnValider_option_prog.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.BtnValider_option_prog.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnValider_option_prog.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnValider_option_prog.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.BtnValider_option_prog.Enabled = False
        Me.BtnValider_option_prog.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.BtnValider_option_prog.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.BtnValider_option_prog.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.BtnValider_option_prog.ForeColor = System.Drawing.Color.White
        Me.BtnValider_option_prog.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.BtnValider_option_prog.Location = New System.Drawing.Point(18, 238)
        Me.BtnValider_option_prog.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnValider_option_prog.Name = "BtnValider_option_prog"
        Me.BtnValider_option_prog.PressedColor = System.Drawing.Color.Peru
        Me.BtnValider_option_prog.Size = New System.Drawing.Size(178, 41)
        Me.BtnValider_option_prog.TabIndex = 3
        Me.BtnValider_option_prog.Text = "Valider"
        Me.Label164.AutoSize = True
        Me.Label164.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label164, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label164.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label164.ForeColor = System.Drawing.Color.Black
        Me.Label164.Location = New System.Drawing.Point(18, 156)
        Me.Label164.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(205, 20)
        Me.Label164.TabIndex = 129
        Me.Label164.Text = "Dénommination de l'option"
        Me.txtidoption_.AutoSize = True
        Me.txtidoption_.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.txtidoption_, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtidoption_.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtidoption_.ForeColor = System.Drawing.Color.Black
        Me.txtidoption_.Location = New System.Drawing.Point(12, 49)
        Me.txtidoption_.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.txtidoption_.Name = "txtidoption_"
        Me.txtidoption_.Size = New System.Drawing.Size(33, 20)
        Me.txtidoption_.TabIndex = 128
        Me.txtidoption_.Text = "Réf"
        Me.txtidoption_.Visible = False
        Me.Label166.AutoSize = True
        Me.Label166.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label166, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label166.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label166.ForeColor = System.Drawing.Color.Red
        Me.Label166.Location = New System.Drawing.Point(80, 49)
        Me.Label166.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(0, 20)
        Me.Label166.TabIndex = 130
        Me.Label168.AutoSize = True
        Me.Label168.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label168, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label168.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label168.ForeColor = System.Drawing.Color.Black
        Me.Label168.Location = New System.Drawing.Point(12, 76)
    End Sub

End Class
