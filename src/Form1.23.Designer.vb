Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart23()
        '
        'dtgv_Ecole_
        '
        Me.dtgv_Ecole_.Size = New System.Drawing.Size(1224, 217)
        Me.dtgv_Ecole_.TabIndex = 96
        Me.dtgv_Ecole_.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_Ecole_.ThemeStyle.AlternatingRowsStyle.Font = Nothing
        Me.dtgv_Ecole_.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.Empty
        Me.dtgv_Ecole_.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.Empty
        Me.dtgv_Ecole_.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.Empty
        Me.dtgv_Ecole_.ThemeStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_Ecole_.ThemeStyle.GridColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.dtgv_Ecole_.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtgv_Ecole_.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dtgv_Ecole_.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtgv_Ecole_.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.White
        Me.dtgv_Ecole_.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dtgv_Ecole_.ThemeStyle.HeaderStyle.Height = 50
        Me.dtgv_Ecole_.ThemeStyle.ReadOnly = True
        Me.dtgv_Ecole_.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_Ecole_.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dtgv_Ecole_.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtgv_Ecole_.ThemeStyle.RowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.dtgv_Ecole_.ThemeStyle.RowsStyle.Height = 40
        Me.dtgv_Ecole_.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtgv_Ecole_.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        '
        'DataGridViewTextBoxColumn54
        '
        DataGridViewTextBoxColumn54.FillWeight = 150.0!
        DataGridViewTextBoxColumn54.HeaderText = "id"
        DataGridViewTextBoxColumn54.Name = "DataGridViewTextBoxColumn54"
        DataGridViewTextBoxColumn54.ReadOnly = True
        DataGridViewTextBoxColumn54.Visible = False
        '
        'DataGridViewTextBoxColumn61
        '
        DataGridViewTextBoxColumn61.FillWeight = 250.0!
        DataGridViewTextBoxColumn61.HeaderText = "Nom de l'école"
        DataGridViewTextBoxColumn61.Name = "DataGridViewTextBoxColumn61"
        DataGridViewTextBoxColumn61.ReadOnly = True
        '
        'DataGridViewTextBoxColumn62
        '
        DataGridViewTextBoxColumn62.FillWeight = 200.0!
        DataGridViewTextBoxColumn62.HeaderText = " Résponsable"
        DataGridViewTextBoxColumn62.Name = "DataGridViewTextBoxColumn62"
        DataGridViewTextBoxColumn62.ReadOnly = True
        '
        'DataGridViewTextBoxColumn63
        '
        DataGridViewTextBoxColumn63.FillWeight = 150.0!
        DataGridViewTextBoxColumn63.HeaderText = "contact"
        DataGridViewTextBoxColumn63.Name = "DataGridViewTextBoxColumn63"
        DataGridViewTextBoxColumn63.ReadOnly = True
        '
        'DataGridViewTextBoxColumn64
        '
        DataGridViewTextBoxColumn64.HeaderText = "Ville"
        DataGridViewTextBoxColumn64.Name = "DataGridViewTextBoxColumn64"
        DataGridViewTextBoxColumn64.ReadOnly = True
        '
        'DataGridViewTextBoxColumn65
        '
        DataGridViewTextBoxColumn65.HeaderText = "Commune"
        DataGridViewTextBoxColumn65.Name = "DataGridViewTextBoxColumn65"
        DataGridViewTextBoxColumn65.ReadOnly = True
        '
        'Guna2GradientButton39
        '
        Me.Guna2GradientButton39.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Guna2GradientButton39.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton39.BorderColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.Guna2GradientButton39.BorderRadius = 12
        Me.Guna2GradientButton39.BorderThickness = 2
        Me.Guna2Transition1.SetDecoration(Me.Guna2GradientButton39, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2GradientButton39.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton39.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton39.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton39.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton39.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton39.FillColor = System.Drawing.Color.White
        Me.Guna2GradientButton39.FillColor2 = System.Drawing.Color.White
        Me.Guna2GradientButton39.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton39.ForeColor = System.Drawing.Color.Black
        Me.Guna2GradientButton39.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.Guna2GradientButton39.Image = My.Resources.Resources.back
        Me.Guna2GradientButton39.Location = New System.Drawing.Point(968, 389)
        Me.Guna2GradientButton39.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton39.Name = "Guna2GradientButton39"
        Me.Guna2GradientButton39.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton39.Size = New System.Drawing.Size(168, 41)
        Me.Guna2GradientButton39.TabIndex = 16
        Me.Guna2GradientButton39.Text = "Annuler"
        '
        'Guna2ImageButton25
        '
        Me.Guna2ImageButton25.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2Transition1.SetDecoration(Me.Guna2ImageButton25, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2ImageButton25.HoverState.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton25.Image = My.Resources.Resources.sync
        Me.Guna2ImageButton25.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton25.ImageRotate = 0!
        Me.Guna2ImageButton25.ImageSize = New System.Drawing.Size(25, 25)
        Me.Guna2ImageButton25.Location = New System.Drawing.Point(459, 21)
        Me.Guna2ImageButton25.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ImageButton25.Name = "Guna2ImageButton25"
        Me.Guna2ImageButton25.PressedState.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton25.Size = New System.Drawing.Size(62, 50)
        Me.Guna2ImageButton25.TabIndex = 106
        '
        'Label81
        '
        Me.Label81.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label81.AutoSize = True
        Me.Guna2Transition1.SetDecoration(Me.Label81, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label81.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.Black
        Me.Label81.Location = New System.Drawing.Point(394, 235)
        Me.Label81.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(67, 20)
        Me.Label81.TabIndex = 102
        Me.Label81.Text = "Adresse"
        '
        'Label110
        '
        Me.Label110.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label110.AutoSize = True
        Me.Guna2Transition1.SetDecoration(Me.Label110, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label110.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.ForeColor = System.Drawing.Color.Black
        Me.Label110.Location = New System.Drawing.Point(19, 362)
        Me.Label110.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(51, 20)
        Me.Label110.TabIndex = 102
        Me.Label110.Text = "E-mail"
        '
        'Guna2GradientButton32
        '
        Me.Guna2GradientButton32.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2GradientButton32.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton32.BorderColor = System.Drawing.Color.DimGray
        Me.Guna2GradientButton32.BorderRadius = 12
        Me.Guna2Transition1.SetDecoration(Me.Guna2GradientButton32, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2GradientButton32.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton32.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton32.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton32.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton32.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton32.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.Guna2GradientButton32.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Guna2GradientButton32.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton32.ForeColor = System.Drawing.Color.White
        Me.Guna2GradientButton32.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Guna2GradientButton32.Location = New System.Drawing.Point(1041, 21)
        Me.Guna2GradientButton32.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton32.Name = "Guna2GradientButton32"
        Me.Guna2GradientButton32.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton32.Size = New System.Drawing.Size(149, 41)
        Me.Guna2GradientButton32.TabIndex = 0
        Me.Guna2GradientButton32.Text = "+ Nouveau"
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.Guna2Transition1.SetDecoration(Me.CheckBox5, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.CheckBox5.ForeColor = System.Drawing.Color.Black
        Me.CheckBox5.Location = New System.Drawing.Point(691, 29)
        Me.CheckBox5.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(116, 22)
        Me.CheckBox5.TabIndex = 99
        Me.CheckBox5.Text = "CheckBox5"
        Me.CheckBox5.UseVisualStyleBackColor = True
        Me.CheckBox5.Visible = False
        '
        'logo
        '
        Me.logo.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.logo.BorderRadius = 6
        Me.logo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Guna2Transition1.SetDecoration(Me.logo, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.logo.FillColor = System.Drawing.Color.Transparent
        Me.logo.Image = My.Resources.Resources.sign__1_
        Me.logo.ImageRotate = 0!
        Me.logo.Location = New System.Drawing.Point(1038, 115)
        Me.logo.Margin = New System.Windows.Forms.Padding(2)
        Me.logo.Name = "logo"
        Me.logo.Size = New System.Drawing.Size(122, 112)
        Me.logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.logo.TabIndex = 97
        Me.logo.TabStop = False
        '
        'btnValide_shop
        '
        Me.btnValide_shop.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnValide_shop.BackColor = System.Drawing.Color.Transparent
        Me.btnValide_shop.BorderColor = System.Drawing.Color.DimGray
        Me.btnValide_shop.BorderRadius = 12
        Me.Guna2Transition1.SetDecoration(Me.btnValide_shop, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.btnValide_shop.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnValide_shop.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnValide_shop.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnValide_shop.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnValide_shop.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnValide_shop.Enabled = False
        Me.btnValide_shop.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.btnValide_shop.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.btnValide_shop.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.btnValide_shop.ForeColor = System.Drawing.Color.White
        Me.btnValide_shop.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnValide_shop.Location = New System.Drawing.Point(763, 389)
        Me.btnValide_shop.Margin = New System.Windows.Forms.Padding(2)
        Me.btnValide_shop.Name = "btnValide_shop"
        Me.btnValide_shop.PressedColor = System.Drawing.Color.Peru
        Me.btnValide_shop.Size = New System.Drawing.Size(178, 41)
        Me.btnValide_shop.TabIndex = 15
        Me.btnValide_shop.Text = "Valider"
        '
        'Guna2Separator9
        '
        Me.Guna2Separator9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Separator9.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Guna2Separator9, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2Separator9.FillColor = System.Drawing.Color.SlateGray
        Me.Guna2Separator9.FillStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Guna2Separator9.Location = New System.Drawing.Point(1, 435)
        Me.Guna2Separator9.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2Separator9.Name = "Guna2Separator9"
        Me.Guna2Separator9.Size = New System.Drawing.Size(1230, 12)
        Me.Guna2Separator9.TabIndex = 93
        '
        'Guna2Separator10
        '
        Me.Guna2Separator10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Separator10.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Guna2Separator10, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2Separator10.FillColor = System.Drawing.Color.SlateGray
        Me.Guna2Separator10.FillStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Guna2Separator10.Location = New System.Drawing.Point(-5, 74)
        Me.Guna2Separator10.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2Separator10.Name = "Guna2Separator10"
        Me.Guna2Separator10.Size = New System.Drawing.Size(1236, 12)
        Me.Guna2Separator10.TabIndex = 93
        '
        'Label112
        '
        Me.Label112.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label112.AutoSize = True
        Me.Label112.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label112, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label112.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.ForeColor = System.Drawing.Color.Black
        Me.Label112.Location = New System.Drawing.Point(392, 160)
        Me.Label112.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(75, 20)
        Me.Label112.TabIndex = 92
        Me.Label112.Text = "Province"
        '
        'Label113
        '
        Me.Label113.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label113.AutoSize = True
        Me.Label113.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label113, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label113.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.ForeColor = System.Drawing.Color.Black
        Me.Label113.Location = New System.Drawing.Point(983, 302)
        Me.Label113.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(82, 20)
        Me.Label113.TabIndex = 92
        Me.Label113.Text = "Agrément"
        '
        'Label114
        '
        Me.Label114.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label114.AutoSize = True
        Me.Label114.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label114, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label114.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.ForeColor = System.Drawing.Color.Black
        Me.Label114.Location = New System.Drawing.Point(694, 302)
        Me.Label114.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(75, 20)
        Me.Label114.TabIndex = 92
        Me.Label114.Text = "N° PERM."
        '
        'Label147
        '
        Me.Label147.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label147.AutoSize = True
        Me.Label147.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label147, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label147.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label147.ForeColor = System.Drawing.Color.Black
        Me.Label147.Location = New System.Drawing.Point(983, 235)
        Me.Label147.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(121, 20)
        Me.Label147.TabIndex = 92
        Me.Label147.Text = "Code Province"
        '
        'Label146
        '
        Me.Label146.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label146.AutoSize = True
        Me.Label146.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label146, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label146.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label146.ForeColor = System.Drawing.Color.Black
        Me.Label146.Location = New System.Drawing.Point(695, 235)
        Me.Label146.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(85, 20)
        Me.Label146.TabIndex = 92
        Me.Label146.Text = "Commune"
        '
        'Label115
        '
        Me.Label115.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label115.AutoSize = True
        Me.Label115.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label115, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label115.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.ForeColor = System.Drawing.Color.Black
        Me.Label115.Location = New System.Drawing.Point(695, 160)
        Me.Label115.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(39, 20)
        Me.Label115.TabIndex = 92
        Me.Label115.Text = "Ville"
        '
        'Label116
        '
        Me.Label116.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label116.AutoSize = True
        Me.Label116.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label116, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label116.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label116.ForeColor = System.Drawing.Color.Black
        Me.Label116.Location = New System.Drawing.Point(691, 90)
        Me.Label116.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(52, 20)
        Me.Label116.TabIndex = 92
        Me.Label116.Text = "IDNAT"
        '
        'Label118
        '
        Me.Label118.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label118.AutoSize = True
        Me.Label118.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label118, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label118.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.ForeColor = System.Drawing.Color.Black
        Me.Label118.Location = New System.Drawing.Point(19, 295)
        Me.Label118.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(70, 20)
        Me.Label118.TabIndex = 92
        Me.Label118.Text = "Contact"
        '
        'Label119
        '
        Me.Label119.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label119.AutoSize = True
        Me.Label119.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label119, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label119.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.ForeColor = System.Drawing.Color.Black
        Me.Label119.Location = New System.Drawing.Point(19, 222)
        Me.Label119.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(122, 20)
        Me.Label119.TabIndex = 92
        Me.Label119.Text = "Nom du Gerant"
        '
        'Label120
        '
        Me.Label120.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label120.AutoSize = True
        Me.Label120.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label120, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label120.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label120.ForeColor = System.Drawing.Color.Black
        Me.Label120.Location = New System.Drawing.Point(1069, 90)
        Me.Label120.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(55, 20)
        Me.Label120.TabIndex = 91
        Me.Label120.Text = "LOGO"
        '
        'Label121
        '
        Me.Label121.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label121.AutoSize = True
        Me.Label121.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label121, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label121.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.ForeColor = System.Drawing.Color.Black
        Me.Label121.Location = New System.Drawing.Point(392, 90)
        Me.Label121.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(57, 20)
        Me.Label121.TabIndex = 91
        Me.Label121.Text = "RCCM"
        '
        'Label122
        '
        Me.Label122.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label122.AutoSize = True
        Me.Label122.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label122, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label122.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label122.ForeColor = System.Drawing.Color.Black
        Me.Label122.Location = New System.Drawing.Point(19, 155)
        Me.Label122.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(120, 20)
        Me.Label122.TabIndex = 91
        Me.Label122.Text = "Nom de l'école"
        '
        'Label123
        '
        Me.Label123.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label123.AutoSize = True
        Me.Label123.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label123, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label123.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.ForeColor = System.Drawing.Color.Black
        Me.Label123.Location = New System.Drawing.Point(19, 94)
        Me.Label123.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(22, 20)
        Me.Label123.TabIndex = 90
        Me.Label123.Text = "id"
        '
        'TxtAgrement_Ecole
        '
        Me.TxtAgrement_Ecole.AcceptsTab = True
        Me.TxtAgrement_Ecole.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TxtAgrement_Ecole.BackColor = System.Drawing.Color.White
        Me.TxtAgrement_Ecole.BorderColor = System.Drawing.Color.SlateGray
        Me.TxtAgrement_Ecole.BorderRadius = 6
        Me.TxtAgrement_Ecole.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.TxtAgrement_Ecole.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAgrement_Ecole.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.TxtAgrement_Ecole, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.TxtAgrement_Ecole.DefaultText = ""
        Me.TxtAgrement_Ecole.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.TxtAgrement_Ecole.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.TxtAgrement_Ecole.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.TxtAgrement_Ecole.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.TxtAgrement_Ecole.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtAgrement_Ecole.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.TxtAgrement_Ecole.ForeColor = System.Drawing.Color.Black
        Me.TxtAgrement_Ecole.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtAgrement_Ecole.Location = New System.Drawing.Point(987, 330)
        Me.TxtAgrement_Ecole.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.TxtAgrement_Ecole.Name = "TxtAgrement_Ecole"
        Me.TxtAgrement_Ecole.PlaceholderText = ""
        Me.TxtAgrement_Ecole.SelectedText = ""
        Me.TxtAgrement_Ecole.Size = New System.Drawing.Size(200, 39)
        Me.TxtAgrement_Ecole.TabIndex = 14
        '
        'txtProvince_Ecole
        '
        Me.txtProvince_Ecole.AcceptsTab = True
        Me.txtProvince_Ecole.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtProvince_Ecole.BackColor = System.Drawing.Color.White
        Me.txtProvince_Ecole.BorderColor = System.Drawing.Color.SlateGray
        Me.txtProvince_Ecole.BorderRadius = 6
        Me.txtProvince_Ecole.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtProvince_Ecole.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtProvince_Ecole.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtProvince_Ecole, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtProvince_Ecole.DefaultText = ""
        Me.txtProvince_Ecole.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtProvince_Ecole.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtProvince_Ecole.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtProvince_Ecole.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtProvince_Ecole.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtProvince_Ecole.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtProvince_Ecole.ForeColor = System.Drawing.Color.Black
        Me.txtProvince_Ecole.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtProvince_Ecole.Location = New System.Drawing.Point(395, 184)
        Me.txtProvince_Ecole.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtProvince_Ecole.Name = "txtProvince_Ecole"
        Me.txtProvince_Ecole.PlaceholderText = ""
        Me.txtProvince_Ecole.SelectedText = ""
        Me.txtProvince_Ecole.Size = New System.Drawing.Size(280, 39)
        Me.txtProvince_Ecole.TabIndex = 7
        '
        'txtcode_P_Ecole
        '
        Me.txtcode_P_Ecole.AcceptsTab = True
        Me.txtcode_P_Ecole.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtcode_P_Ecole.BackColor = System.Drawing.Color.White
        Me.txtcode_P_Ecole.BorderColor = System.Drawing.Color.SlateGray
        Me.txtcode_P_Ecole.BorderRadius = 6
        Me.txtcode_P_Ecole.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtcode_P_Ecole.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtcode_P_Ecole.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtcode_P_Ecole, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtcode_P_Ecole.DefaultText = ""
        Me.txtcode_P_Ecole.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtcode_P_Ecole.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtcode_P_Ecole.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtcode_P_Ecole.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtcode_P_Ecole.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtcode_P_Ecole.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtcode_P_Ecole.ForeColor = System.Drawing.Color.Black
        Me.txtcode_P_Ecole.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtcode_P_Ecole.Location = New System.Drawing.Point(987, 260)
        Me.txtcode_P_Ecole.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtcode_P_Ecole.Name = "txtcode_P_Ecole"
        Me.txtcode_P_Ecole.PlaceholderText = ""
        Me.txtcode_P_Ecole.SelectedText = ""
        Me.txtcode_P_Ecole.Size = New System.Drawing.Size(200, 39)
        Me.txtcode_P_Ecole.TabIndex = 13
        '
        'txtNum_Perm_Ecole
        '
        Me.txtNum_Perm_Ecole.AcceptsTab = True
        Me.txtNum_Perm_Ecole.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtNum_Perm_Ecole.BackColor = System.Drawing.Color.White
        Me.txtNum_Perm_Ecole.BorderColor = System.Drawing.Color.SlateGray
        Me.txtNum_Perm_Ecole.BorderRadius = 6
        Me.txtNum_Perm_Ecole.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtNum_Perm_Ecole.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNum_Perm_Ecole.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtNum_Perm_Ecole, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtNum_Perm_Ecole.DefaultText = ""
        Me.txtNum_Perm_Ecole.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtNum_Perm_Ecole.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtNum_Perm_Ecole.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNum_Perm_Ecole.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNum_Perm_Ecole.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNum_Perm_Ecole.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtNum_Perm_Ecole.ForeColor = System.Drawing.Color.Black
        Me.txtNum_Perm_Ecole.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNum_Perm_Ecole.Location = New System.Drawing.Point(699, 330)
        Me.txtNum_Perm_Ecole.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtNum_Perm_Ecole.Name = "txtNum_Perm_Ecole"
        Me.txtNum_Perm_Ecole.PlaceholderText = ""
        Me.txtNum_Perm_Ecole.SelectedText = ""
        Me.txtNum_Perm_Ecole.Size = New System.Drawing.Size(270, 39)
        Me.txtNum_Perm_Ecole.TabIndex = 12
        '
        'txtCommune_Ecole
        '
        Me.txtCommune_Ecole.AcceptsTab = True
        Me.txtCommune_Ecole.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtCommune_Ecole.BackColor = System.Drawing.Color.White
        Me.txtCommune_Ecole.BorderColor = System.Drawing.Color.SlateGray
        Me.txtCommune_Ecole.BorderRadius = 6
        Me.txtCommune_Ecole.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtCommune_Ecole.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCommune_Ecole.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtCommune_Ecole, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtCommune_Ecole.DefaultText = ""
        Me.txtCommune_Ecole.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtCommune_Ecole.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtCommune_Ecole.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtCommune_Ecole.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtCommune_Ecole.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtCommune_Ecole.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtCommune_Ecole.ForeColor = System.Drawing.Color.Black
        Me.txtCommune_Ecole.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtCommune_Ecole.Location = New System.Drawing.Point(699, 260)
        Me.txtCommune_Ecole.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtCommune_Ecole.Name = "txtCommune_Ecole"
        Me.txtCommune_Ecole.PlaceholderText = ""
        Me.txtCommune_Ecole.SelectedText = ""
        Me.txtCommune_Ecole.Size = New System.Drawing.Size(270, 39)
        Me.txtCommune_Ecole.TabIndex = 11
        '
        'txtVille_Ecole
        '
        Me.txtVille_Ecole.AcceptsTab = True
        Me.txtVille_Ecole.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtVille_Ecole.BackColor = System.Drawing.Color.White
        Me.txtVille_Ecole.BorderColor = System.Drawing.Color.SlateGray
        Me.txtVille_Ecole.BorderRadius = 6
        Me.txtVille_Ecole.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtVille_Ecole.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtVille_Ecole.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtVille_Ecole, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtVille_Ecole.DefaultText = ""
        Me.txtVille_Ecole.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtVille_Ecole.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtVille_Ecole.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtVille_Ecole.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtVille_Ecole.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtVille_Ecole.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtVille_Ecole.ForeColor = System.Drawing.Color.Black
        Me.txtVille_Ecole.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtVille_Ecole.Location = New System.Drawing.Point(699, 184)
        Me.txtVille_Ecole.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtVille_Ecole.Name = "txtVille_Ecole"
        Me.txtVille_Ecole.PlaceholderText = ""
        Me.txtVille_Ecole.SelectedText = ""
        Me.txtVille_Ecole.Size = New System.Drawing.Size(270, 39)
        Me.txtVille_Ecole.TabIndex = 10
        '
        'txtIDNAT
        '
        Me.txtIDNAT.AcceptsTab = True
        Me.txtIDNAT.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtIDNAT.BackColor = System.Drawing.Color.White
        Me.txtIDNAT.BorderColor = System.Drawing.Color.SlateGray
        Me.txtIDNAT.BorderRadius = 6
        Me.txtIDNAT.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtIDNAT.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIDNAT.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtIDNAT, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtIDNAT.DefaultText = ""
        Me.txtIDNAT.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtIDNAT.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtIDNAT.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtIDNAT.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtIDNAT.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtIDNAT.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtIDNAT.ForeColor = System.Drawing.Color.Black
        Me.txtIDNAT.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtIDNAT.Location = New System.Drawing.Point(694, 115)
        Me.txtIDNAT.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtIDNAT.Name = "txtIDNAT"
        Me.txtIDNAT.PlaceholderText = ""
        Me.txtIDNAT.SelectedText = ""
        Me.txtIDNAT.Size = New System.Drawing.Size(270, 39)
        Me.txtIDNAT.TabIndex = 9
        '
        'txtRCCM
        '
        Me.txtRCCM.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtRCCM.BackColor = System.Drawing.Color.White
        Me.txtRCCM.BorderColor = System.Drawing.Color.SlateGray
        Me.txtRCCM.BorderRadius = 6
        Me.txtRCCM.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtRCCM.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRCCM.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtRCCM, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtRCCM.DefaultText = ""
        Me.txtRCCM.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtRCCM.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtRCCM.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtRCCM.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtRCCM.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtRCCM.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtRCCM.ForeColor = System.Drawing.Color.Black
        Me.txtRCCM.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtRCCM.Location = New System.Drawing.Point(392, 115)
        Me.txtRCCM.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtRCCM.Name = "txtRCCM"
        Me.txtRCCM.PlaceholderText = ""
        Me.txtRCCM.SelectedText = ""
        Me.txtRCCM.Size = New System.Drawing.Size(284, 39)
        Me.txtRCCM.TabIndex = 6
        '
        'txtemail_Ecole
        '
        Me.txtemail_Ecole.AcceptsTab = True
        Me.txtemail_Ecole.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtemail_Ecole.BackColor = System.Drawing.Color.White
        Me.txtemail_Ecole.BorderColor = System.Drawing.Color.SlateGray
        Me.txtemail_Ecole.BorderRadius = 6
        Me.txtemail_Ecole.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtemail_Ecole.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtemail_Ecole, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtemail_Ecole.DefaultText = ""
        Me.txtemail_Ecole.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtemail_Ecole.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtemail_Ecole.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtemail_Ecole.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtemail_Ecole.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtemail_Ecole.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtemail_Ecole.ForeColor = System.Drawing.Color.Black
        Me.txtemail_Ecole.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtemail_Ecole.Location = New System.Drawing.Point(23, 388)
        Me.txtemail_Ecole.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtemail_Ecole.Name = "txtemail_Ecole"
        Me.txtemail_Ecole.PlaceholderText = ""
        Me.txtemail_Ecole.SelectedText = ""
        Me.txtemail_Ecole.Size = New System.Drawing.Size(652, 39)
        Me.txtemail_Ecole.TabIndex = 5
        '
        'txtadresse_shop
        '
        Me.txtadresse_shop.AcceptsTab = True
        Me.txtadresse_shop.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtadresse_shop.BackColor = System.Drawing.Color.White
        Me.txtadresse_shop.BorderColor = System.Drawing.Color.SlateGray
        Me.txtadresse_shop.BorderRadius = 6
        Me.txtadresse_shop.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtadresse_shop.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtadresse_shop, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtadresse_shop.DefaultText = ""
        Me.txtadresse_shop.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtadresse_shop.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtadresse_shop.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtadresse_shop.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtadresse_shop.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtadresse_shop.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtadresse_shop.ForeColor = System.Drawing.Color.Black
        Me.txtadresse_shop.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtadresse_shop.Location = New System.Drawing.Point(395, 258)
        Me.txtadresse_shop.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtadresse_shop.Multiline = True
        Me.txtadresse_shop.Name = "txtadresse_shop"
        Me.txtadresse_shop.PlaceholderText = ""
        Me.txtadresse_shop.SelectedText = ""
        Me.txtadresse_shop.Size = New System.Drawing.Size(280, 111)
        Me.txtadresse_shop.TabIndex = 8
        '
        'txtcontact_Ecole
        '
        Me.txtcontact_Ecole.AcceptsTab = True
        Me.txtcontact_Ecole.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtcontact_Ecole.BackColor = System.Drawing.Color.White
        Me.txtcontact_Ecole.BorderColor = System.Drawing.Color.SlateGray
        Me.txtcontact_Ecole.BorderRadius = 6
        Me.txtcontact_Ecole.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtcontact_Ecole.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtcontact_Ecole, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtcontact_Ecole.DefaultText = ""
        Me.txtcontact_Ecole.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtcontact_Ecole.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtcontact_Ecole.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtcontact_Ecole.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtcontact_Ecole.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtcontact_Ecole.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtcontact_Ecole.ForeColor = System.Drawing.Color.Black
        Me.txtcontact_Ecole.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtcontact_Ecole.Location = New System.Drawing.Point(23, 319)
        Me.txtcontact_Ecole.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtcontact_Ecole.Name = "txtcontact_Ecole"
        Me.txtcontact_Ecole.PlaceholderText = ""
        Me.txtcontact_Ecole.SelectedText = ""
        Me.txtcontact_Ecole.Size = New System.Drawing.Size(352, 39)
        Me.txtcontact_Ecole.TabIndex = 4
        '
        'txtnomGeran_Ecole
        '
        Me.txtnomGeran_Ecole.AcceptsTab = True
        Me.txtnomGeran_Ecole.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtnomGeran_Ecole.BackColor = System.Drawing.Color.White
        Me.txtnomGeran_Ecole.BorderColor = System.Drawing.Color.SlateGray
        Me.txtnomGeran_Ecole.BorderRadius = 6
        Me.txtnomGeran_Ecole.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtnomGeran_Ecole.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtnomGeran_Ecole, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtnomGeran_Ecole.DefaultText = ""
        Me.txtnomGeran_Ecole.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtnomGeran_Ecole.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtnomGeran_Ecole.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtnomGeran_Ecole.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtnomGeran_Ecole.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtnomGeran_Ecole.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtnomGeran_Ecole.ForeColor = System.Drawing.Color.Black
        Me.txtnomGeran_Ecole.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtnomGeran_Ecole.Location = New System.Drawing.Point(23, 248)
        Me.txtnomGeran_Ecole.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtnomGeran_Ecole.Name = "txtnomGeran_Ecole"
        Me.txtnomGeran_Ecole.PlaceholderText = ""
        Me.txtnomGeran_Ecole.SelectedText = ""
        Me.txtnomGeran_Ecole.Size = New System.Drawing.Size(352, 39)
        Me.txtnomGeran_Ecole.TabIndex = 3
        '
        'txtnomEcole
        '
        Me.txtnomEcole.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtnomEcole.BackColor = System.Drawing.Color.White
        Me.txtnomEcole.BorderColor = System.Drawing.Color.SlateGray
        Me.txtnomEcole.BorderRadius = 6
        Me.txtnomEcole.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtnomEcole.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtnomEcole, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtnomEcole.DefaultText = ""
        Me.txtnomEcole.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtnomEcole.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtnomEcole.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtnomEcole.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtnomEcole.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtnomEcole.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtnomEcole.ForeColor = System.Drawing.Color.Black
        Me.txtnomEcole.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtnomEcole.Location = New System.Drawing.Point(23, 180)
        Me.txtnomEcole.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtnomEcole.Name = "txtnomEcole"
        Me.txtnomEcole.PlaceholderText = ""
        Me.txtnomEcole.SelectedText = ""
        Me.txtnomEcole.Size = New System.Drawing.Size(352, 39)
        Me.txtnomEcole.TabIndex = 2
        '
        'txtrecherche_Shop
        '
        Me.txtrecherche_Shop.BorderColor = System.Drawing.Color.SlateGray
        Me.txtrecherche_Shop.BorderRadius = 6
        Me.txtrecherche_Shop.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtrecherche_Shop.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtrecherche_Shop, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtrecherche_Shop.DefaultText = ""
        Me.txtrecherche_Shop.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtrecherche_Shop.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtrecherche_Shop.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtrecherche_Shop.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtrecherche_Shop.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtrecherche_Shop.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtrecherche_Shop.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtrecherche_Shop.IconLeft = My.Resources.Resources.Rech
        Me.txtrecherche_Shop.IconLeftOffset = New System.Drawing.Point(10, 0)
        Me.txtrecherche_Shop.IconLeftSize = New System.Drawing.Size(15, 15)
        Me.txtrecherche_Shop.Location = New System.Drawing.Point(5, 29)
        Me.txtrecherche_Shop.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtrecherche_Shop.Name = "txtrecherche_Shop"
        Me.txtrecherche_Shop.PlaceholderForeColor = System.Drawing.Color.DimGray
        Me.txtrecherche_Shop.PlaceholderText = "Rechercher"
        Me.txtrecherche_Shop.SelectedText = ""
        Me.txtrecherche_Shop.Size = New System.Drawing.Size(439, 39)
        Me.txtrecherche_Shop.TabIndex = 89
    End Sub

End Class
