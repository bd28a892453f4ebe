Partial Class Form1
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart18()
        '
        'txtSigle_prom
        '
        Me.txtSigle_prom.AcceptsTab = True
        Me.txtSigle_prom.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtSigle_prom.BorderColor = System.Drawing.Color.SlateGray
        Me.txtSigle_prom.BorderRadius = 6
        Me.txtSigle_prom.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtSigle_prom.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtSigle_prom, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtSigle_prom.DefaultText = ""
        Me.txtSigle_prom.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtSigle_prom.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtSigle_prom.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtSigle_prom.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtSigle_prom.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSigle_prom.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtSigle_prom.ForeColor = System.Drawing.Color.Black
        Me.txtSigle_prom.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSigle_prom.Location = New System.Drawing.Point(257, 160)
        Me.txtSigle_prom.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtSigle_prom.Name = "txtSigle_prom"
        Me.txtSigle_prom.PlaceholderText = ""
        Me.txtSigle_prom.SelectedText = ""
        Me.txtSigle_prom.Size = New System.Drawing.Size(409, 39)
        Me.txtSigle_prom.TabIndex = 3
        '
        'txtDenom_prom
        '
        Me.txtDenom_prom.AcceptsTab = True
        Me.txtDenom_prom.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtDenom_prom.BorderColor = System.Drawing.Color.SlateGray
        Me.txtDenom_prom.BorderRadius = 6
        Me.txtDenom_prom.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtDenom_prom.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtDenom_prom, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtDenom_prom.DefaultText = ""
        Me.txtDenom_prom.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtDenom_prom.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtDenom_prom.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtDenom_prom.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtDenom_prom.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtDenom_prom.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtDenom_prom.ForeColor = System.Drawing.Color.Black
        Me.txtDenom_prom.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtDenom_prom.Location = New System.Drawing.Point(257, 98)
        Me.txtDenom_prom.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtDenom_prom.Name = "txtDenom_prom"
        Me.txtDenom_prom.PlaceholderText = ""
        Me.txtDenom_prom.SelectedText = ""
        Me.txtDenom_prom.Size = New System.Drawing.Size(409, 39)
        Me.txtDenom_prom.TabIndex = 2
        '
        'txtidPromotion_
        '
        Me.txtidPromotion_.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtidPromotion_.BorderColor = System.Drawing.Color.SlateGray
        Me.txtidPromotion_.BorderRadius = 6
        Me.txtidPromotion_.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtidPromotion_.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtidPromotion_, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtidPromotion_.DefaultText = ""
        Me.txtidPromotion_.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtidPromotion_.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtidPromotion_.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtidPromotion_.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtidPromotion_.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtidPromotion_.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtidPromotion_.ForeColor = System.Drawing.Color.Black
        Me.txtidPromotion_.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtidPromotion_.Location = New System.Drawing.Point(257, 39)
        Me.txtidPromotion_.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtidPromotion_.Name = "txtidPromotion_"
        Me.txtidPromotion_.PlaceholderText = ""
        Me.txtidPromotion_.ReadOnly = True
        Me.txtidPromotion_.SelectedText = ""
        Me.txtidPromotion_.Size = New System.Drawing.Size(282, 39)
        Me.txtidPromotion_.TabIndex = 1
        '
        'TabPage19
        '
        Me.TabPage19.BackColor = System.Drawing.Color.White
        Me.TabPage19.Controls.Add(Me.coCategorie_cours)
        Me.TabPage19.Controls.Add(Me.txtponderationCours_param)
        Me.TabPage19.Controls.Add(Me.Label182)
        Me.TabPage19.Controls.Add(Me.Label60)
        Me.TabPage19.Controls.Add(Me.Label57)
        Me.TabPage19.Controls.Add(Me.coclassparam)
        Me.TabPage19.Controls.Add(Me.Guna2ImageButton21)
        Me.TabPage19.Controls.Add(Me.btnAjoutercours)
        Me.TabPage19.Controls.Add(Me.ListBox2)
        Me.TabPage19.Controls.Add(Me.ListBox1)
        Me.TabPage19.Controls.Add(Me.Guna2GradientButton8)
        Me.TabPage19.Controls.Add(Me.Guna2GradientButton9)
        Me.TabPage19.Controls.Add(Me.Label68)
        Me.Guna2Transition1.SetDecoration(Me.TabPage19, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.TabPage19.ImageIndex = 4
        Me.TabPage19.Location = New System.Drawing.Point(4, 44)
        Me.TabPage19.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage19.Name = "TabPage19"
        Me.TabPage19.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage19.Size = New System.Drawing.Size(1139, 683)
        Me.TabPage19.TabIndex = 1
        Me.TabPage19.Text = "Création de cours"
        '
        'coCategorie_cours
        '
        Me.coCategorie_cours.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.coCategorie_cours.BackColor = System.Drawing.Color.Transparent
        Me.coCategorie_cours.BorderColor = System.Drawing.Color.DarkGray
        Me.coCategorie_cours.BorderRadius = 8
        Me.Guna2Transition1.SetDecoration(Me.coCategorie_cours, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.coCategorie_cours.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.coCategorie_cours.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.coCategorie_cours.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coCategorie_cours.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coCategorie_cours.FocusedState.FillColor = System.Drawing.Color.Transparent
        Me.coCategorie_cours.FocusedState.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coCategorie_cours.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.coCategorie_cours.ForeColor = System.Drawing.Color.Chocolate
        Me.coCategorie_cours.ItemHeight = 30
        Me.coCategorie_cours.Items.AddRange(New Object() {"Français", "Mathématiques", "Activités Instrumentales", "Activités d'eveil scientifique", "Activités d'eveil ésthetique"})
        Me.coCategorie_cours.ItemsAppearance.BackColor = System.Drawing.Color.White
        Me.coCategorie_cours.ItemsAppearance.ForeColor = System.Drawing.Color.Black
        Me.coCategorie_cours.Location = New System.Drawing.Point(461, 185)
        Me.coCategorie_cours.Margin = New System.Windows.Forms.Padding(2)
        Me.coCategorie_cours.Name = "coCategorie_cours"
        Me.coCategorie_cours.Size = New System.Drawing.Size(261, 36)
        Me.coCategorie_cours.TabIndex = 250
        '
        'txtponderationCours_param
        '
        Me.txtponderationCours_param.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtponderationCours_param.BackColor = System.Drawing.Color.Transparent
        Me.txtponderationCours_param.BorderColor = System.Drawing.Color.Silver
        Me.txtponderationCours_param.BorderRadius = 8
        Me.txtponderationCours_param.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtponderationCours_param.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtponderationCours_param, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtponderationCours_param.DefaultText = ""
        Me.txtponderationCours_param.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtponderationCours_param.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtponderationCours_param.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtponderationCours_param.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtponderationCours_param.Enabled = False
        Me.txtponderationCours_param.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtponderationCours_param.FocusedState.ForeColor = System.Drawing.Color.Chocolate
        Me.txtponderationCours_param.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtponderationCours_param.ForeColor = System.Drawing.Color.Chocolate
        Me.txtponderationCours_param.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtponderationCours_param.Location = New System.Drawing.Point(461, 295)
        Me.txtponderationCours_param.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        Me.txtponderationCours_param.Name = "txtponderationCours_param"
        Me.txtponderationCours_param.PlaceholderForeColor = System.Drawing.Color.DarkGray
        Me.txtponderationCours_param.PlaceholderText = ""
        Me.txtponderationCours_param.SelectedText = ""
        Me.txtponderationCours_param.Size = New System.Drawing.Size(261, 41)
        Me.txtponderationCours_param.TabIndex = 245
        '
        'Label182
        '
        Me.Label182.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label182.AutoSize = True
        Me.Label182.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label182, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label182.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label182.ForeColor = System.Drawing.Color.Black
        Me.Label182.Location = New System.Drawing.Point(460, 162)
        Me.Label182.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(95, 21)
        Me.Label182.TabIndex = 244
        Me.Label182.Text = "Categorie"
        '
        'Label60
        '
        Me.Label60.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label60.AutoSize = True
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label60, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label60.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.Black
        Me.Label60.Location = New System.Drawing.Point(460, 266)
        Me.Label60.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(112, 21)
        Me.Label60.TabIndex = 244
        Me.Label60.Text = "Ponderation"
        '
        'Label57
        '
        Me.Label57.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label57.AutoSize = True
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label57, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label57.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.Black
        Me.Label57.Location = New System.Drawing.Point(733, 15)
        Me.Label57.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(74, 21)
        Me.Label57.TabIndex = 124
        Me.Label57.Text = "Classe :"
        '
        'coclassparam
        '
        Me.coclassparam.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.coclassparam.BackColor = System.Drawing.Color.Transparent
        Me.coclassparam.BorderColor = System.Drawing.Color.DarkGray
        Me.coclassparam.BorderRadius = 8
        Me.Guna2Transition1.SetDecoration(Me.coclassparam, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.coclassparam.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.coclassparam.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.coclassparam.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coclassparam.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coclassparam.FocusedState.FillColor = System.Drawing.Color.Transparent
        Me.coclassparam.FocusedState.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coclassparam.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.coclassparam.ForeColor = System.Drawing.Color.Chocolate
        Me.coclassparam.ItemHeight = 30
        Me.coclassparam.Items.AddRange(New Object() {"3è Scientifique", "3è CAD", "4è CAD", "4è Scientifique"})
        Me.coclassparam.ItemsAppearance.BackColor = System.Drawing.Color.White
        Me.coclassparam.ItemsAppearance.ForeColor = System.Drawing.Color.Black
        Me.coclassparam.Location = New System.Drawing.Point(734, 52)
        Me.coclassparam.Margin = New System.Windows.Forms.Padding(2)
        Me.coclassparam.Name = "coclassparam"
        Me.coclassparam.Size = New System.Drawing.Size(380, 36)
        Me.coclassparam.TabIndex = 123
        '
        'Guna2ImageButton21
        '
        Me.Guna2ImageButton21.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2Transition1.SetDecoration(Me.Guna2ImageButton21, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2ImageButton21.HoverState.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton21.Image = My.Resources.Resources.sync
        Me.Guna2ImageButton21.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton21.ImageRotate = 0!
        Me.Guna2ImageButton21.ImageSize = New System.Drawing.Size(25, 25)
        Me.Guna2ImageButton21.Location = New System.Drawing.Point(284, 6)
        Me.Guna2ImageButton21.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ImageButton21.Name = "Guna2ImageButton21"
        Me.Guna2ImageButton21.PressedState.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton21.Size = New System.Drawing.Size(62, 50)
        Me.Guna2ImageButton21.TabIndex = 249
        '
        'btnAjoutercours
        '
        Me.btnAjoutercours.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnAjoutercours.BackColor = System.Drawing.Color.Transparent
        Me.btnAjoutercours.BorderColor = System.Drawing.Color.DimGray
        Me.btnAjoutercours.BorderRadius = 12
        Me.Guna2Transition1.SetDecoration(Me.btnAjoutercours, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.btnAjoutercours.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnAjoutercours.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnAjoutercours.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnAjoutercours.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnAjoutercours.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnAjoutercours.Enabled = False
        Me.btnAjoutercours.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.btnAjoutercours.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.btnAjoutercours.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.btnAjoutercours.ForeColor = System.Drawing.Color.White
        Me.btnAjoutercours.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnAjoutercours.Image = My.Resources.Resources.plus
        Me.btnAjoutercours.ImageSize = New System.Drawing.Size(15, 15)
        Me.btnAjoutercours.Location = New System.Drawing.Point(522, 360)
        Me.btnAjoutercours.Margin = New System.Windows.Forms.Padding(2)
        Me.btnAjoutercours.Name = "btnAjoutercours"
        Me.btnAjoutercours.PressedColor = System.Drawing.Color.Peru
        Me.btnAjoutercours.Size = New System.Drawing.Size(178, 41)
        Me.btnAjoutercours.TabIndex = 248
        Me.btnAjoutercours.Text = "    Ajouter"
        '
        'ListBox2
        '
        Me.ListBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Transition1.SetDecoration(Me.ListBox2, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.ListBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.ItemHeight = 22
        Me.ListBox2.Location = New System.Drawing.Point(734, 118)
        Me.ListBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(380, 356)
        Me.ListBox2.TabIndex = 110
        '
        'ListBox1
        '
        Me.ListBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Transition1.SetDecoration(Me.ListBox1, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.ListBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 22
        Me.ListBox1.Location = New System.Drawing.Point(31, 60)
        Me.ListBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(410, 598)
        Me.ListBox1.TabIndex = 110
        '
        'Guna2GradientButton8
        '
        Me.Guna2GradientButton8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2GradientButton8.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton8.BorderColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.Guna2GradientButton8.BorderRadius = 12
        Me.Guna2GradientButton8.BorderThickness = 2
        Me.Guna2Transition1.SetDecoration(Me.Guna2GradientButton8, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2GradientButton8.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton8.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton8.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton8.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton8.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton8.Enabled = False
        Me.Guna2GradientButton8.FillColor = System.Drawing.Color.White
        Me.Guna2GradientButton8.FillColor2 = System.Drawing.Color.White
        Me.Guna2GradientButton8.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton8.ForeColor = System.Drawing.Color.Red
        Me.Guna2GradientButton8.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.Guna2GradientButton8.Location = New System.Drawing.Point(878, 502)
        Me.Guna2GradientButton8.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton8.Name = "Guna2GradientButton8"
        Me.Guna2GradientButton8.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton8.Size = New System.Drawing.Size(178, 41)
        Me.Guna2GradientButton8.TabIndex = 103
        Me.Guna2GradientButton8.Text = "Supprimer"
        '
        'Guna2GradientButton9
        '
        Me.Guna2GradientButton9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2GradientButton9.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton9.BorderColor = System.Drawing.Color.DimGray
        Me.Guna2GradientButton9.BorderRadius = 12
        Me.Guna2Transition1.SetDecoration(Me.Guna2GradientButton9, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2GradientButton9.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton9.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton9.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton9.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton9.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton9.Enabled = False
        Me.Guna2GradientButton9.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.Guna2GradientButton9.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.Guna2GradientButton9.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton9.ForeColor = System.Drawing.Color.White
        Me.Guna2GradientButton9.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Guna2GradientButton9.Location = New System.Drawing.Point(878, 566)
        Me.Guna2GradientButton9.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton9.Name = "Guna2GradientButton9"
        Me.Guna2GradientButton9.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton9.Size = New System.Drawing.Size(178, 41)
        Me.Guna2GradientButton9.TabIndex = 102
        Me.Guna2GradientButton9.Text = "Valider"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label68, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label68.Font = New System.Drawing.Font("Century Gothic", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Black
        Me.Label68.Location = New System.Drawing.Point(35, 15)
        Me.Label68.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(234, 28)
        Me.Label68.TabIndex = 98
        Me.Label68.Text = "Cours Programmés"
        '
        'TabPage20
        '
        Me.TabPage20.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage20.Controls.Add(Me.Lab_solde_hide)
        Me.TabPage20.Controls.Add(Me.Guna2GroupBox8)
        Me.TabPage20.Controls.Add(Me.Guna2GroupBox5)
        Me.Guna2Transition1.SetDecoration(Me.TabPage20, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.TabPage20.ImageIndex = 2
        Me.TabPage20.Location = New System.Drawing.Point(4, 44)
        Me.TabPage20.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage20.Name = "TabPage20"
        Me.TabPage20.Size = New System.Drawing.Size(1139, 683)
        Me.TabPage20.TabIndex = 2
        Me.TabPage20.Text = "Fixation des  frais"
        '
        'Lab_solde_hide
        '
        Me.Lab_solde_hide.AutoSize = True
        Me.Lab_solde_hide.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Lab_solde_hide, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Lab_solde_hide.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_solde_hide.ForeColor = System.Drawing.Color.Black
        Me.Lab_solde_hide.Location = New System.Drawing.Point(540, 275)
        Me.Lab_solde_hide.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lab_solde_hide.Name = "Lab_solde_hide"
        Me.Lab_solde_hide.Size = New System.Drawing.Size(0, 20)
        Me.Lab_solde_hide.TabIndex = 253
        Me.Lab_solde_hide.Visible = False
        '
        'Guna2GroupBox8
        '
        Me.Guna2GroupBox8.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Guna2GroupBox8.BorderColor = System.Drawing.Color.White
        Me.Guna2GroupBox8.BorderRadius = 12
        Me.Guna2GroupBox8.Controls.Add(Me.cotranche_frais)
        Me.Guna2GroupBox8.Controls.Add(Me.Guna2GradientButton18)
        Me.Guna2GroupBox8.Controls.Add(Me.CoType_frais)
        Me.Guna2GroupBox8.Controls.Add(Me.Guna2GradientButton19)
        Me.Guna2GroupBox8.Controls.Add(Me.Guna2ImageButton10)
        Me.Guna2GroupBox8.Controls.Add(Me.txtRef_paiement_frais)
        Me.Guna2GroupBox8.Controls.Add(Me.txtMontant_Frais_)
        Me.Guna2GroupBox8.Controls.Add(Me.btnValiderParam_tranche_Frais)
        Me.Guna2GroupBox8.Controls.Add(Me.Label67)
        Me.Guna2GroupBox8.Controls.Add(Me.Label69)
        Me.Guna2GroupBox8.Controls.Add(Me.Lab_solde)
        Me.Guna2GroupBox8.Controls.Add(Me.Label70)
        Me.Guna2GroupBox8.Controls.Add(Me.Label71)
        Me.Guna2Transition1.SetDecoration(Me.Guna2GroupBox8, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2GroupBox8.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Guna2GroupBox8.ForeColor = System.Drawing.Color.Black
        Me.Guna2GroupBox8.Location = New System.Drawing.Point(568, 22)
        Me.Guna2GroupBox8.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GroupBox8.Name = "Guna2GroupBox8"
        Me.Guna2GroupBox8.Size = New System.Drawing.Size(422, 434)
        Me.Guna2GroupBox8.TabIndex = 252
        Me.Guna2GroupBox8.Text = "Modalité de paiement"
        '
        'cotranche_frais
        '
        Me.cotranche_frais.BackColor = System.Drawing.Color.Transparent
        Me.cotranche_frais.BorderColor = System.Drawing.Color.DarkGray
        Me.cotranche_frais.BorderRadius = 8
        Me.Guna2Transition1.SetDecoration(Me.cotranche_frais, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.cotranche_frais.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cotranche_frais.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cotranche_frais.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cotranche_frais.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cotranche_frais.FocusedState.FillColor = System.Drawing.Color.Transparent
        Me.cotranche_frais.FocusedState.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cotranche_frais.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cotranche_frais.ForeColor = System.Drawing.Color.Chocolate
        Me.cotranche_frais.ItemHeight = 30
        Me.cotranche_frais.Items.AddRange(New Object() {"1ère Tranche", "2è Tranche", "3è Tranche", "4è Tranche", "5è Tranche", "6è Tranche", "Solde", "Accompte", "Autres"})
        Me.cotranche_frais.ItemsAppearance.BackColor = System.Drawing.Color.White
        Me.cotranche_frais.ItemsAppearance.ForeColor = System.Drawing.Color.Black
        Me.cotranche_frais.Location = New System.Drawing.Point(16, 230)
        Me.cotranche_frais.Margin = New System.Windows.Forms.Padding(2)
        Me.cotranche_frais.Name = "cotranche_frais"
        Me.cotranche_frais.Size = New System.Drawing.Size(380, 36)
        Me.cotranche_frais.TabIndex = 3
        '
        'Guna2GradientButton18
        '
        Me.Guna2GradientButton18.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Guna2GradientButton18.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton18.BorderRadius = 12
        Me.Guna2GradientButton18.BorderThickness = 2
        Me.Guna2Transition1.SetDecoration(Me.Guna2GradientButton18, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2GradientButton18.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton18.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton18.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton18.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton18.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton18.FillColor = System.Drawing.Color.White
        Me.Guna2GradientButton18.FillColor2 = System.Drawing.Color.White
        Me.Guna2GradientButton18.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton18.ForeColor = System.Drawing.Color.Black
        Me.Guna2GradientButton18.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.Guna2GradientButton18.Location = New System.Drawing.Point(45, 520)
        Me.Guna2GradientButton18.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton18.Name = "Guna2GradientButton18"
        Me.Guna2GradientButton18.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton18.Size = New System.Drawing.Size(328, 46)
        Me.Guna2GradientButton18.TabIndex = 254
        Me.Guna2GradientButton18.Text = "Quitter"
        '
        'CoType_frais
        '
        Me.CoType_frais.BackColor = System.Drawing.Color.Transparent
        Me.CoType_frais.BorderColor = System.Drawing.Color.DarkGray
        Me.CoType_frais.BorderRadius = 8
        Me.Guna2Transition1.SetDecoration(Me.CoType_frais, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.CoType_frais.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CoType_frais.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CoType_frais.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CoType_frais.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CoType_frais.FocusedState.FillColor = System.Drawing.Color.Transparent
        Me.CoType_frais.FocusedState.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoType_frais.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.CoType_frais.ForeColor = System.Drawing.Color.Chocolate
        Me.CoType_frais.ItemHeight = 30
        Me.CoType_frais.ItemsAppearance.BackColor = System.Drawing.Color.White
        Me.CoType_frais.ItemsAppearance.ForeColor = System.Drawing.Color.Black
        Me.CoType_frais.Location = New System.Drawing.Point(16, 144)
        Me.CoType_frais.Margin = New System.Windows.Forms.Padding(2)
        Me.CoType_frais.Name = "CoType_frais"
        Me.CoType_frais.Size = New System.Drawing.Size(380, 36)
        Me.CoType_frais.TabIndex = 2
        '
        'Guna2GradientButton19
        '
        Me.Guna2GradientButton19.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton19.BorderColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.Guna2GradientButton19.BorderRadius = 12
        Me.Guna2GradientButton19.BorderThickness = 2
        Me.Guna2Transition1.SetDecoration(Me.Guna2GradientButton19, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2GradientButton19.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton19.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton19.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton19.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton19.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton19.FillColor = System.Drawing.Color.White
        Me.Guna2GradientButton19.FillColor2 = System.Drawing.Color.White
        Me.Guna2GradientButton19.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton19.ForeColor = System.Drawing.Color.Black
        Me.Guna2GradientButton19.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.Guna2GradientButton19.Location = New System.Drawing.Point(230, 361)
        Me.Guna2GradientButton19.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton19.Name = "Guna2GradientButton19"
        Me.Guna2GradientButton19.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton19.Size = New System.Drawing.Size(178, 41)
        Me.Guna2GradientButton19.TabIndex = 6
        Me.Guna2GradientButton19.Text = "Annuler"
        '
        'Guna2ImageButton10
        '
        Me.Guna2ImageButton10.BackColor = System.Drawing.Color.Transparent
        Me.Guna2ImageButton10.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2Transition1.SetDecoration(Me.Guna2ImageButton10, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2ImageButton10.HoverState.ImageSize = New System.Drawing.Size(35, 35)
        Me.Guna2ImageButton10.Image = My.Resources.Resources.add__3_
        Me.Guna2ImageButton10.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton10.ImageRotate = 0!
        Me.Guna2ImageButton10.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton10.Location = New System.Drawing.Point(324, 69)
        Me.Guna2ImageButton10.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ImageButton10.Name = "Guna2ImageButton10"
        Me.Guna2ImageButton10.PressedState.ImageSize = New System.Drawing.Size(35, 35)
        Me.Guna2ImageButton10.Size = New System.Drawing.Size(50, 44)
        Me.Guna2ImageButton10.TabIndex = 0
        '
        'txtRef_paiement_frais
        '
        Me.txtRef_paiement_frais.BorderColor = System.Drawing.Color.SlateGray
        Me.txtRef_paiement_frais.BorderRadius = 6
        Me.txtRef_paiement_frais.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtRef_paiement_frais.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRef_paiement_frais.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtRef_paiement_frais, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtRef_paiement_frais.DefaultText = ""
        Me.txtRef_paiement_frais.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtRef_paiement_frais.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtRef_paiement_frais.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtRef_paiement_frais.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtRef_paiement_frais.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtRef_paiement_frais.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtRef_paiement_frais.ForeColor = System.Drawing.Color.Black
        Me.txtRef_paiement_frais.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtRef_paiement_frais.Location = New System.Drawing.Point(16, 74)
        Me.txtRef_paiement_frais.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtRef_paiement_frais.Name = "txtRef_paiement_frais"
        Me.txtRef_paiement_frais.PlaceholderText = ""
        Me.txtRef_paiement_frais.ReadOnly = True
        Me.txtRef_paiement_frais.SelectedText = ""
        Me.txtRef_paiement_frais.Size = New System.Drawing.Size(282, 39)
        Me.txtRef_paiement_frais.TabIndex = 1
        '
        'txtMontant_Frais_
        '
        Me.txtMontant_Frais_.AcceptsTab = True
        Me.txtMontant_Frais_.BorderColor = System.Drawing.Color.SlateGray
        Me.txtMontant_Frais_.BorderRadius = 6
        Me.txtMontant_Frais_.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtMontant_Frais_.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtMontant_Frais_, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtMontant_Frais_.DefaultText = ""
        Me.txtMontant_Frais_.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtMontant_Frais_.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtMontant_Frais_.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtMontant_Frais_.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtMontant_Frais_.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtMontant_Frais_.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtMontant_Frais_.ForeColor = System.Drawing.Color.Black
        Me.txtMontant_Frais_.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtMontant_Frais_.Location = New System.Drawing.Point(16, 316)
        Me.txtMontant_Frais_.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtMontant_Frais_.Name = "txtMontant_Frais_"
        Me.txtMontant_Frais_.PlaceholderText = ""
        Me.txtMontant_Frais_.SelectedText = ""
        Me.txtMontant_Frais_.Size = New System.Drawing.Size(391, 39)
        Me.txtMontant_Frais_.TabIndex = 4
        '
        'btnValiderParam_tranche_Frais
        '
        Me.btnValiderParam_tranche_Frais.BackColor = System.Drawing.Color.Transparent
        Me.btnValiderParam_tranche_Frais.BorderColor = System.Drawing.Color.DimGray
        Me.btnValiderParam_tranche_Frais.BorderRadius = 12
        Me.Guna2Transition1.SetDecoration(Me.btnValiderParam_tranche_Frais, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.btnValiderParam_tranche_Frais.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnValiderParam_tranche_Frais.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnValiderParam_tranche_Frais.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnValiderParam_tranche_Frais.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnValiderParam_tranche_Frais.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnValiderParam_tranche_Frais.Enabled = False
        Me.btnValiderParam_tranche_Frais.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.btnValiderParam_tranche_Frais.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.btnValiderParam_tranche_Frais.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.btnValiderParam_tranche_Frais.ForeColor = System.Drawing.Color.White
        Me.btnValiderParam_tranche_Frais.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnValiderParam_tranche_Frais.Location = New System.Drawing.Point(16, 364)
        Me.btnValiderParam_tranche_Frais.Margin = New System.Windows.Forms.Padding(2)
        Me.btnValiderParam_tranche_Frais.Name = "btnValiderParam_tranche_Frais"
        Me.btnValiderParam_tranche_Frais.PressedColor = System.Drawing.Color.Peru
        Me.btnValiderParam_tranche_Frais.Size = New System.Drawing.Size(178, 41)
        Me.btnValiderParam_tranche_Frais.TabIndex = 5
        Me.btnValiderParam_tranche_Frais.Text = "Valider"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label67, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label67.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.Black
        Me.Label67.Location = New System.Drawing.Point(16, 279)
        Me.Label67.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(67, 20)
        Me.Label67.TabIndex = 129
        Me.Label67.Text = "Monant"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label69, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label69.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.Black
        Me.Label69.Location = New System.Drawing.Point(12, 46)
        Me.Label69.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(33, 20)
        Me.Label69.TabIndex = 128
        Me.Label69.Text = "Réf"
        '
        'Lab_solde
        '
        Me.Lab_solde.AutoSize = True
        Me.Lab_solde.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Lab_solde, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Lab_solde.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_solde.ForeColor = System.Drawing.Color.Red
        Me.Lab_solde.Location = New System.Drawing.Point(304, 239)
        Me.Lab_solde.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lab_solde.Name = "Lab_solde"
        Me.Lab_solde.Size = New System.Drawing.Size(0, 20)
        Me.Lab_solde.TabIndex = 130
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label70, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label70.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.Black
        Me.Label70.Location = New System.Drawing.Point(12, 206)
        Me.Label70.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(67, 20)
        Me.Label70.TabIndex = 130
        Me.Label70.Text = "Tranche"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label71, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label71.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.Black
        Me.Label71.Location = New System.Drawing.Point(12, 113)
        Me.Label71.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(101, 20)
        Me.Label71.TabIndex = 131
        Me.Label71.Text = "Type de Frais"
        '
        'Guna2GroupBox5
        '
        Me.Guna2GroupBox5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2GroupBox5.BorderColor = System.Drawing.Color.White
        Me.Guna2GroupBox5.BorderRadius = 12
        Me.Guna2GroupBox5.Controls.Add(Me.ListBox3)
        Me.Guna2GroupBox5.Controls.Add(Me.coDevise_Frais)
        Me.Guna2GroupBox5.Controls.Add(Me.txtSolde_Frais)
        Me.Guna2GroupBox5.Controls.Add(Me.Guna2GradientButton15)
        Me.Guna2GroupBox5.Controls.Add(Me.Guna2ImageButton9)
        Me.Guna2GroupBox5.Controls.Add(Me.TxtRef_frais)
        Me.Guna2GroupBox5.Controls.Add(Me.txtDenom_frais)
        Me.Guna2GroupBox5.Controls.Add(Me.btnValider_Param_frais)
        Me.Guna2GroupBox5.Controls.Add(Me.Label15)
        Me.Guna2GroupBox5.Controls.Add(Me.Label66)
        Me.Guna2GroupBox5.Controls.Add(Me.Label21)
        Me.Guna2GroupBox5.Controls.Add(Me.Label65)
        Me.Guna2Transition1.SetDecoration(Me.Guna2GroupBox5, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2GroupBox5.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Guna2GroupBox5.ForeColor = System.Drawing.Color.Black
        Me.Guna2GroupBox5.Location = New System.Drawing.Point(25, 22)
        Me.Guna2GroupBox5.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GroupBox5.Name = "Guna2GroupBox5"
        Me.Guna2GroupBox5.Size = New System.Drawing.Size(510, 631)
        Me.Guna2GroupBox5.TabIndex = 251
        Me.Guna2GroupBox5.Text = "Création de frais"
        '
        'ListBox3
        '
        Me.ListBox3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Transition1.SetDecoration(Me.ListBox3, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.ListBox3.FormattingEnabled = True
        Me.ListBox3.ItemHeight = 28
        Me.ListBox3.Location = New System.Drawing.Point(16, 435)
        Me.ListBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.ListBox3.Name = "ListBox3"
        Me.ListBox3.Size = New System.Drawing.Size(463, 172)
        Me.ListBox3.TabIndex = 257
        '
        'coDevise_Frais
        '
        Me.coDevise_Frais.BackColor = System.Drawing.Color.Transparent
        Me.coDevise_Frais.BorderColor = System.Drawing.Color.DarkGray
        Me.coDevise_Frais.BorderRadius = 8
        Me.Guna2Transition1.SetDecoration(Me.coDevise_Frais, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.coDevise_Frais.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.coDevise_Frais.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.coDevise_Frais.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coDevise_Frais.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coDevise_Frais.FocusedState.FillColor = System.Drawing.Color.Transparent
        Me.coDevise_Frais.FocusedState.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coDevise_Frais.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.coDevise_Frais.ForeColor = System.Drawing.Color.Chocolate
        Me.coDevise_Frais.ItemHeight = 30
        Me.coDevise_Frais.Items.AddRange(New Object() {"CDF", "USD"})
        Me.coDevise_Frais.ItemsAppearance.BackColor = System.Drawing.Color.White
        Me.coDevise_Frais.ItemsAppearance.ForeColor = System.Drawing.Color.Black
        Me.coDevise_Frais.Location = New System.Drawing.Point(16, 214)
        Me.coDevise_Frais.Margin = New System.Windows.Forms.Padding(2)
        Me.coDevise_Frais.Name = "coDevise_Frais"
        Me.coDevise_Frais.Size = New System.Drawing.Size(463, 36)
        Me.coDevise_Frais.TabIndex = 3
        '
        'txtSolde_Frais
        '
        Me.txtSolde_Frais.AcceptsTab = True
        Me.txtSolde_Frais.BorderColor = System.Drawing.Color.SlateGray
        Me.txtSolde_Frais.BorderRadius = 6
        Me.txtSolde_Frais.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtSolde_Frais.Cursor = System.Windows.Forms.Cursors.IBeam
    End Sub
End Class
