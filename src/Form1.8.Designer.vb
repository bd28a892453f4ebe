Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        Dim DataGridViewCellStyle73 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle74 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle75 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle76 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources16 As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.txtRechercher_ecole_p.FocusedState.ForeColor = System.Drawing.Color.Chocolate
        Me.txtRechercher_ecole_p.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtRechercher_ecole_p.ForeColor = System.Drawing.Color.Chocolate
        Me.txtRechercher_ecole_p.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtRechercher_ecole_p.IconLeft = My.Resources.Resources.streamline_icon_interface_search_48x48
        Me.txtRechercher_ecole_p.IconLeftSize = New System.Drawing.Size(15, 15)
        Me.txtRechercher_ecole_p.Location = New System.Drawing.Point(22, 32)
        Me.txtRechercher_ecole_p.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        Me.txtRechercher_ecole_p.Name = "txtRechercher_ecole_p"
        Me.txtRechercher_ecole_p.PlaceholderForeColor = System.Drawing.Color.DarkGray
        Me.txtRechercher_ecole_p.PlaceholderText = "Rechercher une ecole"
        Me.txtRechercher_ecole_p.SelectedText = ""
        Me.txtRechercher_ecole_p.Size = New System.Drawing.Size(440, 41)
        Me.txtRechercher_ecole_p.TabIndex = 256
        '
        'T_Discipline
        '
        Me.T_Discipline.Controls.Add(Me.Guna2GradientButton45)
        Me.T_Discipline.Controls.Add(Me.ProgressBar1)
        Me.T_Discipline.Controls.Add(Me.dtgv__disc)
        Me.T_Discipline.Controls.Add(Me.Label93)
        Me.T_Discipline.Controls.Add(Me.coperiode_Disc)
        Me.T_Discipline.Controls.Add(Me.Label97)
        Me.T_Discipline.Controls.Add(Me.CoPromotion_Disc)
        Me.T_Discipline.Controls.Add(Me.Guna2GradientButton25)
        Me.Guna2Transition1.SetDecoration(Me.T_Discipline, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.T_Discipline.Location = New System.Drawing.Point(4, 44)
        Me.T_Discipline.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Discipline.Name = "T_Discipline"
        Me.T_Discipline.Padding = New System.Windows.Forms.Padding(4)
        Me.T_Discipline.Size = New System.Drawing.Size(1222, 729)
        Me.T_Discipline.TabIndex = 4
        Me.T_Discipline.Text = "Discipline"
        Me.T_Discipline.UseVisualStyleBackColor = True
        '
        'Guna2GradientButton45
        '
        Me.Guna2GradientButton45.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton45.BorderColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.Guna2GradientButton45.BorderRadius = 12
        Me.Guna2GradientButton45.BorderThickness = 2
        Me.Guna2Transition1.SetDecoration(Me.Guna2GradientButton45, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2GradientButton45.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton45.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton45.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton45.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton45.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton45.FillColor = System.Drawing.Color.White
        Me.Guna2GradientButton45.FillColor2 = System.Drawing.Color.White
        Me.Guna2GradientButton45.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton45.ForeColor = System.Drawing.Color.Black
        Me.Guna2GradientButton45.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.Guna2GradientButton45.Image = My.Resources.Resources.back
        Me.Guna2GradientButton45.Location = New System.Drawing.Point(1000, 52)
        Me.Guna2GradientButton45.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton45.Name = "Guna2GradientButton45"
        Me.Guna2GradientButton45.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton45.Size = New System.Drawing.Size(168, 41)
        Me.Guna2GradientButton45.TabIndex = 4
        Me.Guna2GradientButton45.Text = "Annuler"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.BackColor = System.Drawing.Color.Transparent
        Me.ProgressBar1.BorderColor = System.Drawing.Color.White
        Me.ProgressBar1.BorderRadius = 4
        Me.ProgressBar1.BorderThickness = 1
        Me.Guna2Transition1.SetDecoration(Me.ProgressBar1, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.ProgressBar1.FillColor = System.Drawing.Color.Gainsboro
        Me.ProgressBar1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProgressBar1.ForeColor = System.Drawing.Color.Black
        Me.ProgressBar1.Location = New System.Drawing.Point(2, 4)
        Me.ProgressBar1.Margin = New System.Windows.Forms.Padding(2)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.ProgressColor = System.Drawing.Color.MediumTurquoise
        Me.ProgressBar1.ProgressColor2 = System.Drawing.Color.Red
        Me.ProgressBar1.ShowText = True
        Me.ProgressBar1.Size = New System.Drawing.Size(1193, 20)
        Me.ProgressBar1.TabIndex = 256
        Me.ProgressBar1.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
        Me.ProgressBar1.UseTransparentBackground = True
        Me.ProgressBar1.Visible = False
        '
        'dtgv__disc
        '
        Me.dtgv__disc.AllowUserToAddRows = False
        Me.dtgv__disc.AllowUserToDeleteRows = False
        DataGridViewCellStyle73.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle73.ForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle73.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle73.SelectionForeColor = System.Drawing.Color.LightGray
        Me.dtgv__disc.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle73
        Me.dtgv__disc.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle74.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle74.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        DataGridViewCellStyle74.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle74.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle74.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        DataGridViewCellStyle74.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        DataGridViewCellStyle74.SelectionForeColor = System.Drawing.Color.LightGray
        DataGridViewCellStyle74.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgv__disc.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle74
        Me.dtgv__disc.ColumnHeadersHeight = 35
        Me.dtgv__disc.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn52, Me.DataGridViewTextBoxColumn53, Me.DataGridViewTextBoxColumn55})
        Me.Guna2Transition1.SetDecoration(Me.dtgv__disc, Guna.UI2.AnimatorNS.DecorationType.None)
        DataGridViewCellStyle75.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle75.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle75.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle75.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle75.SelectionBackColor = System.Drawing.Color.Gray
        DataGridViewCellStyle75.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle75.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dtgv__disc.DefaultCellStyle = DataGridViewCellStyle75
        Me.dtgv__disc.GridColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.dtgv__disc.Location = New System.Drawing.Point(10, 109)
        Me.dtgv__disc.Margin = New System.Windows.Forms.Padding(2)
        Me.dtgv__disc.Name = "dtgv__disc"
        Me.dtgv__disc.RowHeadersVisible = False
        Me.dtgv__disc.RowHeadersWidth = 21
        DataGridViewCellStyle76.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle76.ForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle76.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle76.SelectionForeColor = System.Drawing.Color.LightGray
        Me.dtgv__disc.RowsDefaultCellStyle = DataGridViewCellStyle76
        Me.dtgv__disc.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.dtgv__disc.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.dtgv__disc.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI Symbol", 9.0!)
        Me.dtgv__disc.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.dtgv__disc.RowTemplate.DefaultCellStyle.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.dtgv__disc.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.dtgv__disc.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.dtgv__disc.RowTemplate.Height = 40
        Me.dtgv__disc.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.dtgv__disc.Size = New System.Drawing.Size(1185, 547)
        Me.dtgv__disc.TabIndex = 5
        Me.dtgv__disc.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.White
        Me.dtgv__disc.ThemeStyle.AlternatingRowsStyle.Font = Nothing
        Me.dtgv__disc.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.Empty
        Me.dtgv__disc.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.Empty
        Me.dtgv__disc.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.Empty
        Me.dtgv__disc.ThemeStyle.BackColor = System.Drawing.Color.White
        Me.dtgv__disc.ThemeStyle.GridColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.dtgv__disc.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtgv__disc.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dtgv__disc.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtgv__disc.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.White
        Me.dtgv__disc.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dtgv__disc.ThemeStyle.HeaderStyle.Height = 35
        Me.dtgv__disc.ThemeStyle.ReadOnly = False
        Me.dtgv__disc.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.White
        Me.dtgv__disc.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dtgv__disc.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtgv__disc.ThemeStyle.RowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.dtgv__disc.ThemeStyle.RowsStyle.Height = 40
        Me.dtgv__disc.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtgv__disc.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        '
        'DataGridViewTextBoxColumn52
        '
        Me.DataGridViewTextBoxColumn52.HeaderText = "IdEleve"
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        Me.DataGridViewTextBoxColumn52.Visible = False
        '
        'DataGridViewTextBoxColumn53
        '
        Me.DataGridViewTextBoxColumn53.FillWeight = 400.0!
        Me.DataGridViewTextBoxColumn53.HeaderText = "Identités d'élèves"
        Me.DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        Me.DataGridViewTextBoxColumn53.ReadOnly = True
        '
        'DataGridViewTextBoxColumn55
        '
        Me.DataGridViewTextBoxColumn55.HeaderText = "Conduite(10)"
        Me.DataGridViewTextBoxColumn55.Name = "DataGridViewTextBoxColumn55"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label93, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label93.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.ForeColor = System.Drawing.Color.Black
        Me.Label93.Location = New System.Drawing.Point(442, 28)
        Me.Label93.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(73, 21)
        Me.Label93.TabIndex = 246
        Me.Label93.Text = "Période"
        '
        'coperiode_Disc
        '
        Me.coperiode_Disc.BackColor = System.Drawing.Color.Transparent
        Me.coperiode_Disc.BorderColor = System.Drawing.Color.DarkGray
        Me.coperiode_Disc.BorderRadius = 8
        Me.Guna2Transition1.SetDecoration(Me.coperiode_Disc, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.coperiode_Disc.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.coperiode_Disc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.coperiode_Disc.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coperiode_Disc.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coperiode_Disc.FocusedState.FillColor = System.Drawing.Color.Transparent
        Me.coperiode_Disc.FocusedState.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coperiode_Disc.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.coperiode_Disc.ForeColor = System.Drawing.Color.Chocolate
        Me.coperiode_Disc.ItemHeight = 30
        Me.coperiode_Disc.Items.AddRange(New Object() {"Période 1", "Période 2", "Période 3", "Période 4", "Période 5", "Période 6", "Examen 1", "Examen 2", "Examen 3", "Repêchage"})
        Me.coperiode_Disc.ItemsAppearance.BackColor = System.Drawing.Color.White
        Me.coperiode_Disc.ItemsAppearance.ForeColor = System.Drawing.Color.Black
        Me.coperiode_Disc.Location = New System.Drawing.Point(444, 52)
        Me.coperiode_Disc.Margin = New System.Windows.Forms.Padding(2)
        Me.coperiode_Disc.Name = "coperiode_Disc"
        Me.coperiode_Disc.Size = New System.Drawing.Size(326, 36)
        Me.coperiode_Disc.TabIndex = 2
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label97, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label97.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.ForeColor = System.Drawing.Color.Black
        Me.Label97.Location = New System.Drawing.Point(11, 25)
        Me.Label97.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(74, 21)
        Me.Label97.TabIndex = 249
        Me.Label97.Text = "Classe :"
        '
        'CoPromotion_Disc
        '
        Me.CoPromotion_Disc.BackColor = System.Drawing.Color.Transparent
        Me.CoPromotion_Disc.BorderColor = System.Drawing.Color.DarkGray
        Me.CoPromotion_Disc.BorderRadius = 8
        Me.Guna2Transition1.SetDecoration(Me.CoPromotion_Disc, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.CoPromotion_Disc.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CoPromotion_Disc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CoPromotion_Disc.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CoPromotion_Disc.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CoPromotion_Disc.FocusedState.FillColor = System.Drawing.Color.Transparent
        Me.CoPromotion_Disc.FocusedState.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoPromotion_Disc.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.CoPromotion_Disc.ForeColor = System.Drawing.Color.Chocolate
        Me.CoPromotion_Disc.ItemHeight = 30
        Me.CoPromotion_Disc.ItemsAppearance.BackColor = System.Drawing.Color.White
        Me.CoPromotion_Disc.ItemsAppearance.ForeColor = System.Drawing.Color.Black
        Me.CoPromotion_Disc.Location = New System.Drawing.Point(12, 52)
        Me.CoPromotion_Disc.Margin = New System.Windows.Forms.Padding(2)
        Me.CoPromotion_Disc.Name = "CoPromotion_Disc"
        Me.CoPromotion_Disc.Size = New System.Drawing.Size(330, 36)
        Me.CoPromotion_Disc.TabIndex = 1
        '
        'Guna2GradientButton25
        '
        Me.Guna2GradientButton25.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton25.BorderColor = System.Drawing.Color.DimGray
        Me.Guna2GradientButton25.BorderRadius = 12
        Me.Guna2Transition1.SetDecoration(Me.Guna2GradientButton25, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2GradientButton25.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton25.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton25.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton25.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton25.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton25.Enabled = False
        Me.Guna2GradientButton25.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.Guna2GradientButton25.FillColor2 = System.Drawing.Color.Chocolate
        Me.Guna2GradientButton25.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Guna2GradientButton25.ForeColor = System.Drawing.Color.White
        Me.Guna2GradientButton25.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Guna2GradientButton25.Location = New System.Drawing.Point(796, 52)
        Me.Guna2GradientButton25.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton25.Name = "Guna2GradientButton25"
        Me.Guna2GradientButton25.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton25.Size = New System.Drawing.Size(178, 41)
        Me.Guna2GradientButton25.TabIndex = 3
        Me.Guna2GradientButton25.Text = "Valider"
        '
        'T_Carte_E
        '
        Me.T_Carte_E.BackColor = System.Drawing.SystemColors.Control
        Me.T_Carte_E.Controls.Add(Me.Guna2Panel16)
        Me.T_Carte_E.Controls.Add(Me.btnTerminer)
        Me.T_Carte_E.Controls.Add(Me.Guna2Panel1)
        Me.T_Carte_E.Controls.Add(Me.Guna2Panel3)
        Me.Guna2Transition1.SetDecoration(Me.T_Carte_E, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.T_Carte_E.Location = New System.Drawing.Point(4, 44)
        Me.T_Carte_E.Name = "T_Carte_E"
        Me.T_Carte_E.Padding = New System.Windows.Forms.Padding(3)
        Me.T_Carte_E.Size = New System.Drawing.Size(1222, 729)
        Me.T_Carte_E.TabIndex = 5
        Me.T_Carte_E.Text = "Carte d'élève"
        '
        'Guna2Panel16
        '
        Me.Guna2Panel16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Panel16.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Panel16.BorderRadius = 12
        Me.Guna2Panel16.Controls.Add(Me.Panel10)
        Me.Guna2Panel16.Controls.Add(Me.txtRecherche_carte_eleve)
        Me.Guna2Transition1.SetDecoration(Me.Guna2Panel16, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2Panel16.FillColor = System.Drawing.Color.White
        Me.Guna2Panel16.Location = New System.Drawing.Point(21, 22)
        Me.Guna2Panel16.Name = "Guna2Panel16"
        Me.Guna2Panel16.Size = New System.Drawing.Size(1179, 56)
        Me.Guna2Panel16.TabIndex = 259
        '
        'Panel10
        '
        Me.Panel10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel10.Controls.Add(Me.Check_f4)
        Me.Panel10.Controls.Add(Me.VerificationControl5)
        Me.Guna2Transition1.SetDecoration(Me.Panel10, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Panel10.Location = New System.Drawing.Point(1062, 0)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(110, 54)
        Me.Panel10.TabIndex = 258
        '
        'Check_f4
        '
        Me.Check_f4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Check_f4.AutoSize = True
        Me.Guna2Transition1.SetDecoration(Me.Check_f4, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Check_f4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check_f4.Location = New System.Drawing.Point(15, 15)
        Me.Check_f4.Margin = New System.Windows.Forms.Padding(4)
        Me.Check_f4.Name = "Check_f4"
        Me.Check_f4.Size = New System.Drawing.Size(18, 17)
        Me.Check_f4.TabIndex = 256
        Me.Check_f4.UseVisualStyleBackColor = True
        '
        'VerificationControl5
        '
        Me.VerificationControl5.Active = True
        Me.VerificationControl5.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Guna2Transition1.SetDecoration(Me.VerificationControl5, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.VerificationControl5.Location = New System.Drawing.Point(45, 4)
        Me.VerificationControl5.Margin = New System.Windows.Forms.Padding(60, 54, 60, 54)
        Me.VerificationControl5.Name = "VerificationControl5"
        Me.VerificationControl5.ReaderSerialNumber = "00000000-0000-0000-0000-000000000000"
        Me.VerificationControl5.Size = New System.Drawing.Size(55, 58)
        Me.VerificationControl5.TabIndex = 255
        '
        'txtRecherche_carte_eleve
        '
        Me.txtRecherche_carte_eleve.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRecherche_carte_eleve.BackColor = System.Drawing.Color.Transparent
        Me.txtRecherche_carte_eleve.BorderColor = System.Drawing.Color.DarkGray
        Me.txtRecherche_carte_eleve.BorderRadius = 12
        Me.txtRecherche_carte_eleve.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRecherche_carte_eleve.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtRecherche_carte_eleve, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtRecherche_carte_eleve.DefaultText = ""
        Me.txtRecherche_carte_eleve.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtRecherche_carte_eleve.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtRecherche_carte_eleve.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtRecherche_carte_eleve.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtRecherche_carte_eleve.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtRecherche_carte_eleve.FocusedState.ForeColor = System.Drawing.Color.Chocolate
        Me.txtRecherche_carte_eleve.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtRecherche_carte_eleve.ForeColor = System.Drawing.Color.Chocolate
        Me.txtRecherche_carte_eleve.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtRecherche_carte_eleve.IconRight = My.Resources.Resources.streamline_icon_interface_search_48x48
        Me.txtRecherche_carte_eleve.IconRightCursor = System.Windows.Forms.Cursors.Hand
        Me.txtRecherche_carte_eleve.IconRightOffset = New System.Drawing.Point(10, 0)
        Me.txtRecherche_carte_eleve.Location = New System.Drawing.Point(13, 10)
        Me.txtRecherche_carte_eleve.Margin = New System.Windows.Forms.Padding(5, 7, 11, 7)
        Me.txtRecherche_carte_eleve.Name = "txtRecherche_carte_eleve"
        Me.txtRecherche_carte_eleve.PlaceholderForeColor = System.Drawing.Color.DarkGray
        Me.txtRecherche_carte_eleve.PlaceholderText = "Veuillez entrer le nom"
        Me.txtRecherche_carte_eleve.SelectedText = ""
        Me.txtRecherche_carte_eleve.Size = New System.Drawing.Size(999, 40)
        Me.txtRecherche_carte_eleve.TabIndex = 43
        '
        'btnTerminer
        '
        Me.btnTerminer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTerminer.BackColor = System.Drawing.Color.Transparent
        Me.btnTerminer.BorderColor = System.Drawing.Color.Silver
        Me.btnTerminer.BorderRadius = 12
        Me.btnTerminer.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.btnTerminer.CheckedState.FillColor2 = System.Drawing.Color.Chocolate
        Me.Guna2Transition1.SetDecoration(Me.btnTerminer, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.btnTerminer.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnTerminer.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnTerminer.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnTerminer.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnTerminer.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnTerminer.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.btnTerminer.FillColor2 = System.Drawing.Color.SteelBlue
        Me.btnTerminer.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnTerminer.ForeColor = System.Drawing.Color.White
        Me.btnTerminer.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnTerminer.Location = New System.Drawing.Point(1016, 660)
        Me.btnTerminer.Margin = New System.Windows.Forms.Padding(2)
        Me.btnTerminer.Name = "btnTerminer"
        Me.btnTerminer.PressedColor = System.Drawing.Color.Peru
        Me.btnTerminer.Size = New System.Drawing.Size(185, 48)
        Me.btnTerminer.TabIndex = 44
        Me.btnTerminer.Text = "Terminer"
        '
        'Guna2Panel1
        '
        Me.Guna2Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Panel1.BorderRadius = 12
        Me.Guna2Panel1.Controls.Add(Me.Report_Carte_Eleve)
        Me.Guna2Panel1.Controls.Add(Me.Label151)
        Me.Guna2Transition1.SetDecoration(Me.Guna2Panel1, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2Panel1.FillColor = System.Drawing.Color.White
        Me.Guna2Panel1.Location = New System.Drawing.Point(424, 84)
        Me.Guna2Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Guna2Panel1.Name = "Guna2Panel1"
        Me.Guna2Panel1.Size = New System.Drawing.Size(777, 570)
        Me.Guna2Panel1.TabIndex = 42
        '
        'Report_Carte_Eleve
        '
        Me.Report_Carte_Eleve.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Report_Carte_Eleve.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Guna2Transition1.SetDecoration(Me.Report_Carte_Eleve, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Report_Carte_Eleve.Location = New System.Drawing.Point(5, 58)
        Me.Report_Carte_Eleve.Margin = New System.Windows.Forms.Padding(4)
        Me.Report_Carte_Eleve.Name = "Report_Carte_Eleve"
        Me.Report_Carte_Eleve.Size = New System.Drawing.Size(771, 492)
        Me.Report_Carte_Eleve.TabIndex = 251
        '
        'Label151
        '
        Me.Label151.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label151.AutoSize = True
        Me.Guna2Transition1.SetDecoration(Me.Label151, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label151.Font = New System.Drawing.Font("Segoe UI Black", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label151.Location = New System.Drawing.Point(4, 11)
        Me.Label151.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(194, 32)
        Me.Label151.TabIndex = 35
        Me.Label151.Text = "CARTE D'ELEVE"
        '
        'Guna2Panel3
        '
        Me.Guna2Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Panel3.BorderRadius = 12
        Me.Guna2Panel3.Controls.Add(Me.tableLayoutPanel1)
        Me.Guna2Transition1.SetDecoration(Me.Guna2Panel3, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2Panel3.FillColor = System.Drawing.Color.White
        Me.Guna2Panel3.Location = New System.Drawing.Point(21, 84)
        Me.Guna2Panel3.Margin = New System.Windows.Forms.Padding(4)
        Me.Guna2Panel3.Name = "Guna2Panel3"
        Me.Guna2Panel3.Size = New System.Drawing.Size(388, 645)
        Me.Guna2Panel3.TabIndex = 41
        '
        'tableLayoutPanel1
        '
        Me.tableLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tableLayoutPanel1.ColumnCount = 1
        Me.tableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tableLayoutPanel1.Controls.Add(Me.Label125, 0, 0)
        Me.tableLayoutPanel1.Controls.Add(Me.txtPrenom, 0, 3)
        Me.tableLayoutPanel1.Controls.Add(Me.Label149, 0, 2)
        Me.tableLayoutPanel1.Controls.Add(Me.Label150, 0, 4)
        Me.tableLayoutPanel1.Controls.Add(Me.picPhoto, 0, 6)
        Me.tableLayoutPanel1.Controls.Add(Me.BtnRFID, 0, 7)
        Me.tableLayoutPanel1.Controls.Add(Me.txtRFID, 0, 8)
        Me.tableLayoutPanel1.Controls.Add(Me.txtId_eleve_c, 0, 5)
        Me.tableLayoutPanel1.Controls.Add(Me.BtnGenererCarte, 0, 9)
        Me.tableLayoutPanel1.Controls.Add(Me.txtnom, 0, 1)
        Me.Guna2Transition1.SetDecoration(Me.tableLayoutPanel1, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.tableLayoutPanel1.Location = New System.Drawing.Point(12, 9)
        Me.tableLayoutPanel1.Margin = New System.Windows.Forms.Padding(4)
        Me.tableLayoutPanel1.Name = "tableLayoutPanel1"
        Me.tableLayoutPanel1.RowCount = 10
        Me.tableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 53.0!))
        Me.tableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 53.0!))
        Me.tableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 57.0!))
        Me.tableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 221.0!))
        Me.tableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 58.0!))
        Me.tableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 59.0!))
        Me.tableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 51.0!))
        Me.tableLayoutPanel1.Size = New System.Drawing.Size(348, 627)
        Me.tableLayoutPanel1.TabIndex = 38
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Guna2Transition1.SetDecoration(Me.Label125, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label125.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label125.Location = New System.Drawing.Point(4, 0)
        Me.Label125.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(146, 23)
        Me.Label125.TabIndex = 4
        Me.Label125.Text = "Nom && Post-nom"
        '
        'txtPrenom
        '
        Me.txtPrenom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPrenom.BackColor = System.Drawing.Color.Transparent
        Me.txtPrenom.BorderColor = System.Drawing.Color.DarkGray
        Me.txtPrenom.BorderRadius = 6
        Me.txtPrenom.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtPrenom, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtPrenom.DefaultText = ""
        Me.txtPrenom.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtPrenom.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtPrenom.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtPrenom.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtPrenom.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPrenom.FocusedState.ForeColor = System.Drawing.Color.Chocolate
        Me.txtPrenom.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtPrenom.ForeColor = System.Drawing.Color.Chocolate
        Me.txtPrenom.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPrenom.Location = New System.Drawing.Point(5, 111)
        Me.txtPrenom.Margin = New System.Windows.Forms.Padding(5, 7, 11, 7)
        Me.txtPrenom.Name = "txtPrenom"
        Me.txtPrenom.PlaceholderForeColor = System.Drawing.Color.DarkGray
        Me.txtPrenom.PlaceholderText = "Zone en lecture seule"
        Me.txtPrenom.SelectedText = ""
        Me.txtPrenom.Size = New System.Drawing.Size(332, 38)
        Me.txtPrenom.TabIndex = 2
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Guna2Transition1.SetDecoration(Me.Label149, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label149.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label149.Location = New System.Drawing.Point(4, 79)
        Me.Label149.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(70, 23)
        Me.Label149.TabIndex = 4
        Me.Label149.Text = "Prénom"
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Guna2Transition1.SetDecoration(Me.Label150, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label150.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label150.Location = New System.Drawing.Point(4, 157)
        Me.Label150.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(57, 23)
        Me.Label150.TabIndex = 4
        Me.Label150.Text = "Classe"
        '
        'picPhoto
        '
        Me.picPhoto.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.picPhoto.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.picPhoto, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.picPhoto.Image = My.Resources.Resources.graduating_student
        Me.picPhoto.Location = New System.Drawing.Point(85, 261)
        Me.picPhoto.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.picPhoto.Name = "picPhoto"
        Me.picPhoto.Size = New System.Drawing.Size(177, 174)
        Me.picPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picPhoto.TabIndex = 87
        Me.picPhoto.TabStop = False
        '
        'BtnRFID
        '
        Me.BtnRFID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnRFID.BackColor = System.Drawing.Color.Transparent
        Me.BtnRFID.BorderColor = System.Drawing.Color.Silver
        Me.BtnRFID.BorderRadius = 8
        Me.BtnRFID.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.BtnRFID.CheckedState.FillColor2 = System.Drawing.Color.Chocolate
        Me.Guna2Transition1.SetDecoration(Me.BtnRFID, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.BtnRFID.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnRFID.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.BtnRFID.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnRFID.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnRFID.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.BtnRFID.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.BtnRFID.FillColor2 = System.Drawing.Color.SteelBlue
        Me.BtnRFID.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BtnRFID.ForeColor = System.Drawing.Color.White
        Me.BtnRFID.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.BtnRFID.Location = New System.Drawing.Point(3, 461)
        Me.BtnRFID.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BtnRFID.Name = "BtnRFID"
        Me.BtnRFID.PressedColor = System.Drawing.Color.Peru
        Me.BtnRFID.Size = New System.Drawing.Size(342, 36)
        Me.BtnRFID.TabIndex = 37
        Me.BtnRFID.Text = "Lire RFID"
        '
        'txtRFID
        '
        Me.txtRFID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRFID.BackColor = System.Drawing.Color.Transparent
        Me.txtRFID.BorderColor = System.Drawing.Color.DarkGray
        Me.txtRFID.BorderRadius = 6
        Me.txtRFID.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRFID.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtRFID, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtRFID.DefaultText = ""
        Me.txtRFID.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtRFID.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtRFID.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtRFID.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtRFID.Enabled = False
        Me.txtRFID.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtRFID.FocusedState.ForeColor = System.Drawing.Color.Chocolate
        Me.txtRFID.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtRFID.ForeColor = System.Drawing.Color.Chocolate
        Me.txtRFID.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtRFID.Location = New System.Drawing.Point(5, 524)
        Me.txtRFID.Margin = New System.Windows.Forms.Padding(5, 7, 11, 7)
        Me.txtRFID.Name = "txtRFID"
        Me.txtRFID.PlaceholderForeColor = System.Drawing.Color.DarkGray
        Me.txtRFID.PlaceholderText = "veuillez scanner la carte RFID"
        Me.txtRFID.SelectedText = ""
        Me.txtRFID.Size = New System.Drawing.Size(332, 38)
        Me.txtRFID.TabIndex = 2
        '
        'txtId_eleve_c
        '
        Me.txtId_eleve_c.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtId_eleve_c.BackColor = System.Drawing.Color.Transparent
        Me.txtId_eleve_c.BorderColor = System.Drawing.Color.DarkGray
        Me.txtId_eleve_c.BorderRadius = 6
        Me.txtId_eleve_c.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtId_eleve_c, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtId_eleve_c.DefaultText = ""
        Me.txtId_eleve_c.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtId_eleve_c.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtId_eleve_c.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtId_eleve_c.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtId_eleve_c.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtId_eleve_c.FocusedState.ForeColor = System.Drawing.Color.Chocolate
        Me.txtId_eleve_c.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtId_eleve_c.ForeColor = System.Drawing.Color.Chocolate
        Me.txtId_eleve_c.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtId_eleve_c.Location = New System.Drawing.Point(5, 188)
        Me.txtId_eleve_c.Margin = New System.Windows.Forms.Padding(5, 7, 11, 7)
        Me.txtId_eleve_c.Name = "txtId_eleve_c"
        Me.txtId_eleve_c.PlaceholderForeColor = System.Drawing.Color.DarkGray
        Me.txtId_eleve_c.PlaceholderText = "Zone en lecture seule"
        Me.txtId_eleve_c.SelectedText = ""
        Me.txtId_eleve_c.Size = New System.Drawing.Size(332, 38)
        Me.txtId_eleve_c.TabIndex = 2
        '
        'BtnGenererCarte
        '
        Me.BtnGenererCarte.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.BtnGenererCarte.BackColor = System.Drawing.Color.Transparent
        Me.BtnGenererCarte.BorderColor = System.Drawing.Color.Silver
        Me.BtnGenererCarte.BorderRadius = 8
        Me.BtnGenererCarte.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.BtnGenererCarte.CheckedState.FillColor2 = System.Drawing.Color.Chocolate
        Me.Guna2Transition1.SetDecoration(Me.BtnGenererCarte, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.BtnGenererCarte.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnGenererCarte.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.BtnGenererCarte.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnGenererCarte.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnGenererCarte.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.BtnGenererCarte.Enabled = False
        Me.BtnGenererCarte.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.BtnGenererCarte.FillColor2 = System.Drawing.Color.SteelBlue
        Me.BtnGenererCarte.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BtnGenererCarte.ForeColor = System.Drawing.Color.White
        Me.BtnGenererCarte.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.BtnGenererCarte.Location = New System.Drawing.Point(51, 578)
        Me.BtnGenererCarte.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BtnGenererCarte.Name = "BtnGenererCarte"
        Me.BtnGenererCarte.PressedColor = System.Drawing.Color.Peru
        Me.BtnGenererCarte.Size = New System.Drawing.Size(245, 42)
        Me.BtnGenererCarte.TabIndex = 37
        Me.BtnGenererCarte.Text = "Generer l'aperçu"
        '
        'txtnom
        '
        Me.txtnom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtnom.BackColor = System.Drawing.Color.Transparent
        Me.txtnom.BorderColor = System.Drawing.Color.DarkGray
        Me.txtnom.BorderRadius = 6
        Me.txtnom.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtnom, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtnom.DefaultText = ""
        Me.txtnom.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtnom.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtnom.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtnom.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtnom.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtnom.FocusedState.ForeColor = System.Drawing.Color.Chocolate
        Me.txtnom.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtnom.ForeColor = System.Drawing.Color.Chocolate
        Me.txtnom.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtnom.Location = New System.Drawing.Point(5, 33)
        Me.txtnom.Margin = New System.Windows.Forms.Padding(5, 7, 11, 7)
        Me.txtnom.Name = "txtnom"
        Me.txtnom.PlaceholderForeColor = System.Drawing.Color.DarkGray
        Me.txtnom.PlaceholderText = "Zone en lecture seule"
        Me.txtnom.SelectedText = ""
        Me.txtnom.Size = New System.Drawing.Size(332, 38)
        Me.txtnom.TabIndex = 0
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources16.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "add-user.png")
        Me.ImageList2.Images.SetKeyName(1, "followers.png")
        Me.ImageList2.Images.SetKeyName(2, "analytics.png")
        Me.ImageList2.Images.SetKeyName(3, "archive (1).png")
        '
        'T_Finance
        '
        Me.T_Finance.BackColor = System.Drawing.SystemColors.Control
        Me.T_Finance.Controls.Add(Me.Guna2Panel2)
        Me.Guna2Transition1.SetDecoration(Me.T_Finance, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.T_Finance.ImageKey = "money-bag.png"
        Me.T_Finance.Location = New System.Drawing.Point(254, 4)
        Me.T_Finance.Margin = New System.Windows.Forms.Padding(2)
        Me.T_Finance.Name = "T_Finance"
        Me.T_Finance.Padding = New System.Windows.Forms.Padding(2)
        Me.T_Finance.Size = New System.Drawing.Size(1264, 789)
        Me.T_Finance.TabIndex = 2
        Me.T_Finance.Text = "Finance"
        '
        'Guna2Panel2
        '
        Me.Guna2Panel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Panel2.BorderRadius = 12
        Me.Guna2Panel2.BorderThickness = 1
        Me.Guna2Panel2.Controls.Add(Me.Guna2TabControl1)
        Me.Guna2Panel2.CustomBorderColor = System.Drawing.Color.DimGray
        Me.Guna2Transition1.SetDecoration(Me.Guna2Panel2, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2Panel2.FillColor = System.Drawing.Color.Transparent
        Me.Guna2Panel2.Location = New System.Drawing.Point(35, 0)
        Me.Guna2Panel2.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2Panel2.Name = "Guna2Panel2"
        Me.Guna2Panel2.Size = New System.Drawing.Size(1217, 793)
        Me.Guna2Panel2.TabIndex = 4
        '
        'Guna2TabControl1
        '
        Me.Guna2TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2TabControl1.Controls.Add(Me.TabPage22)
        Me.Guna2TabControl1.Controls.Add(Me.TabPage2)
        Me.Guna2TabControl1.Controls.Add(Me.TabPage23)
    End Sub
End Class
