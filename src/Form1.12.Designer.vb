Partial Class Form1
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Peut être modifiée à  l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à  l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart12()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Lab_Pon_Ex.ForeColor = System.Drawing.Color.Black
        Lab_Pon_Ex.Location = New System.Drawing.Point(222, 230)
        Lab_Pon_Ex.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Lab_Pon_Ex.Name = "Lab_Pon_Ex"
        Lab_Pon_Ex.Size = New System.Drawing.Size(0, 23)
        Lab_Pon_Ex.TabIndex = 122
        '
        'Label56
        '
        Label56.AutoSize = True
        Label56.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Label56, Guna.UI2.AnimatorNS.DecorationType.None)
        Label56.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label56.ForeColor = System.Drawing.Color.Black
        Label56.Location = New System.Drawing.Point(10, 197)
        Label56.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label56.Name = "Label56"
        Label56.Size = New System.Drawing.Size(112, 21)
        Label56.TabIndex = 122
        Label56.Text = "Ponderation"
        '
        'Label35
        '
        Label35.AutoSize = True
        Label35.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Label35, Guna.UI2.AnimatorNS.DecorationType.None)
        Label35.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label35.ForeColor = System.Drawing.Color.Black
        Label35.Location = New System.Drawing.Point(14, 107)
        Label35.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label35.Name = "Label35"
        Label35.Size = New System.Drawing.Size(57, 21)
        Label35.TabIndex = 122
        Label35.Text = "Cours"
        '
        'coperiode_cotation
        '
        Me.coperiode_cotation.BackColor = System.Drawing.Color.Transparent
        Me.coperiode_cotation.BorderColor = System.Drawing.Color.DarkGray
        Me.coperiode_cotation.BorderRadius = 8
        Me.Guna2Transition1.SetDecoration(Me.coperiode_cotation, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.coperiode_cotation.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.coperiode_cotation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.coperiode_cotation.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coperiode_cotation.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coperiode_cotation.FocusedState.FillColor = System.Drawing.Color.Transparent
        Me.coperiode_cotation.FocusedState.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coperiode_cotation.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.coperiode_cotation.ForeColor = System.Drawing.Color.Chocolate
        Me.coperiode_cotation.ItemHeight = 30
        Me.coperiode_cotation.Items.AddRange(New Object() {"Période 1", "Période 2", "Période 3", "Période 4", "Période 5", "Période 6", "Examen 1", "Examen 2", "Examen 3", "Repêchage"})
        Me.coperiode_cotation.ItemsAppearance.BackColor = System.Drawing.Color.White
        Me.coperiode_cotation.ItemsAppearance.ForeColor = System.Drawing.Color.Black
        Me.coperiode_cotation.Location = New System.Drawing.Point(15, 301)
        Me.coperiode_cotation.Margin = New System.Windows.Forms.Padding(2)
        Me.coperiode_cotation.Name = "coperiode_cotation"
        Me.coperiode_cotation.Size = New System.Drawing.Size(326, 36)
        Me.coperiode_cotation.TabIndex = 4
        '
        'Label34
        '
        Label34.AutoSize = True
        Label34.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Label34, Guna.UI2.AnimatorNS.DecorationType.None)
        Label34.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label34.ForeColor = System.Drawing.Color.Black
        Label34.Location = New System.Drawing.Point(10, 27)
        Label34.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label34.Name = "Label34"
        Label34.Size = New System.Drawing.Size(74, 21)
        Label34.TabIndex = 122
        Label34.Text = "Classe :"
        '
        'coPromotionCotation
        '
        Me.coPromotionCotation.BackColor = System.Drawing.Color.Transparent
        Me.coPromotionCotation.BorderColor = System.Drawing.Color.DarkGray
        Me.coPromotionCotation.BorderRadius = 8
        Me.Guna2Transition1.SetDecoration(Me.coPromotionCotation, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.coPromotionCotation.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.coPromotionCotation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.coPromotionCotation.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coPromotionCotation.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coPromotionCotation.FocusedState.FillColor = System.Drawing.Color.Transparent
        Me.coPromotionCotation.FocusedState.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coPromotionCotation.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.coPromotionCotation.ForeColor = System.Drawing.Color.Chocolate
        Me.coPromotionCotation.ItemHeight = 30
        Me.coPromotionCotation.ItemsAppearance.BackColor = System.Drawing.Color.White
        Me.coPromotionCotation.ItemsAppearance.ForeColor = System.Drawing.Color.Black
        Me.coPromotionCotation.Location = New System.Drawing.Point(WM_SETREDRAW, 55)
        Me.coPromotionCotation.Margin = New System.Windows.Forms.Padding(2)
        Me.coPromotionCotation.Name = "coPromotionCotation"
        Me.coPromotionCotation.Size = New System.Drawing.Size(330, 36)
        Me.coPromotionCotation.TabIndex = 1
        '
        'MenuStrip3
        '
        MenuStrip3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        MenuStrip3.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(MenuStrip3, Guna.UI2.AnimatorNS.DecorationType.None)
        MenuStrip3.Dock = System.Windows.Forms.DockStyle.None
        MenuStrip3.ImageScalingSize = New System.Drawing.Size(20, 20)
        MenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {ToolStripMenuItem7})
        MenuStrip3.Location = New System.Drawing.Point(151, -35)
        MenuStrip3.Name = "MenuStrip3"
        MenuStrip3.Padding = New System.Windows.Forms.Padding(5, 2, 0, 2)
        MenuStrip3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        MenuStrip3.Size = New System.Drawing.Size(51, 44)
        MenuStrip3.TabIndex = 45
        MenuStrip3.Text = "MenuStrip3"
        '
        'ToolStripMenuItem7
        '
        ToolStripMenuItem7.BackColor = System.Drawing.Color.Transparent
        ToolStripMenuItem7.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {ToolStripMenuItem8, ToolStripMenuItem9, ToolStripMenuItem10, ToolStripMenuItem11})
        ToolStripMenuItem7.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold)
        ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        ToolStripMenuItem7.Size = New System.Drawing.Size(44, 40)
        ToolStripMenuItem7.Text = "..."
        ToolStripMenuItem7.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        ToolStripMenuItem7.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical90
        '
        'ToolStripMenuItem8
        '
        ToolStripMenuItem8.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        ToolStripMenuItem8.Size = New System.Drawing.Size(336, 28)
        ToolStripMenuItem8.Text = "Ajouter les antécédents"
        '
        'ToolStripMenuItem9
        '
        ToolStripMenuItem9.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        ToolStripMenuItem9.Size = New System.Drawing.Size(336, 28)
        ToolStripMenuItem9.Text = "Historique des malades "
        '
        'ToolStripMenuItem10
        '
        ToolStripMenuItem10.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        ToolStripMenuItem10.Size = New System.Drawing.Size(336, 28)
        ToolStripMenuItem10.Text = "Imprimer une carte biometrique"
        '
        'ToolStripMenuItem11
        '
        ToolStripMenuItem11.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        ToolStripMenuItem11.Size = New System.Drawing.Size(336, 28)
        ToolStripMenuItem11.Text = "Voir la liste des patients"
        '
        'Guna2GradientButton3
        '
        Me.Guna2GradientButton3.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton3.BorderColor = System.Drawing.Color.DimGray
        Me.Guna2GradientButton3.BorderRadius = 12
        Me.Guna2Transition1.SetDecoration(Me.Guna2GradientButton3, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2GradientButton3.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton3.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton3.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton3.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton3.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton3.Enabled = False
        Me.Guna2GradientButton3.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.Guna2GradientButton3.FillColor2 = System.Drawing.Color.Chocolate
        Me.Guna2GradientButton3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Guna2GradientButton3.ForeColor = System.Drawing.Color.White
        Me.Guna2GradientButton3.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Guna2GradientButton3.Location = New System.Drawing.Point(18, 371)
        Me.Guna2GradientButton3.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton3.Name = "Guna2GradientButton3"
        Me.Guna2GradientButton3.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton3.Size = New System.Drawing.Size(142, 41)
        Me.Guna2GradientButton3.TabIndex = 5
        Me.Guna2GradientButton3.Text = "Valider"
        '
        'Guna2GradientButton5
        '
        Me.Guna2GradientButton5.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton5.BorderColor = System.Drawing.Color.DimGray
        Me.Guna2GradientButton5.BorderRadius = 12
        Me.Guna2Transition1.SetDecoration(Me.Guna2GradientButton5, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2GradientButton5.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton5.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton5.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton5.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton5.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton5.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.Guna2GradientButton5.FillColor2 = System.Drawing.Color.SteelBlue
        Me.Guna2GradientButton5.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Guna2GradientButton5.ForeColor = System.Drawing.Color.White
        Me.Guna2GradientButton5.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Guna2GradientButton5.Location = New System.Drawing.Point(196, 371)
        Me.Guna2GradientButton5.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton5.Name = "Guna2GradientButton5"
        Me.Guna2GradientButton5.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton5.Size = New System.Drawing.Size(142, 41)
        Me.Guna2GradientButton5.TabIndex = 6
        Me.Guna2GradientButton5.Text = "Annuler"
        '
        'TabPage13
        '
        TabPage13.Controls.Add(Me.Guna2GroupBox20)
        TabPage13.Controls.Add(Me.Guna2Panel12)
        Me.Guna2Transition1.SetDecoration(TabPage13, Guna.UI2.AnimatorNS.DecorationType.None)
        TabPage13.Location = New System.Drawing.Point(4, 44)
        TabPage13.Margin = New System.Windows.Forms.Padding(2)
        TabPage13.Name = "TabPage13"
        TabPage13.Padding = New System.Windows.Forms.Padding(2)
        TabPage13.Size = New System.Drawing.Size(1210, 745)
        TabPage13.TabIndex = 1
        TabPage13.Text = "Suivie des cotes"
        TabPage13.UseVisualStyleBackColor = True
        '
        'Guna2GroupBox20
        '
        Me.Guna2GroupBox20.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2GroupBox20.BorderRadius = 12
        Me.Guna2GroupBox20.Controls.Add(Me.Guna2VScrollBar6)
        Me.Guna2GroupBox20.Controls.Add(Me.dtgv_cote)
        Me.Guna2GroupBox20.CustomBorderColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Guna2Transition1.SetDecoration(Me.Guna2GroupBox20, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2GroupBox20.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Guna2GroupBox20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Guna2GroupBox20.Location = New System.Drawing.Point(3, 147)
        Me.Guna2GroupBox20.Name = "Guna2GroupBox20"
        Me.Guna2GroupBox20.Size = New System.Drawing.Size(1195, 578)
        Me.Guna2GroupBox20.TabIndex = 258
        '
        'Guna2VScrollBar6
        '
        Me.Guna2VScrollBar6.AutoRoundedCorners = True
        Me.Guna2VScrollBar6.BindingContainer = Me.dtgv_cote
        Me.Guna2VScrollBar6.BorderRadius = 7
        Me.Guna2Transition1.SetDecoration(Me.Guna2VScrollBar6, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2VScrollBar6.FillColor = System.Drawing.Color.White
        Me.Guna2VScrollBar6.InUpdate = False
        Me.Guna2VScrollBar6.LargeChange = 10
        Me.Guna2VScrollBar6.Location = New System.Drawing.Point(1178, 41)
        Me.Guna2VScrollBar6.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2VScrollBar6.Minimum = 1
        Me.Guna2VScrollBar6.Name = "Guna2VScrollBar6"
        Me.Guna2VScrollBar6.ScrollbarSize = 17
        Me.Guna2VScrollBar6.Size = New System.Drawing.Size(17, 535)
        Me.Guna2VScrollBar6.TabIndex = 256
        Me.Guna2VScrollBar6.ThumbStyle = Guna.UI2.WinForms.Enums.ThumbStyle.Inset
        Me.Guna2VScrollBar6.Value = 1
        '
        'dtgv_cote
        '
        Me.dtgv_cote.AllowUserToAddRows = False
        Me.dtgv_cote.AllowUserToDeleteRows = False
        DataGridViewCellStyle37.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle37.ForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle37.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle37.SelectionForeColor = System.Drawing.Color.LightGray
        Me.dtgv_cote.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle37
        Me.dtgv_cote.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle38.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        DataGridViewCellStyle38.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle38.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle38.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        DataGridViewCellStyle38.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        DataGridViewCellStyle38.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle38.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgv_cote.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle38
        Me.dtgv_cote.ColumnHeadersHeight = 35
        Me.dtgv_cote.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.Column2, Me.Column4, Me.Column3, Me.Column5, Me.Column7, Me.Column8, Me.Column6, Me.Column10, Me.Column11, Me.Column12, Me.Column9})
        Me.Guna2Transition1.SetDecoration(Me.dtgv_cote, Guna.UI2.AnimatorNS.DecorationType.None)
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle39.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle39.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        DataGridViewCellStyle39.SelectionBackColor = System.Drawing.Color.Gray
        DataGridViewCellStyle39.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle39.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dtgv_cote.DefaultCellStyle = DataGridViewCellStyle39
        Me.dtgv_cote.GridColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.dtgv_cote.Location = New System.Drawing.Point(9, 5)
        Me.dtgv_cote.Margin = New System.Windows.Forms.Padding(2)
        Me.dtgv_cote.Name = "dtgv_cote"
        Me.dtgv_cote.ReadOnly = True
        Me.dtgv_cote.RowHeadersVisible = False
        Me.dtgv_cote.RowHeadersWidth = 21
        DataGridViewCellStyle40.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle40.ForeColor = System.Drawing.Color.LightGray
        DataGridViewCellStyle40.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle40.SelectionForeColor = System.Drawing.Color.LightGray
        Me.dtgv_cote.RowsDefaultCellStyle = DataGridViewCellStyle40
        Me.dtgv_cote.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.dtgv_cote.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_cote.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI Symbol", 9.0!)
        Me.dtgv_cote.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.dtgv_cote.RowTemplate.DefaultCellStyle.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.dtgv_cote.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.dtgv_cote.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.dtgv_cote.RowTemplate.Height = 40
        Me.dtgv_cote.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.dtgv_cote.Size = New System.Drawing.Size(1181, 553)
        Me.dtgv_cote.TabIndex = 240
        Me.dtgv_cote.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_cote.ThemeStyle.AlternatingRowsStyle.Font = Nothing
        Me.dtgv_cote.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.Empty
        Me.dtgv_cote.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.Empty
        Me.dtgv_cote.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.Empty
        Me.dtgv_cote.ThemeStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_cote.ThemeStyle.GridColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.dtgv_cote.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtgv_cote.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dtgv_cote.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtgv_cote.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.White
        Me.dtgv_cote.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dtgv_cote.ThemeStyle.HeaderStyle.Height = 35
        Me.dtgv_cote.ThemeStyle.ReadOnly = True
        Me.dtgv_cote.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_cote.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dtgv_cote.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtgv_cote.ThemeStyle.RowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.dtgv_cote.ThemeStyle.RowsStyle.Height = 40
        Me.dtgv_cote.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtgv_cote.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "IdEleve"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.FillWeight = 300.0!
        Me.DataGridViewTextBoxColumn2.HeaderText = "Identités d'élèves"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "P1"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'Column2
        '
        Me.Column2.HeaderText = "P2"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column4
        '
        Me.Column4.HeaderText = "P3"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.HeaderText = "EXAM"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Column5
        '
        Me.Column5.HeaderText = "P4"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        '
        'Column7
        '
        Me.Column7.HeaderText = "P5"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        '
        'Column8
        '
        Me.Column8.HeaderText = "P6"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        '
        'Column6
        '
        Me.Column6.HeaderText = "EXAM"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        '
        'Column10
        '
        Me.Column10.HeaderText = "P7"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        '
        'Column11
        '
        Me.Column11.HeaderText = "P8"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        '
        'Column12
        '
        Me.Column12.HeaderText = "P9"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        '
        'Column9
        '
        Me.Column9.HeaderText = "EXAM"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        '
        'Guna2Panel12
        '
        Me.Guna2Panel12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Panel12.BorderRadius = 12
        Me.Guna2Panel12.Controls.Add(Me.cocours_suivi_cote)
        Me.Guna2Panel12.Controls.Add(Me.Label63)
        Me.Guna2Panel12.Controls.Add(Me.Guna2GradientButton2)
        Me.Guna2Panel12.Controls.Add(Me.Guna2GradientButton6)
        Me.Guna2Panel12.Controls.Add(Me.Label61)
        Me.Guna2Panel12.Controls.Add(Me.copromotion_cote)
        Me.Guna2Transition1.SetDecoration(Me.Guna2Panel12, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2Panel12.FillColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.Guna2Panel12.Location = New System.Drawing.Point(0, 24)
        Me.Guna2Panel12.Name = "Guna2Panel12"
        Me.Guna2Panel12.Size = New System.Drawing.Size(1198, 103)
        Me.Guna2Panel12.TabIndex = 257
        '
        'cocours_suivi_cote
        '
        Me.cocours_suivi_cote.BackColor = System.Drawing.Color.Transparent
        Me.cocours_suivi_cote.BorderColor = System.Drawing.Color.DarkGray
        Me.cocours_suivi_cote.BorderRadius = 8
        Me.Guna2Transition1.SetDecoration(Me.cocours_suivi_cote, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.cocours_suivi_cote.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cocours_suivi_cote.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cocours_suivi_cote.FillColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.cocours_suivi_cote.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cocours_suivi_cote.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cocours_suivi_cote.FocusedState.FillColor = System.Drawing.Color.Transparent
        Me.cocours_suivi_cote.FocusedState.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cocours_suivi_cote.FocusedState.ForeColor = System.Drawing.Color.Chocolate
        Me.cocours_suivi_cote.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cocours_suivi_cote.ForeColor = System.Drawing.Color.Chocolate
        Me.cocours_suivi_cote.HoverState.ForeColor = System.Drawing.Color.Chocolate
        Me.cocours_suivi_cote.ItemHeight = 30
        Me.cocours_suivi_cote.ItemsAppearance.BackColor = System.Drawing.Color.White
        Me.cocours_suivi_cote.ItemsAppearance.ForeColor = System.Drawing.Color.Black
        Me.cocours_suivi_cote.Location = New System.Drawing.Point(434, 35)
        Me.cocours_suivi_cote.Margin = New System.Windows.Forms.Padding(2)
        Me.cocours_suivi_cote.Name = "cocours_suivi_cote"
        Me.cocours_suivi_cote.Size = New System.Drawing.Size(379, 36)
        Me.cocours_suivi_cote.TabIndex = 2
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label63, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label63.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.White
        Me.Label63.Location = New System.Drawing.Point(429, 10)
        Me.Label63.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(57, 21)
        Me.Label63.TabIndex = 244
        Me.Label63.Text = "Cours"
        '
        'Guna2GradientButton2
        '
        Me.Guna2GradientButton2.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton2.BorderColor = System.Drawing.Color.DimGray
        Me.Guna2GradientButton2.BorderRadius = 12
        Me.Guna2Transition1.SetDecoration(Me.Guna2GradientButton2, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2GradientButton2.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton2.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton2.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton2.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton2.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton2.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.Guna2GradientButton2.FillColor2 = System.Drawing.Color.SteelBlue
        Me.Guna2GradientButton2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Guna2GradientButton2.ForeColor = System.Drawing.Color.White
        Me.Guna2GradientButton2.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Guna2GradientButton2.Location = New System.Drawing.Point(1034, 30)
        Me.Guna2GradientButton2.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton2.Name = "Guna2GradientButton2"
        Me.Guna2GradientButton2.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton2.Size = New System.Drawing.Size(142, 41)
        Me.Guna2GradientButton2.TabIndex = 3
        Me.Guna2GradientButton2.Text = "Annuler"
        '
        'Guna2GradientButton6
        '
        Me.Guna2GradientButton6.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton6.BorderColor = System.Drawing.Color.DimGray
        Me.Guna2GradientButton6.BorderRadius = 12
        Me.Guna2Transition1.SetDecoration(Me.Guna2GradientButton6, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2GradientButton6.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton6.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton6.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton6.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton6.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton6.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.Guna2GradientButton6.FillColor2 = System.Drawing.Color.SteelBlue
        Me.Guna2GradientButton6.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Guna2GradientButton6.ForeColor = System.Drawing.Color.White
        Me.Guna2GradientButton6.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Guna2GradientButton6.Location = New System.Drawing.Point(863, 30)
        Me.Guna2GradientButton6.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton6.Name = "Guna2GradientButton6"
        Me.Guna2GradientButton6.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton6.Size = New System.Drawing.Size(142, 41)
        Me.Guna2GradientButton6.TabIndex = 3
        Me.Guna2GradientButton6.Text = "Afficher"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label61, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label61.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.White
        Me.Label61.Location = New System.Drawing.Point(19, 10)
        Me.Label61.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(74, 21)
        Me.Label61.TabIndex = 242
        Me.Label61.Text = "Classe :"
        '
        'copromotion_cote
        '
        Me.copromotion_cote.BackColor = System.Drawing.Color.Transparent
        Me.copromotion_cote.BorderColor = System.Drawing.Color.DarkGray
        Me.copromotion_cote.BorderRadius = 8
        Me.Guna2Transition1.SetDecoration(Me.copromotion_cote, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.copromotion_cote.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.copromotion_cote.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.copromotion_cote.FillColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.copromotion_cote.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.copromotion_cote.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.copromotion_cote.FocusedState.FillColor = System.Drawing.Color.Transparent
        Me.copromotion_cote.FocusedState.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.copromotion_cote.FocusedState.ForeColor = System.Drawing.Color.Chocolate
        Me.copromotion_cote.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.copromotion_cote.ForeColor = System.Drawing.Color.Chocolate
        Me.copromotion_cote.HoverState.ForeColor = System.Drawing.Color.Chocolate
        Me.copromotion_cote.ItemHeight = 30
        Me.copromotion_cote.ItemsAppearance.BackColor = System.Drawing.Color.White
        Me.copromotion_cote.ItemsAppearance.ForeColor = System.Drawing.Color.Black
        Me.copromotion_cote.Location = New System.Drawing.Point(20, 35)
        Me.copromotion_cote.Margin = New System.Windows.Forms.Padding(2)
        Me.copromotion_cote.Name = "copromotion_cote"
        Me.copromotion_cote.Size = New System.Drawing.Size(379, 36)
        Me.copromotion_cote.TabIndex = 1
        '
        'T_Deliberation
        '
        Me.T_Deliberation.Controls.Add(Me.Panel5)
        Me.Guna2Transition1.SetDecoration(Me.T_Deliberation, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.T_Deliberation.ImageIndex = 16
        Me.T_Deliberation.Location = New System.Drawing.Point(254, 4)
        Me.T_Deliberation.Margin = New System.Windows.Forms.Padding(2)
        Me.T_Deliberation.Name = "T_Deliberation"
        Me.T_Deliberation.Size = New System.Drawing.Size(1264, 789)
        Me.T_Deliberation.TabIndex = 6
        Me.T_Deliberation.Text = "Délibération"
        Me.T_Deliberation.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.Controls.Add(Me.Menu_Delib_Ind)
        Me.Guna2Transition1.SetDecoration(Me.Panel5, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Panel5.Location = New System.Drawing.Point(15, 2)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1222, 791)
        Me.Panel5.TabIndex = 2
        '
        'Menu_Delib_Ind
        '
        Me.Menu_Delib_Ind.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Menu_Delib_Ind.Controls.Add(Me.T_Delib)
        Me.Menu_Delib_Ind.Controls.Add(Me.T_List_proclamation)
        Me.Menu_Delib_Ind.Controls.Add(Me.T_Bulletin_H)
        Me.Guna2Transition1.SetDecoration(Me.Menu_Delib_Ind, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Menu_Delib_Ind.ImageList = Me.ImageList2
        Me.Menu_Delib_Ind.ItemSize = New System.Drawing.Size(250, 40)
        Me.Menu_Delib_Ind.Location = New System.Drawing.Point(2, 2)
        Me.Menu_Delib_Ind.Margin = New System.Windows.Forms.Padding(2)
        Me.Menu_Delib_Ind.Name = "Menu_Delib_Ind"
        Me.Menu_Delib_Ind.SelectedIndex = 0
        Me.Menu_Delib_Ind.Size = New System.Drawing.Size(1218, 791)
        Me.Menu_Delib_Ind.TabButtonHoverState.BorderColor = System.Drawing.Color.Empty
        Me.Menu_Delib_Ind.TabButtonHoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.Menu_Delib_Ind.TabButtonHoverState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.Menu_Delib_Ind.TabButtonHoverState.ForeColor = System.Drawing.Color.White
        Me.Menu_Delib_Ind.TabButtonHoverState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.Menu_Delib_Ind.TabButtonIdleState.BorderColor = System.Drawing.Color.Empty
        Me.Menu_Delib_Ind.TabButtonIdleState.FillColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Menu_Delib_Ind.TabButtonIdleState.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!)
        Me.Menu_Delib_Ind.TabButtonIdleState.ForeColor = System.Drawing.Color.White
        Me.Menu_Delib_Ind.TabButtonIdleState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Menu_Delib_Ind.TabButtonImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.Menu_Delib_Ind.TabButtonImageOffset = New System.Drawing.Point(8, 0)
        Me.Menu_Delib_Ind.TabButtonSelectedState.BorderColor = System.Drawing.Color.Empty
        Me.Menu_Delib_Ind.TabButtonSelectedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.Menu_Delib_Ind.TabButtonSelectedState.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!)
        Me.Menu_Delib_Ind.TabButtonSelectedState.ForeColor = System.Drawing.Color.White
        Me.Menu_Delib_Ind.TabButtonSelectedState.InnerColor = System.Drawing.Color.SteelBlue
        Me.Menu_Delib_Ind.TabButtonSize = New System.Drawing.Size(250, 40)
        Me.Menu_Delib_Ind.TabButtonTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.Menu_Delib_Ind.TabButtonTextOffset = New System.Drawing.Point(16, 0)
        Me.Menu_Delib_Ind.TabIndex = 8
        Me.Menu_Delib_Ind.TabMenuBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Menu_Delib_Ind.TabMenuOrientation = Guna.UI2.WinForms.TabMenuOrientation.HorizontalTop
        '
        'T_Delib
        '
        T_Delib.Controls.Add(Me.Guna2GroupBox7)
        Me.Guna2Transition1.SetDecoration(T_Delib, Guna.UI2.AnimatorNS.DecorationType.None)
        T_Delib.ImageKey = "(aucun)"
        T_Delib.Location = New System.Drawing.Point(4, 44)
        T_Delib.Margin = New System.Windows.Forms.Padding(2)
        T_Delib.Name = "T_Delib"
        T_Delib.Padding = New System.Windows.Forms.Padding(2)
        T_Delib.Size = New System.Drawing.Size(1210, 743)
        T_Delib.TabIndex = 0
        T_Delib.Text = "Deliberation Individuel"
        T_Delib.UseVisualStyleBackColor = True
        '
        'Guna2GroupBox7
        '
        Me.Guna2GroupBox7.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Guna2GroupBox7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2GroupBox7.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GroupBox7.BorderColor = System.Drawing.Color.LightGray
        Me.Guna2GroupBox7.BorderRadius = 15
        Me.Guna2GroupBox7.Controls.Add(Me.Guna2VScrollBar1)
        Me.Guna2GroupBox7.Controls.Add(Me.Label2)
        Me.Guna2GroupBox7.Controls.Add(Me.copromotion_Delibe)
        Me.Guna2GroupBox7.Controls.Add(Me.dtgv_pourcent_delib)
        Me.Guna2GroupBox7.Controls.Add(Me.txtRecher_El_delib)
        Me.Guna2GroupBox7.Controls.Add(Me.Guna2GradientButton12)
        Me.Guna2GroupBox7.Controls.Add(Me.Guna2GradientButton7)
        Me.Guna2GroupBox7.Controls.Add(Me.dtgv_delib)
        Me.Guna2GroupBox7.Controls.Add(Me.MenuStrip4)
        Me.Guna2GroupBox7.CustomBorderThickness = New System.Windows.Forms.Padding(0)
        Me.Guna2Transition1.SetDecoration(Me.Guna2GroupBox7, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2GroupBox7.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Guna2GroupBox7.ForeColor = System.Drawing.Color.Black
        Me.Guna2GroupBox7.Location = New System.Drawing.Point(5, 29)
        Me.Guna2GroupBox7.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GroupBox7.Name = "Guna2GroupBox7"
        Me.Guna2GroupBox7.Size = New System.Drawing.Size(1198, 696)
        Me.Guna2GroupBox7.TabIndex = 46
        Me.Guna2GroupBox7.Text = "Cotation"
        Me.Guna2GroupBox7.TextOffset = New System.Drawing.Point(0, -28)
        '
        'Guna2VScrollBar1
        '
        Me.Guna2VScrollBar1.AutoRoundedCorners = True
        Me.Guna2VScrollBar1.BindingContainer = Me.dtgv_delib
        Me.Guna2VScrollBar1.BorderRadius = 9
        Me.Guna2Transition1.SetDecoration(Me.Guna2VScrollBar1, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2VScrollBar1.FillColor = System.Drawing.Color.White
        Me.Guna2VScrollBar1.InUpdate = False
        Me.Guna2VScrollBar1.LargeChange = 10
        Me.Guna2VScrollBar1.Location = New System.Drawing.Point(1177, 89)
        Me.Guna2VScrollBar1.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2VScrollBar1.Minimum = 1
        Me.Guna2VScrollBar1.Name = "Guna2VScrollBar1"
        Me.Guna2VScrollBar1.ScrollbarSize = 21
        Me.Guna2VScrollBar1.Size = New System.Drawing.Size(21, 456)
        Me.Guna2VScrollBar1.TabIndex = 255
        Me.Guna2VScrollBar1.ThumbStyle = Guna.UI2.WinForms.Enums.ThumbStyle.Inset
        Me.Guna2VScrollBar1.Value = 1
        '
        'dtgv_delib
        '
        Me.dtgv_delib.AllowUserToAddRows = False
        Me.dtgv_delib.AllowUserToDeleteRows = False
        DataGridViewCellStyle41.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle41.ForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle41.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle41.SelectionForeColor = System.Drawing.Color.LightGray
        Me.dtgv_delib.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle41
        Me.dtgv_delib.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle42.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        DataGridViewCellStyle42.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle42.ForeColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle42.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        DataGridViewCellStyle42.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        DataGridViewCellStyle42.SelectionForeColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle42.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgv_delib.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle42
        Me.dtgv_delib.ColumnHeadersHeight = 35
        Me.dtgv_delib.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn34, Me.DataGridViewTextBoxColumn36, Me.DataGridViewTextBoxColumn37, Me.DataGridViewTextBoxColumn38, Me.DataGridViewTextBoxColumn40, Me.Column13})
        Me.Guna2Transition1.SetDecoration(Me.dtgv_delib, Guna.UI2.AnimatorNS.DecorationType.None)
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle43.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle43.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle43.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle43.SelectionBackColor = System.Drawing.Color.Gray
        DataGridViewCellStyle43.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle43.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dtgv_delib.DefaultCellStyle = DataGridViewCellStyle43
        Me.dtgv_delib.GridColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.dtgv_delib.Location = New System.Drawing.Point(-5, 89)
        Me.dtgv_delib.Margin = New System.Windows.Forms.Padding(2)
        Me.dtgv_delib.Name = "dtgv_delib"
        Me.dtgv_delib.RowHeadersVisible = False
        Me.dtgv_delib.RowHeadersWidth = 21
        DataGridViewCellStyle44.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle44.ForeColor = System.Drawing.Color.LightGray
        DataGridViewCellStyle44.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle44.SelectionForeColor = System.Drawing.Color.LightGray
        Me.dtgv_delib.RowsDefaultCellStyle = DataGridViewCellStyle44
        Me.dtgv_delib.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.dtgv_delib.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_delib.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI Symbol", 9.0!)
        Me.dtgv_delib.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.dtgv_delib.RowTemplate.DefaultCellStyle.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.dtgv_delib.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.SteelBlue
        Me.dtgv_delib.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.dtgv_delib.RowTemplate.Height = 40
        Me.dtgv_delib.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.dtgv_delib.Size = New System.Drawing.Size(1203, 456)
        Me.dtgv_delib.TabIndex = 246
        Me.dtgv_delib.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_delib.ThemeStyle.AlternatingRowsStyle.Font = Nothing
        Me.dtgv_delib.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.Empty
        Me.dtgv_delib.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.Empty
        Me.dtgv_delib.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.Empty
        Me.dtgv_delib.ThemeStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_delib.ThemeStyle.GridColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.dtgv_delib.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtgv_delib.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dtgv_delib.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtgv_delib.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.White
        Me.dtgv_delib.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dtgv_delib.ThemeStyle.HeaderStyle.Height = 35
        Me.dtgv_delib.ThemeStyle.ReadOnly = False
        Me.dtgv_delib.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_delib.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dtgv_delib.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtgv_delib.ThemeStyle.RowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.dtgv_delib.ThemeStyle.RowsStyle.Height = 40
        Me.dtgv_delib.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtgv_delib.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "IdEleve"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Visible = False
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.FillWeight = 300.0!
        Me.DataGridViewTextBoxColumn5.HeaderText = "Cours"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "P1"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.HeaderText = "P2"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.HeaderText = "EXAM"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.HeaderText = "P3"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.HeaderText = "P4"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.HeaderText = "EXAM"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        '
        'Column13
        '
        Me.Column13.FillWeight = 120.0!
        Me.Column13.HeaderText = "Repechage"
        Me.Column13.Name = "Column13"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label2, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(26, 10)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 21)
        Me.Label2.TabIndex = 254
        Me.Label2.Text = "Classe :"
        '
        'copromotion_Delibe
        '
        Me.copromotion_Delibe.BackColor = System.Drawing.Color.Transparent
    End Sub


End Class
