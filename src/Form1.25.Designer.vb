Partial Class Form1
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart25()
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle62 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle63 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle64 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle65 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle66 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle67 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle68 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        photo_user_conf.Image = My.Resources.Resources.image__2_
        photo_user_conf.ImageRotate = 0!
        photo_user_conf.Location = New System.Drawing.Point(1022, 204)
        photo_user_conf.Margin = New System.Windows.Forms.Padding(2)
        photo_user_conf.Name = "photo_user_conf"
        photo_user_conf.Size = New System.Drawing.Size(169, 159)
        photo_user_conf.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        photo_user_conf.TabIndex = 128
        photo_user_conf.TabStop = False
        Guna2TextBox19.BorderColor = System.Drawing.Color.SlateGray
        Guna2TextBox19.BorderRadius = 6
        Guna2TextBox19.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Guna2TextBox19.Cursor = System.Windows.Forms.Cursors.IBeam
        Guna2Transition1.SetDecoration(Guna2TextBox19, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2TextBox19.DefaultText = ""
        Guna2TextBox19.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Guna2TextBox19.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Guna2TextBox19.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Guna2TextBox19.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Guna2TextBox19.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Guna2TextBox19.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Guna2TextBox19.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Guna2TextBox19.IconLeft = My.Resources.Resources.Rech
        Guna2TextBox19.IconLeftOffset = New System.Drawing.Point(10, 0)
        Guna2TextBox19.IconLeftSize = New System.Drawing.Size(15, 15)
        Guna2TextBox19.Location = New System.Drawing.Point(16, WM_SETREDRAW)
        Guna2TextBox19.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Guna2TextBox19.Name = "Guna2TextBox19"
        Guna2TextBox19.PlaceholderForeColor = System.Drawing.Color.DimGray
        Guna2TextBox19.PlaceholderText = "Rechercher"
        Guna2TextBox19.SelectedText = ""
        Guna2TextBox19.Size = New System.Drawing.Size(434, 39)
        Guna2TextBox19.TabIndex = 116
        '
        'T_Reab
        '
        Me.T_Reab.BackColor = System.Drawing.Color.White
        Me.T_Reab.Controls.Add(Me.Guna2VScrollBar14)
        Me.T_Reab.Controls.Add(Me.Guna2Separator12)
        Me.T_Reab.Controls.Add(Me.Guna2GradientButton40)
        Me.T_Reab.Controls.Add(Me.Guna2GradientButton41)
        Me.T_Reab.Controls.Add(Me.Label138)
        Me.T_Reab.Controls.Add(Me.Label139)
        Me.T_Reab.Controls.Add(Me.Label140)
        Me.T_Reab.Controls.Add(Me.txtabonnement_GH)
        Me.T_Reab.Controls.Add(Me.txttAjout_Ab)
        Me.T_Reab.Controls.Add(Me.txtNbre_jour_GH)
        Me.T_Reab.Controls.Add(Me.txtNbUtilisateur_GH)
        Me.T_Reab.Controls.Add(Me.Guna2Separator11)
        Me.T_Reab.Controls.Add(Me.dtgv_GH)
        Me.T_Reab.Controls.Add(Me.Guna2TextBox5)
        Me.T_Reab.Controls.Add(Me.Guna2ImageButton17)
        Guna2Transition1.SetDecoration(Me.T_Reab, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.T_Reab.ImageIndex = 10
        Me.T_Reab.Location = New System.Drawing.Point(4, 44)
        Me.T_Reab.Margin = New System.Windows.Forms.Padding(2)
        Me.T_Reab.Name = "T_Reab"
        Me.T_Reab.Size = New System.Drawing.Size(1228, 701)
        Me.T_Reab.TabIndex = 2
        Me.T_Reab.Text = "Réabonnement"
        '
        'Guna2VScrollBar14
        '
        Me.Guna2VScrollBar14.AutoRoundedCorners = True
        Me.Guna2VScrollBar14.BindingContainer = Me.dtgv_GH
        Me.Guna2VScrollBar14.BorderRadius = 9
        Guna2Transition1.SetDecoration(Me.Guna2VScrollBar14, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2VScrollBar14.FillColor = System.Drawing.Color.White
        Me.Guna2VScrollBar14.InUpdate = False
        Me.Guna2VScrollBar14.LargeChange = 10
        Me.Guna2VScrollBar14.Location = New System.Drawing.Point(1191, 84)
        Me.Guna2VScrollBar14.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2VScrollBar14.Minimum = 1
        Me.Guna2VScrollBar14.Name = "Guna2VScrollBar14"
        Me.Guna2VScrollBar14.ScrollbarSize = 21
        Me.Guna2VScrollBar14.Size = New System.Drawing.Size(21, 500)
        Me.Guna2VScrollBar14.TabIndex = 119
        Me.Guna2VScrollBar14.ThumbStyle = Guna.UI2.WinForms.Enums.ThumbStyle.Fluent
        Me.Guna2VScrollBar14.Value = 1
        '
        'dtgv_GH
        '
        Me.dtgv_GH.AllowUserToAddRows = False
        Me.dtgv_GH.AllowUserToDeleteRows = False
        DataGridViewCellStyle61.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle61.ForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle61.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle61.SelectionForeColor = System.Drawing.Color.LightGray
        Me.dtgv_GH.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle61
        Me.dtgv_GH.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle62.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle62.BackColor = System.Drawing.Color.SteelBlue
        DataGridViewCellStyle62.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle62.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle62.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        DataGridViewCellStyle62.SelectionBackColor = System.Drawing.Color.SteelBlue
        DataGridViewCellStyle62.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle62.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgv_GH.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle62
        Me.dtgv_GH.ColumnHeadersHeight = 50
        Me.dtgv_GH.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn76, Me.DataGridViewTextBoxColumn77, Me.DataGridViewTextBoxColumn78, Me.DataGridViewTextBoxColumn79})
        Guna2Transition1.SetDecoration(Me.dtgv_GH, Guna.UI2.AnimatorNS.DecorationType.None)
        DataGridViewCellStyle63.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle63.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle63.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle63.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle63.SelectionBackColor = System.Drawing.Color.Gray
        DataGridViewCellStyle63.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle63.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dtgv_GH.DefaultCellStyle = DataGridViewCellStyle63
        Me.dtgv_GH.GridColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.dtgv_GH.Location = New System.Drawing.Point(2, 84)
        Me.dtgv_GH.Margin = New System.Windows.Forms.Padding(2)
        Me.dtgv_GH.Name = "dtgv_GH"
        Me.dtgv_GH.ReadOnly = True
        Me.dtgv_GH.RowHeadersVisible = False
        Me.dtgv_GH.RowHeadersWidth = 21
        DataGridViewCellStyle64.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle64.ForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle64.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle64.SelectionForeColor = System.Drawing.Color.LightGray
        Me.dtgv_GH.RowsDefaultCellStyle = DataGridViewCellStyle64
        Me.dtgv_GH.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.dtgv_GH.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_GH.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI Symbol", 9.0!)
        Me.dtgv_GH.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Silver
        Me.dtgv_GH.RowTemplate.DefaultCellStyle.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.dtgv_GH.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Azure
        Me.dtgv_GH.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.dtgv_GH.RowTemplate.Height = 40
        Me.dtgv_GH.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dtgv_GH.Size = New System.Drawing.Size(1210, 500)
        Me.dtgv_GH.TabIndex = 97
        Me.dtgv_GH.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_GH.ThemeStyle.AlternatingRowsStyle.Font = Nothing
        Me.dtgv_GH.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.Empty
        Me.dtgv_GH.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.Empty
        Me.dtgv_GH.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.Empty
        Me.dtgv_GH.ThemeStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_GH.ThemeStyle.GridColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.dtgv_GH.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtgv_GH.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dtgv_GH.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtgv_GH.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.White
        Me.dtgv_GH.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dtgv_GH.ThemeStyle.HeaderStyle.Height = 50
        Me.dtgv_GH.ThemeStyle.ReadOnly = True
        Me.dtgv_GH.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_GH.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dtgv_GH.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtgv_GH.ThemeStyle.RowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.dtgv_GH.ThemeStyle.RowsStyle.Height = 40
        Me.dtgv_GH.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtgv_GH.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        '
        'DataGridViewTextBoxColumn76
        '
        Me.DataGridViewTextBoxColumn76.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn76.HeaderText = "Id Ecole"
        Me.DataGridViewTextBoxColumn76.Name = "DataGridViewTextBoxColumn76"
        Me.DataGridViewTextBoxColumn76.ReadOnly = True
        Me.DataGridViewTextBoxColumn76.Visible = False
        '
        'DataGridViewTextBoxColumn77
        '
        Me.DataGridViewTextBoxColumn77.FillWeight = 200.0!
        Me.DataGridViewTextBoxColumn77.HeaderText = "Ecole"
        Me.DataGridViewTextBoxColumn77.Name = "DataGridViewTextBoxColumn77"
        Me.DataGridViewTextBoxColumn77.ReadOnly = True
        '
        'DataGridViewTextBoxColumn78
        '
        Me.DataGridViewTextBoxColumn78.FillWeight = 180.0!
        Me.DataGridViewTextBoxColumn78.HeaderText = "Contact"
        Me.DataGridViewTextBoxColumn78.Name = "DataGridViewTextBoxColumn78"
        Me.DataGridViewTextBoxColumn78.ReadOnly = True
        '
        'DataGridViewTextBoxColumn79
        '
        Me.DataGridViewTextBoxColumn79.FillWeight = 300.0!
        Me.DataGridViewTextBoxColumn79.HeaderText = "Adresse"
        Me.DataGridViewTextBoxColumn79.Name = "DataGridViewTextBoxColumn79"
        Me.DataGridViewTextBoxColumn79.ReadOnly = True
        '
        'Guna2Separator12
        '
        Me.Guna2Separator12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Separator12.BackColor = System.Drawing.Color.Transparent
        Guna2Transition1.SetDecoration(Me.Guna2Separator12, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2Separator12.FillColor = System.Drawing.Color.SlateGray
        Me.Guna2Separator12.FillStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Guna2Separator12.Location = New System.Drawing.Point(-6, 598)
        Me.Guna2Separator12.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2Separator12.Name = "Guna2Separator12"
        Me.Guna2Separator12.Size = New System.Drawing.Size(1220, 10)
        Me.Guna2Separator12.TabIndex = 118
        '
        'Guna2GradientButton40
        '
        Me.Guna2GradientButton40.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Guna2GradientButton40.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton40.BorderColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.Guna2GradientButton40.BorderRadius = 12
        Me.Guna2GradientButton40.BorderThickness = 2
        Guna2Transition1.SetDecoration(Me.Guna2GradientButton40, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2GradientButton40.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton40.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton40.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton40.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton40.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton40.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2GradientButton40.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.Guna2GradientButton40.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton40.ForeColor = System.Drawing.Color.White
        Me.Guna2GradientButton40.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.Guna2GradientButton40.Location = New System.Drawing.Point(908, 641)
        Me.Guna2GradientButton40.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton40.Name = "Guna2GradientButton40"
        Me.Guna2GradientButton40.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton40.Size = New System.Drawing.Size(138, 41)
        Me.Guna2GradientButton40.TabIndex = 117
        Me.Guna2GradientButton40.Text = "Bloquer"
        '
        'Guna2GradientButton41
        '
        Me.Guna2GradientButton41.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Guna2GradientButton41.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton41.BorderColor = System.Drawing.Color.DimGray
        Me.Guna2GradientButton41.BorderRadius = 12
        Guna2Transition1.SetDecoration(Me.Guna2GradientButton41, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2GradientButton41.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton41.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton41.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton41.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton41.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton41.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.Guna2GradientButton41.FillColor2 = System.Drawing.Color.SteelBlue
        Me.Guna2GradientButton41.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton41.ForeColor = System.Drawing.Color.White
        Me.Guna2GradientButton41.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Guna2GradientButton41.Location = New System.Drawing.Point(733, 641)
        Me.Guna2GradientButton41.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton41.Name = "Guna2GradientButton41"
        Me.Guna2GradientButton41.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton41.Size = New System.Drawing.Size(140, 41)
        Me.Guna2GradientButton41.TabIndex = 116
        Me.Guna2GradientButton41.Text = "Valider"
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Guna2Transition1.SetDecoration(Me.Label138, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label138.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label138.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label138.Location = New System.Drawing.Point(435, 610)
        Me.Label138.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(150, 20)
        Me.Label138.TabIndex = 115
        Me.Label138.Text = "Code abonnement"
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.BackColor = System.Drawing.Color.Transparent
        Guna2Transition1.SetDecoration(Me.Label139, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label139.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label139.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label139.Location = New System.Drawing.Point(201, 618)
        Me.Label139.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(47, 20)
        Me.Label139.TabIndex = 113
        Me.Label139.Text = "Ajout"
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.BackColor = System.Drawing.Color.Transparent
        Guna2Transition1.SetDecoration(Me.Label140, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label140.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label140.ForeColor = System.Drawing.Color.Black
        Me.Label140.Location = New System.Drawing.Point(564, 24)
        Me.Label140.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(159, 20)
        Me.Label140.TabIndex = 114
        Me.Label140.Text = "Nombre d'utilisateurs"
        '
        'txtabonnement_GH
        '
        Me.txtabonnement_GH.AcceptsTab = True
        Me.txtabonnement_GH.BorderColor = System.Drawing.Color.SlateGray
        Me.txtabonnement_GH.BorderRadius = 6
        Me.txtabonnement_GH.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtabonnement_GH.Cursor = System.Windows.Forms.Cursors.IBeam
        Guna2Transition1.SetDecoration(Me.txtabonnement_GH, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtabonnement_GH.DefaultText = ""
        Me.txtabonnement_GH.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtabonnement_GH.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtabonnement_GH.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtabonnement_GH.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtabonnement_GH.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtabonnement_GH.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtabonnement_GH.ForeColor = System.Drawing.Color.Black
        Me.txtabonnement_GH.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtabonnement_GH.Location = New System.Drawing.Point(430, 644)
        Me.txtabonnement_GH.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtabonnement_GH.Name = "txtabonnement_GH"
        Me.txtabonnement_GH.PlaceholderText = ""
        Me.txtabonnement_GH.SelectedText = ""
        Me.txtabonnement_GH.Size = New System.Drawing.Size(230, 39)
        Me.txtabonnement_GH.TabIndex = 110
        '
        'txttAjout_Ab
        '
        Me.txttAjout_Ab.AcceptsTab = True
        Me.txttAjout_Ab.BorderColor = System.Drawing.Color.SlateGray
        Me.txttAjout_Ab.BorderRadius = 6
        Me.txttAjout_Ab.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txttAjout_Ab.Cursor = System.Windows.Forms.Cursors.IBeam
        Guna2Transition1.SetDecoration(Me.txttAjout_Ab, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txttAjout_Ab.DefaultText = ""
        Me.txttAjout_Ab.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txttAjout_Ab.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txttAjout_Ab.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txttAjout_Ab.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txttAjout_Ab.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txttAjout_Ab.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txttAjout_Ab.ForeColor = System.Drawing.Color.Black
        Me.txttAjout_Ab.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txttAjout_Ab.Location = New System.Drawing.Point(198, 639)
        Me.txttAjout_Ab.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txttAjout_Ab.Name = "txttAjout_Ab"
        Me.txttAjout_Ab.PlaceholderText = ""
        Me.txttAjout_Ab.SelectedText = ""
        Me.txttAjout_Ab.Size = New System.Drawing.Size(199, 39)
        Me.txttAjout_Ab.TabIndex = 111
        '
        'txtNbre_jour_GH
        '
        Me.txtNbre_jour_GH.AcceptsTab = True
        Me.txtNbre_jour_GH.BorderColor = System.Drawing.Color.SlateGray
        Me.txtNbre_jour_GH.BorderRadius = 6
        Me.txtNbre_jour_GH.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtNbre_jour_GH.Cursor = System.Windows.Forms.Cursors.IBeam
        Guna2Transition1.SetDecoration(Me.txtNbre_jour_GH, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtNbre_jour_GH.DefaultText = ""
        Me.txtNbre_jour_GH.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtNbre_jour_GH.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtNbre_jour_GH.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNbre_jour_GH.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNbre_jour_GH.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNbre_jour_GH.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtNbre_jour_GH.ForeColor = System.Drawing.Color.Black
        Me.txtNbre_jour_GH.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNbre_jour_GH.Location = New System.Drawing.Point(24, 639)
        Me.txtNbre_jour_GH.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtNbre_jour_GH.Name = "txtNbre_jour_GH"
        Me.txtNbre_jour_GH.PlaceholderText = ""
        Me.txtNbre_jour_GH.ReadOnly = True
        Me.txtNbre_jour_GH.SelectedText = ""
        Me.txtNbre_jour_GH.Size = New System.Drawing.Size(152, 39)
        Me.txtNbre_jour_GH.TabIndex = 111
        '
        'txtNbUtilisateur_GH
        '
        Me.txtNbUtilisateur_GH.AcceptsTab = True
        Me.txtNbUtilisateur_GH.BorderColor = System.Drawing.Color.SlateGray
        Me.txtNbUtilisateur_GH.BorderRadius = 6
        Me.txtNbUtilisateur_GH.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtNbUtilisateur_GH.Cursor = System.Windows.Forms.Cursors.IBeam
        Guna2Transition1.SetDecoration(Me.txtNbUtilisateur_GH, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtNbUtilisateur_GH.DefaultText = ""
        Me.txtNbUtilisateur_GH.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtNbUtilisateur_GH.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtNbUtilisateur_GH.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNbUtilisateur_GH.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNbUtilisateur_GH.Enabled = False
        Me.txtNbUtilisateur_GH.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNbUtilisateur_GH.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtNbUtilisateur_GH.ForeColor = System.Drawing.Color.Black
        Me.txtNbUtilisateur_GH.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNbUtilisateur_GH.Location = New System.Drawing.Point(738, 14)
        Me.txtNbUtilisateur_GH.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtNbUtilisateur_GH.Name = "txtNbUtilisateur_GH"
        Me.txtNbUtilisateur_GH.PlaceholderText = ""
        Me.txtNbUtilisateur_GH.SelectedText = ""
        Me.txtNbUtilisateur_GH.Size = New System.Drawing.Size(238, 39)
        Me.txtNbUtilisateur_GH.TabIndex = 112
        '
        'Guna2Separator11
        '
        Me.Guna2Separator11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Separator11.BackColor = System.Drawing.Color.Transparent
        Guna2Transition1.SetDecoration(Me.Guna2Separator11, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2Separator11.FillColor = System.Drawing.Color.SlateGray
        Me.Guna2Separator11.FillStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Guna2Separator11.Location = New System.Drawing.Point(-6, 62)
        Me.Guna2Separator11.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2Separator11.Name = "Guna2Separator11"
        Me.Guna2Separator11.Size = New System.Drawing.Size(1220, 10)
        Me.Guna2Separator11.TabIndex = 109
        '
        'Guna2TextBox5
        '
        Me.Guna2TextBox5.BorderColor = System.Drawing.Color.SlateGray
        Me.Guna2TextBox5.BorderRadius = 6
        Me.Guna2TextBox5.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Guna2TextBox5.Cursor = System.Windows.Forms.Cursors.IBeam
        Guna2Transition1.SetDecoration(Me.Guna2TextBox5, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2TextBox5.DefaultText = ""
        Me.Guna2TextBox5.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.Guna2TextBox5.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.Guna2TextBox5.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.Guna2TextBox5.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.Guna2TextBox5.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Guna2TextBox5.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Guna2TextBox5.ForeColor = System.Drawing.Color.Black
        Me.Guna2TextBox5.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Guna2TextBox5.IconLeftOffset = New System.Drawing.Point(10, 0)
        Me.Guna2TextBox5.IconLeftSize = New System.Drawing.Size(15, 15)
        Me.Guna2TextBox5.Location = New System.Drawing.Point(24, 14)
        Me.Guna2TextBox5.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.Guna2TextBox5.Name = "Guna2TextBox5"
        Me.Guna2TextBox5.PlaceholderForeColor = System.Drawing.Color.DimGray
        Me.Guna2TextBox5.PlaceholderText = "Rechercher"
        Me.Guna2TextBox5.SelectedText = ""
        Me.Guna2TextBox5.Size = New System.Drawing.Size(405, 39)
        Me.Guna2TextBox5.TabIndex = 107
        '
        'Guna2ImageButton17
        '
        Me.Guna2ImageButton17.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Guna2Transition1.SetDecoration(Me.Guna2ImageButton17, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2ImageButton17.HoverState.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton17.Image = My.Resources.Resources.sync
        Me.Guna2ImageButton17.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton17.ImageRotate = 0!
        Me.Guna2ImageButton17.ImageSize = New System.Drawing.Size(25, 25)
        Me.Guna2ImageButton17.Location = New System.Drawing.Point(439, 8)
        Me.Guna2ImageButton17.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ImageButton17.Name = "Guna2ImageButton17"
        Me.Guna2ImageButton17.PressedState.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton17.Size = New System.Drawing.Size(62, 50)
        Me.Guna2ImageButton17.TabIndex = 120
        '
        'T_Reglage_beltarix
        '
        Me.T_Reglage_beltarix.BackColor = System.Drawing.Color.White
        Me.T_Reglage_beltarix.Controls.Add(Me.Menu_Reglage_beltarix)
        Guna2Transition1.SetDecoration(Me.T_Reglage_beltarix, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.T_Reglage_beltarix.ImageIndex = 1
        Me.T_Reglage_beltarix.Location = New System.Drawing.Point(4, 44)
        Me.T_Reglage_beltarix.Margin = New System.Windows.Forms.Padding(2)
        Me.T_Reglage_beltarix.Name = "T_Reglage_beltarix"
        Me.T_Reglage_beltarix.Size = New System.Drawing.Size(1228, 701)
        Me.T_Reglage_beltarix.TabIndex = 3
        Me.T_Reglage_beltarix.Text = "Réglages"
        '
        'Menu_Reglage_beltarix
        '
        Me.Menu_Reglage_beltarix.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Menu_Reglage_beltarix.Controls.Add(Me.T_Utilisateur_beltarix)
        Me.Menu_Reglage_beltarix.Controls.Add(Me.T_Acces_beltarix)
        Me.Menu_Reglage_beltarix.Controls.Add(Me.T_historique_beltarix)
        Me.Menu_Reglage_beltarix.Controls.Add(Me.T_Programmes_beltarix)
        Guna2Transition1.SetDecoration(Me.Menu_Reglage_beltarix, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Menu_Reglage_beltarix.ImageList = Me.ImageList3
        Me.Menu_Reglage_beltarix.ItemSize = New System.Drawing.Size(220, 40)
        Me.Menu_Reglage_beltarix.Location = New System.Drawing.Point(40, 35)
        Me.Menu_Reglage_beltarix.Margin = New System.Windows.Forms.Padding(2)
        Me.Menu_Reglage_beltarix.Name = "Menu_Reglage_beltarix"
        Me.Menu_Reglage_beltarix.SelectedIndex = 0
        Me.Menu_Reglage_beltarix.Size = New System.Drawing.Size(1151, 643)
        Me.Menu_Reglage_beltarix.TabButtonHoverState.BorderColor = System.Drawing.Color.Empty
        Me.Menu_Reglage_beltarix.TabButtonHoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.Menu_Reglage_beltarix.TabButtonHoverState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.Menu_Reglage_beltarix.TabButtonHoverState.ForeColor = System.Drawing.Color.White
        Me.Menu_Reglage_beltarix.TabButtonHoverState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.Menu_Reglage_beltarix.TabButtonIdleState.BorderColor = System.Drawing.Color.Empty
        Me.Menu_Reglage_beltarix.TabButtonIdleState.FillColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Menu_Reglage_beltarix.TabButtonIdleState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.Menu_Reglage_beltarix.TabButtonIdleState.ForeColor = System.Drawing.Color.White
        Me.Menu_Reglage_beltarix.TabButtonIdleState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Menu_Reglage_beltarix.TabButtonSelectedState.BorderColor = System.Drawing.Color.Empty
        Me.Menu_Reglage_beltarix.TabButtonSelectedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Menu_Reglage_beltarix.TabButtonSelectedState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.Menu_Reglage_beltarix.TabButtonSelectedState.ForeColor = System.Drawing.Color.White
        Me.Menu_Reglage_beltarix.TabButtonSelectedState.InnerColor = System.Drawing.Color.SteelBlue
        Me.Menu_Reglage_beltarix.TabButtonSize = New System.Drawing.Size(220, 40)
        Me.Menu_Reglage_beltarix.TabIndex = 2
        Me.Menu_Reglage_beltarix.TabMenuBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Menu_Reglage_beltarix.TabMenuOrientation = Guna.UI2.WinForms.TabMenuOrientation.VerticalLeft
        '
        'T_Utilisateur_beltarix
        '
        Me.T_Utilisateur_beltarix.BackColor = System.Drawing.Color.White
        Me.T_Utilisateur_beltarix.Controls.Add(Me.Guna2VScrollBar13)
        Me.T_Utilisateur_beltarix.Controls.Add(Me.btnAjouter_fp_user_beltarix)
        Me.T_Utilisateur_beltarix.Controls.Add(Me.Guna2GradientButton35)
        Me.T_Utilisateur_beltarix.Controls.Add(Me.Guna2ImageButton3)
        Me.T_Utilisateur_beltarix.Controls.Add(Me.coprofil_user_beltarix)
        Me.T_Utilisateur_beltarix.Controls.Add(Me.Label135)
        Me.T_Utilisateur_beltarix.Controls.Add(Me.coSexe_user_beltarix)
        Me.T_Utilisateur_beltarix.Controls.Add(Me.Label136)
        Me.T_Utilisateur_beltarix.Controls.Add(Me.Guna2GradientButton43)
        Me.T_Utilisateur_beltarix.Controls.Add(Me.CheckBox7)
        Me.T_Utilisateur_beltarix.Controls.Add(Me.photo_user_beltarix)
        Me.T_Utilisateur_beltarix.Controls.Add(Me.dtgv_user_beltarix)
        Me.T_Utilisateur_beltarix.Controls.Add(Me.btnValider_user_beltarix)
        Me.T_Utilisateur_beltarix.Controls.Add(Me.Guna2Separator4)
        Me.T_Utilisateur_beltarix.Controls.Add(Me.Guna2Separator5)
        Me.T_Utilisateur_beltarix.Controls.Add(Me.Label137)
        Me.T_Utilisateur_beltarix.Controls.Add(Me.Label141)
        Me.T_Utilisateur_beltarix.Controls.Add(Me.Label142)
        Me.T_Utilisateur_beltarix.Controls.Add(Me.Label143)
        Me.T_Utilisateur_beltarix.Controls.Add(Me.Label144)
        Me.T_Utilisateur_beltarix.Controls.Add(Me.Label145)
        Me.T_Utilisateur_beltarix.Controls.Add(Me.Label148)
        Me.T_Utilisateur_beltarix.Controls.Add(Me.txtconfirPw_user_beltarix)
        Me.T_Utilisateur_beltarix.Controls.Add(Me.txtpw_user_beltarix)
        Me.T_Utilisateur_beltarix.Controls.Add(Me.txtlogin_user_beltarix)
        Me.T_Utilisateur_beltarix.Controls.Add(Me.txtcontact_user_beltarix)
        Me.T_Utilisateur_beltarix.Controls.Add(Me.txtNom_user_beltarix)
        Me.T_Utilisateur_beltarix.Controls.Add(Me.txtprenon_user_beltarix)
        Me.T_Utilisateur_beltarix.Controls.Add(Me.Guna2TextBox26)
        Me.T_Utilisateur_beltarix.Controls.Add(Me.txtId_user_beltarix)
        Guna2Transition1.SetDecoration(Me.T_Utilisateur_beltarix, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.T_Utilisateur_beltarix.ImageIndex = 7
        Me.T_Utilisateur_beltarix.Location = New System.Drawing.Point(4, 44)
        Me.T_Utilisateur_beltarix.Margin = New System.Windows.Forms.Padding(2)
        Me.T_Utilisateur_beltarix.Name = "T_Utilisateur_beltarix"
        Me.T_Utilisateur_beltarix.Padding = New System.Windows.Forms.Padding(2)
        Me.T_Utilisateur_beltarix.Size = New System.Drawing.Size(1143, 595)
        Me.T_Utilisateur_beltarix.TabIndex = 0
        Me.T_Utilisateur_beltarix.Text = "Utilisateurs"
        '
        'Guna2VScrollBar13
        '
        Me.Guna2VScrollBar13.AutoRoundedCorners = True
        Me.Guna2VScrollBar13.BindingContainer = Me.dtgv_user_beltarix
        Me.Guna2VScrollBar13.BorderRadius = 9
        Guna2Transition1.SetDecoration(Me.Guna2VScrollBar13, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2VScrollBar13.FillColor = System.Drawing.Color.White
        Me.Guna2VScrollBar13.InUpdate = False
        Me.Guna2VScrollBar13.LargeChange = 10
        Me.Guna2VScrollBar13.Location = New System.Drawing.Point(1118, 396)
        Me.Guna2VScrollBar13.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2VScrollBar13.Minimum = 1
        Me.Guna2VScrollBar13.Name = "Guna2VScrollBar13"
        Me.Guna2VScrollBar13.ScrollbarSize = 21
        Me.Guna2VScrollBar13.Size = New System.Drawing.Size(21, 187)
        Me.Guna2VScrollBar13.TabIndex = 105
        Me.Guna2VScrollBar13.ThumbStyle = Guna.UI2.WinForms.Enums.ThumbStyle.Fluent
        Me.Guna2VScrollBar13.Value = 1
        '
        'dtgv_user_beltarix
        '
        Me.dtgv_user_beltarix.AllowUserToAddRows = False
        Me.dtgv_user_beltarix.AllowUserToDeleteRows = False
        DataGridViewCellStyle65.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle65.ForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle65.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle65.SelectionForeColor = System.Drawing.Color.LightGray
        Me.dtgv_user_beltarix.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle65
        Me.dtgv_user_beltarix.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle66.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle66.BackColor = System.Drawing.Color.SteelBlue
        DataGridViewCellStyle66.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle66.ForeColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle66.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        DataGridViewCellStyle66.SelectionBackColor = System.Drawing.Color.SteelBlue
        DataGridViewCellStyle66.SelectionForeColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle66.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgv_user_beltarix.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle66
        Me.dtgv_user_beltarix.ColumnHeadersHeight = 50
        Me.dtgv_user_beltarix.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn71, Me.DataGridViewTextBoxColumn72, Me.DataGridViewTextBoxColumn73, Me.DataGridViewTextBoxColumn74, Me.DataGridViewTextBoxColumn75})
        Guna2Transition1.SetDecoration(Me.dtgv_user_beltarix, Guna.UI2.AnimatorNS.DecorationType.None)
        DataGridViewCellStyle67.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle67.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle67.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle67.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle67.SelectionBackColor = System.Drawing.Color.Gray
        DataGridViewCellStyle67.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle67.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dtgv_user_beltarix.DefaultCellStyle = DataGridViewCellStyle67
        Me.dtgv_user_beltarix.GridColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.dtgv_user_beltarix.Location = New System.Drawing.Point(2, 396)
        Me.dtgv_user_beltarix.Margin = New System.Windows.Forms.Padding(2)
        Me.dtgv_user_beltarix.Name = "dtgv_user_beltarix"
        Me.dtgv_user_beltarix.ReadOnly = True
        Me.dtgv_user_beltarix.RowHeadersVisible = False
        Me.dtgv_user_beltarix.RowHeadersWidth = 21
        DataGridViewCellStyle68.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle68.ForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle68.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle68.SelectionForeColor = System.Drawing.Color.LightGray
        Me.dtgv_user_beltarix.RowsDefaultCellStyle = DataGridViewCellStyle68
        Me.dtgv_user_beltarix.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.dtgv_user_beltarix.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_user_beltarix.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI Symbol", 9.0!)
        Me.dtgv_user_beltarix.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.dtgv_user_beltarix.RowTemplate.DefaultCellStyle.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.dtgv_user_beltarix.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Gainsboro
        Me.dtgv_user_beltarix.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.dtgv_user_beltarix.RowTemplate.Height = 40
        Me.dtgv_user_beltarix.Size = New System.Drawing.Size(1137, 187)
        Me.dtgv_user_beltarix.TabIndex = 96
        Me.dtgv_user_beltarix.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_user_beltarix.ThemeStyle.AlternatingRowsStyle.Font = Nothing
        Me.dtgv_user_beltarix.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.Empty
        Me.dtgv_user_beltarix.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.Empty
        Me.dtgv_user_beltarix.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.Empty
        Me.dtgv_user_beltarix.ThemeStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_user_beltarix.ThemeStyle.GridColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.dtgv_user_beltarix.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtgv_user_beltarix.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dtgv_user_beltarix.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtgv_user_beltarix.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.White
        Me.dtgv_user_beltarix.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dtgv_user_beltarix.ThemeStyle.HeaderStyle.Height = 50
        Me.dtgv_user_beltarix.ThemeStyle.ReadOnly = True
        Me.dtgv_user_beltarix.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_user_beltarix.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dtgv_user_beltarix.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtgv_user_beltarix.ThemeStyle.RowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.dtgv_user_beltarix.ThemeStyle.RowsStyle.Height = 40
        Me.dtgv_user_beltarix.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtgv_user_beltarix.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        '
        'DataGridViewTextBoxColumn71
        '
        Me.DataGridViewTextBoxColumn71.HeaderText = "id"
        Me.DataGridViewTextBoxColumn71.Name = "DataGridViewTextBoxColumn71"
        Me.DataGridViewTextBoxColumn71.ReadOnly = True
        Me.DataGridViewTextBoxColumn71.Visible = False
        '
        'DataGridViewTextBoxColumn72
        '
        Me.DataGridViewTextBoxColumn72.FillWeight = 250.0!
        Me.DataGridViewTextBoxColumn72.HeaderText = "Prénom"
        Me.DataGridViewTextBoxColumn72.Name = "DataGridViewTextBoxColumn72"
        Me.DataGridViewTextBoxColumn72.ReadOnly = True
        '
        'DataGridViewTextBoxColumn73
        '
        Me.DataGridViewTextBoxColumn73.FillWeight = 200.0!
        Me.DataGridViewTextBoxColumn73.HeaderText = "Nom"
        Me.DataGridViewTextBoxColumn73.Name = "DataGridViewTextBoxColumn73"
        Me.DataGridViewTextBoxColumn73.ReadOnly = True
        '
        'DataGridViewTextBoxColumn74
        '
        Me.DataGridViewTextBoxColumn74.FillWeight = 200.0!
        Me.DataGridViewTextBoxColumn74.HeaderText = "Profil"
        Me.DataGridViewTextBoxColumn74.Name = "DataGridViewTextBoxColumn74"
        Me.DataGridViewTextBoxColumn74.ReadOnly = True
        '
        'DataGridViewTextBoxColumn75
        '
        Me.DataGridViewTextBoxColumn75.HeaderText = "Date"
        Me.DataGridViewTextBoxColumn75.Name = "DataGridViewTextBoxColumn75"
        Me.DataGridViewTextBoxColumn75.ReadOnly = True
        '
        'btnAjouter_fp_user_beltarix
        '
        Me.btnAjouter_fp_user_beltarix.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnAjouter_fp_user_beltarix.BackColor = System.Drawing.Color.Transparent
        Me.btnAjouter_fp_user_beltarix.BorderColor = System.Drawing.Color.Silver
        Me.btnAjouter_fp_user_beltarix.BorderRadius = 12
        Me.btnAjouter_fp_user_beltarix.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.btnAjouter_fp_user_beltarix.CheckedState.FillColor2 = System.Drawing.Color.Chocolate
        Guna2Transition1.SetDecoration(Me.btnAjouter_fp_user_beltarix, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.btnAjouter_fp_user_beltarix.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnAjouter_fp_user_beltarix.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnAjouter_fp_user_beltarix.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnAjouter_fp_user_beltarix.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnAjouter_fp_user_beltarix.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnAjouter_fp_user_beltarix.Enabled = False
        Me.btnAjouter_fp_user_beltarix.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.btnAjouter_fp_user_beltarix.FillColor2 = System.Drawing.Color.SteelBlue
        Me.btnAjouter_fp_user_beltarix.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnAjouter_fp_user_beltarix.ForeColor = System.Drawing.Color.White
        Me.btnAjouter_fp_user_beltarix.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnAjouter_fp_user_beltarix.Location = New System.Drawing.Point(489, 326)
        Me.btnAjouter_fp_user_beltarix.Margin = New System.Windows.Forms.Padding(2)
        Me.btnAjouter_fp_user_beltarix.Name = "btnAjouter_fp_user_beltarix"
        Me.btnAjouter_fp_user_beltarix.PressedColor = System.Drawing.Color.Peru
        Me.btnAjouter_fp_user_beltarix.Size = New System.Drawing.Size(280, 41)
        Me.btnAjouter_fp_user_beltarix.TabIndex = 10
        Me.btnAjouter_fp_user_beltarix.Text = "Ajouter les empreintes digitales"
        '
        'Guna2GradientButton35
        '
        Me.Guna2GradientButton35.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Guna2GradientButton35.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton35.BorderColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.Guna2GradientButton35.BorderRadius = 12
        Me.Guna2GradientButton35.BorderThickness = 2
        Guna2Transition1.SetDecoration(Me.Guna2GradientButton35, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2GradientButton35.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton35.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton35.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton35.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton35.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton35.FillColor = System.Drawing.Color.White
        Me.Guna2GradientButton35.FillColor2 = System.Drawing.Color.White
        Me.Guna2GradientButton35.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton35.ForeColor = System.Drawing.Color.Black
        Me.Guna2GradientButton35.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.Guna2GradientButton35.Image = My.Resources.Resources.back
        Me.Guna2GradientButton35.Location = New System.Drawing.Point(952, 326)
        Me.Guna2GradientButton35.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton35.Name = "Guna2GradientButton35"
        Me.Guna2GradientButton35.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton35.Size = New System.Drawing.Size(136, 41)
        Me.Guna2GradientButton35.TabIndex = 12
        Me.Guna2GradientButton35.Text = "Annuler"
        '
        'Guna2ImageButton3
        '
        Me.Guna2ImageButton3.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Guna2Transition1.SetDecoration(Me.Guna2ImageButton3, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2ImageButton3.HoverState.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton3.Image = My.Resources.Resources.sync
        Me.Guna2ImageButton3.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton3.ImageRotate = 0!
        Me.Guna2ImageButton3.ImageSize = New System.Drawing.Size(25, 25)
        Me.Guna2ImageButton3.Location = New System.Drawing.Point(450, 6)
    End Sub
End Class
