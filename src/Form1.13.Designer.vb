Partial Class Form1
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart13()
        Dim DataGridViewCellStyle121 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle122 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle123 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle124 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle125 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle126 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle127 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle128 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle129 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle130 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle131 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle132 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        copromotion_Delibe.BorderColor = System.Drawing.Color.DarkGray
        copromotion_Delibe.BorderRadius = 8
        Guna2Transition1.SetDecoration(copromotion_Delibe, Guna.UI2.AnimatorNS.DecorationType.None)
        copromotion_Delibe.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        copromotion_Delibe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        copromotion_Delibe.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        copromotion_Delibe.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        copromotion_Delibe.FocusedState.FillColor = System.Drawing.Color.Transparent
        copromotion_Delibe.FocusedState.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        copromotion_Delibe.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        copromotion_Delibe.ForeColor = System.Drawing.Color.Chocolate
        copromotion_Delibe.ItemHeight = 30
        copromotion_Delibe.ItemsAppearance.BackColor = System.Drawing.Color.White
        copromotion_Delibe.ItemsAppearance.ForeColor = System.Drawing.Color.Black
        copromotion_Delibe.Location = New System.Drawing.Point(28, 34)
        copromotion_Delibe.Margin = New System.Windows.Forms.Padding(2)
        copromotion_Delibe.Name = "copromotion_Delibe"
        copromotion_Delibe.Size = New System.Drawing.Size(379, 36)
        copromotion_Delibe.TabIndex = 0
        dtgv_pourcent_delib.AllowUserToAddRows = False
        dtgv_pourcent_delib.AllowUserToDeleteRows = False
        DataGridViewCellStyle121.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle121.ForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle121.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle121.SelectionForeColor = System.Drawing.Color.LightGray
        dtgv_pourcent_delib.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle121
        dtgv_pourcent_delib.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle122.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle122.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(49, Byte), Integer))
        DataGridViewCellStyle122.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle122.ForeColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle122.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        DataGridViewCellStyle122.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(49, Byte), Integer))
        DataGridViewCellStyle122.SelectionForeColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle122.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        dtgv_pourcent_delib.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle122
        dtgv_pourcent_delib.ColumnHeadersHeight = 35
        dtgv_pourcent_delib.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {DataGridViewTextBoxColumn12, DataGridViewTextBoxColumn13, DataGridViewTextBoxColumn14, DataGridViewTextBoxColumn15, Column14, DataGridViewTextBoxColumn16, DataGridViewTextBoxColumn17, DataGridViewTextBoxColumn18, Column15, Column16})
        Guna2Transition1.SetDecoration(dtgv_pourcent_delib, Guna.UI2.AnimatorNS.DecorationType.None)
        DataGridViewCellStyle123.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle123.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle123.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle123.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle123.SelectionBackColor = System.Drawing.Color.Gray
        DataGridViewCellStyle123.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle123.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        dtgv_pourcent_delib.DefaultCellStyle = DataGridViewCellStyle123
        dtgv_pourcent_delib.GridColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        dtgv_pourcent_delib.Location = New System.Drawing.Point(0, 566)
        dtgv_pourcent_delib.Margin = New System.Windows.Forms.Padding(2)
        dtgv_pourcent_delib.Name = "dtgv_pourcent_delib"
        dtgv_pourcent_delib.ReadOnly = True
        dtgv_pourcent_delib.RowHeadersVisible = False
        dtgv_pourcent_delib.RowHeadersWidth = 21
        DataGridViewCellStyle124.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle124.ForeColor = System.Drawing.Color.LightGray
        DataGridViewCellStyle124.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle124.SelectionForeColor = System.Drawing.Color.LightGray
        dtgv_pourcent_delib.RowsDefaultCellStyle = DataGridViewCellStyle124
        dtgv_pourcent_delib.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        dtgv_pourcent_delib.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        dtgv_pourcent_delib.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI Symbol", 9.0!)
        dtgv_pourcent_delib.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        dtgv_pourcent_delib.RowTemplate.DefaultCellStyle.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        dtgv_pourcent_delib.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.White
        dtgv_pourcent_delib.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        dtgv_pourcent_delib.RowTemplate.Height = 40
        dtgv_pourcent_delib.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        dtgv_pourcent_delib.Size = New System.Drawing.Size(1195, 100)
        dtgv_pourcent_delib.TabIndex = 252
        dtgv_pourcent_delib.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.White
        dtgv_pourcent_delib.ThemeStyle.AlternatingRowsStyle.Font = Nothing
        dtgv_pourcent_delib.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.Empty
        dtgv_pourcent_delib.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.Empty
        dtgv_pourcent_delib.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.Empty
        dtgv_pourcent_delib.ThemeStyle.BackColor = System.Drawing.Color.White
        dtgv_pourcent_delib.ThemeStyle.GridColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        dtgv_pourcent_delib.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        dtgv_pourcent_delib.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        dtgv_pourcent_delib.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dtgv_pourcent_delib.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.White
        dtgv_pourcent_delib.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        dtgv_pourcent_delib.ThemeStyle.HeaderStyle.Height = 35
        dtgv_pourcent_delib.ThemeStyle.ReadOnly = True
        dtgv_pourcent_delib.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.White
        dtgv_pourcent_delib.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        dtgv_pourcent_delib.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dtgv_pourcent_delib.ThemeStyle.RowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        dtgv_pourcent_delib.ThemeStyle.RowsStyle.Height = 40
        dtgv_pourcent_delib.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        dtgv_pourcent_delib.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewTextBoxColumn12.FillWeight = 300.0!
        DataGridViewTextBoxColumn12.HeaderText = ""
        DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        DataGridViewTextBoxColumn12.ReadOnly = True
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewTextBoxColumn13.HeaderText = "P1"
        DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        DataGridViewTextBoxColumn13.ReadOnly = True
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewTextBoxColumn14.HeaderText = "P2"
        DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        DataGridViewTextBoxColumn14.ReadOnly = True
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewTextBoxColumn15.HeaderText = "EXAM"
        DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        DataGridViewTextBoxColumn15.ReadOnly = True
        '
        'Column14
        '
        Column14.HeaderText = "TOT."
        Column14.Name = "Column14"
        Column14.ReadOnly = True
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewTextBoxColumn16.HeaderText = "P3"
        DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        DataGridViewTextBoxColumn16.ReadOnly = True
        '
        'DataGridViewTextBoxColumn17
        '
        DataGridViewTextBoxColumn17.HeaderText = "P4"
        DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        DataGridViewTextBoxColumn17.ReadOnly = True
        '
        'DataGridViewTextBoxColumn18
        '
        DataGridViewTextBoxColumn18.HeaderText = "EXAM"
        DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        DataGridViewTextBoxColumn18.ReadOnly = True
        '
        'Column15
        '
        Column15.HeaderText = "TOT."
        Column15.Name = "Column15"
        Column15.ReadOnly = True
        '
        'Column16
        '
        Column16.HeaderText = "T.G"
        Column16.Name = "Column16"
        Column16.ReadOnly = True
        '
        'txtRecher_El_delib
        '
        txtRecher_El_delib.BackColor = System.Drawing.Color.Transparent
        txtRecher_El_delib.BorderColor = System.Drawing.Color.Gray
        txtRecher_El_delib.BorderRadius = 8
        txtRecher_El_delib.Cursor = System.Windows.Forms.Cursors.IBeam
        Guna2Transition1.SetDecoration(txtRecher_El_delib, Guna.UI2.AnimatorNS.DecorationType.None)
        txtRecher_El_delib.DefaultText = ""
        txtRecher_El_delib.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        txtRecher_El_delib.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        txtRecher_El_delib.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        txtRecher_El_delib.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        txtRecher_El_delib.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        txtRecher_El_delib.FocusedState.ForeColor = System.Drawing.Color.Chocolate
        txtRecher_El_delib.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        txtRecher_El_delib.ForeColor = System.Drawing.Color.Chocolate
        txtRecher_El_delib.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        txtRecher_El_delib.IconLeft = My.Resources.Resources.streamline_icon_interface_search_48x48
        txtRecher_El_delib.IconLeftOffset = New System.Drawing.Point(10, 0)
        txtRecher_El_delib.IconLeftSize = New System.Drawing.Size(15, 15)
        txtRecher_El_delib.Location = New System.Drawing.Point(446, 34)
        txtRecher_El_delib.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        txtRecher_El_delib.Name = "txtRecher_El_delib"
        txtRecher_El_delib.PlaceholderForeColor = System.Drawing.Color.DarkGray
        txtRecher_El_delib.PlaceholderText = "Rechercher un nom, postnom, prénom ou un id de l'eleve ici"
        txtRecher_El_delib.SelectedText = ""
        txtRecher_El_delib.Size = New System.Drawing.Size(396, 41)
        txtRecher_El_delib.TabIndex = 1
        '
        'Guna2GradientButton12
        '
        Guna2GradientButton12.BackColor = System.Drawing.Color.Transparent
        Guna2GradientButton12.BorderColor = System.Drawing.Color.DimGray
        Guna2GradientButton12.BorderRadius = 12
        Guna2Transition1.SetDecoration(Guna2GradientButton12, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2GradientButton12.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Guna2GradientButton12.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Guna2GradientButton12.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Guna2GradientButton12.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Guna2GradientButton12.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Guna2GradientButton12.Enabled = False
        Guna2GradientButton12.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Guna2GradientButton12.FillColor2 = System.Drawing.Color.SteelBlue
        Guna2GradientButton12.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Guna2GradientButton12.ForeColor = System.Drawing.Color.White
        Guna2GradientButton12.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Guna2GradientButton12.Location = New System.Drawing.Point(1031, 34)
        Guna2GradientButton12.Margin = New System.Windows.Forms.Padding(2)
        Guna2GradientButton12.Name = "Guna2GradientButton12"
        Guna2GradientButton12.PressedColor = System.Drawing.Color.Peru
        Guna2GradientButton12.Size = New System.Drawing.Size(142, 41)
        Guna2GradientButton12.TabIndex = 3
        Guna2GradientButton12.Text = "Valider"
        '
        'Guna2GradientButton7
        '
        Guna2GradientButton7.BackColor = System.Drawing.Color.Transparent
        Guna2GradientButton7.BorderColor = System.Drawing.Color.DimGray
        Guna2GradientButton7.BorderRadius = 12
        Guna2Transition1.SetDecoration(Guna2GradientButton7, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2GradientButton7.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Guna2GradientButton7.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Guna2GradientButton7.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Guna2GradientButton7.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Guna2GradientButton7.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Guna2GradientButton7.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Guna2GradientButton7.FillColor2 = System.Drawing.Color.SteelBlue
        Guna2GradientButton7.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Guna2GradientButton7.ForeColor = System.Drawing.Color.White
        Guna2GradientButton7.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Guna2GradientButton7.Location = New System.Drawing.Point(872, 34)
        Guna2GradientButton7.Margin = New System.Windows.Forms.Padding(2)
        Guna2GradientButton7.Name = "Guna2GradientButton7"
        Guna2GradientButton7.PressedColor = System.Drawing.Color.Peru
        Guna2GradientButton7.Size = New System.Drawing.Size(142, 41)
        Guna2GradientButton7.TabIndex = 2
        Guna2GradientButton7.Text = "Afficher"
        '
        'MenuStrip4
        '
        MenuStrip4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        MenuStrip4.BackColor = System.Drawing.Color.Transparent
        Guna2Transition1.SetDecoration(MenuStrip4, Guna.UI2.AnimatorNS.DecorationType.None)
        MenuStrip4.Dock = System.Windows.Forms.DockStyle.None
        MenuStrip4.ImageScalingSize = New System.Drawing.Size(20, 20)
        MenuStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {ToolStripMenuItem12})
        MenuStrip4.Location = New System.Drawing.Point(1146, -35)
        MenuStrip4.Name = "MenuStrip4"
        MenuStrip4.Padding = New System.Windows.Forms.Padding(5, 2, 0, 2)
        MenuStrip4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        MenuStrip4.Size = New System.Drawing.Size(51, 44)
        MenuStrip4.TabIndex = 45
        MenuStrip4.Text = "MenuStrip4"
        '
        'ToolStripMenuItem12
        '
        ToolStripMenuItem12.BackColor = System.Drawing.Color.Transparent
        ToolStripMenuItem12.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {ToolStripMenuItem13, ToolStripMenuItem14, ToolStripMenuItem15, ToolStripMenuItem16})
        ToolStripMenuItem12.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold)
        ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        ToolStripMenuItem12.Size = New System.Drawing.Size(44, 40)
        ToolStripMenuItem12.Text = "..."
        ToolStripMenuItem12.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        ToolStripMenuItem12.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical90
        '
        'ToolStripMenuItem13
        '
        ToolStripMenuItem13.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        ToolStripMenuItem13.Size = New System.Drawing.Size(336, 28)
        ToolStripMenuItem13.Text = "Ajouter les antécédents"
        '
        'ToolStripMenuItem14
        '
        ToolStripMenuItem14.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        ToolStripMenuItem14.Size = New System.Drawing.Size(336, 28)
        ToolStripMenuItem14.Text = "Historique des malades "
        '
        'ToolStripMenuItem15
        '
        ToolStripMenuItem15.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        ToolStripMenuItem15.Size = New System.Drawing.Size(336, 28)
        ToolStripMenuItem15.Text = "Imprimer une carte biometrique"
        '
        'ToolStripMenuItem16
        '
        ToolStripMenuItem16.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        ToolStripMenuItem16.Size = New System.Drawing.Size(336, 28)
        ToolStripMenuItem16.Text = "Voir la liste des patients"
        '
        'T_List_proclamation
        '
        T_List_proclamation.Controls.Add(Menu_Procl)
        Guna2Transition1.SetDecoration(T_List_proclamation, Guna.UI2.AnimatorNS.DecorationType.None)
        T_List_proclamation.Location = New System.Drawing.Point(4, 44)
        T_List_proclamation.Margin = New System.Windows.Forms.Padding(4)
        T_List_proclamation.Name = "T_List_proclamation"
        T_List_proclamation.Padding = New System.Windows.Forms.Padding(4)
        T_List_proclamation.Size = New System.Drawing.Size(1210, 743)
        T_List_proclamation.TabIndex = 2
        T_List_proclamation.Text = "Proclammation"
        T_List_proclamation.UseVisualStyleBackColor = True
        '
        'Menu_Procl
        '
        Menu_Procl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Menu_Procl.Controls.Add(T_Deliberation_Sec)
        Menu_Procl.Controls.Add(T_Deliberation_Prim)
        Menu_Procl.Controls.Add(TabPage6)
        Guna2Transition1.SetDecoration(Menu_Procl, Guna.UI2.AnimatorNS.DecorationType.None)
        Menu_Procl.ItemSize = New System.Drawing.Size(250, 40)
        Menu_Procl.Location = New System.Drawing.Point(45, 19)
        Menu_Procl.Margin = New System.Windows.Forms.Padding(2)
        Menu_Procl.Name = "Menu_Procl"
        Menu_Procl.SelectedIndex = 0
        Menu_Procl.Size = New System.Drawing.Size(1134, 706)
        Menu_Procl.TabButtonHoverState.BorderColor = System.Drawing.Color.Empty
        Menu_Procl.TabButtonHoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(70, Byte), Integer))
        Menu_Procl.TabButtonHoverState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Menu_Procl.TabButtonHoverState.ForeColor = System.Drawing.Color.White
        Menu_Procl.TabButtonHoverState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(70, Byte), Integer))
        Menu_Procl.TabButtonIdleState.BorderColor = System.Drawing.Color.Empty
        Menu_Procl.TabButtonIdleState.FillColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Menu_Procl.TabButtonIdleState.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!)
        Menu_Procl.TabButtonIdleState.ForeColor = System.Drawing.Color.White
        Menu_Procl.TabButtonIdleState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Menu_Procl.TabButtonSelectedState.BorderColor = System.Drawing.Color.Empty
        Menu_Procl.TabButtonSelectedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(49, Byte), Integer))
        Menu_Procl.TabButtonSelectedState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Menu_Procl.TabButtonSelectedState.ForeColor = System.Drawing.Color.White
        Menu_Procl.TabButtonSelectedState.InnerColor = System.Drawing.Color.SteelBlue
        Menu_Procl.TabButtonSize = New System.Drawing.Size(250, 40)
        Menu_Procl.TabIndex = 261
        Menu_Procl.TabMenuBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Menu_Procl.TabMenuOrientation = Guna.UI2.WinForms.TabMenuOrientation.HorizontalTop
        '
        'T_Deliberation_Sec
        '
        T_Deliberation_Sec.BackColor = System.Drawing.Color.White
        T_Deliberation_Sec.Controls.Add(Guna2VScrollBar4)
        T_Deliberation_Sec.Controls.Add(copromotion_procl)
        T_Deliberation_Sec.Controls.Add(dtgv_procl)
        T_Deliberation_Sec.Controls.Add(Label7)
        T_Deliberation_Sec.Controls.Add(Label9)
        T_Deliberation_Sec.Controls.Add(btnDeliberer_Secondaire)
        T_Deliberation_Sec.Controls.Add(coperiode_procl)
        Guna2Transition1.SetDecoration(T_Deliberation_Sec, Guna.UI2.AnimatorNS.DecorationType.None)
        T_Deliberation_Sec.ImageIndex = 7
        T_Deliberation_Sec.Location = New System.Drawing.Point(4, 44)
        T_Deliberation_Sec.Margin = New System.Windows.Forms.Padding(2)
        T_Deliberation_Sec.Name = "T_Deliberation_Sec"
        T_Deliberation_Sec.Padding = New System.Windows.Forms.Padding(2)
        T_Deliberation_Sec.Size = New System.Drawing.Size(1126, 658)
        T_Deliberation_Sec.TabIndex = 0
        T_Deliberation_Sec.Text = "Deliberation collective"
        '
        'Guna2VScrollBar4
        '
        Guna2VScrollBar4.AutoRoundedCorners = True
        Guna2VScrollBar4.BindingContainer = dtgv_procl
        Guna2VScrollBar4.BorderRadius = 9
        Guna2Transition1.SetDecoration(Guna2VScrollBar4, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2VScrollBar4.FillColor = System.Drawing.Color.White
        Guna2VScrollBar4.InUpdate = False
        Guna2VScrollBar4.LargeChange = 10
        Guna2VScrollBar4.Location = New System.Drawing.Point(1103, 109)
        Guna2VScrollBar4.Margin = New System.Windows.Forms.Padding(2)
        Guna2VScrollBar4.Minimum = 1
        Guna2VScrollBar4.Name = "Guna2VScrollBar4"
        Guna2VScrollBar4.ScrollbarSize = 21
        Guna2VScrollBar4.Size = New System.Drawing.Size(21, 545)
        Guna2VScrollBar4.TabIndex = 260
        Guna2VScrollBar4.ThumbStyle = Guna.UI2.WinForms.Enums.ThumbStyle.Fluent
        Guna2VScrollBar4.Value = 1
        '
        'dtgv_procl
        '
        dtgv_procl.AllowUserToAddRows = False
        dtgv_procl.AllowUserToDeleteRows = False
        DataGridViewCellStyle125.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle125.ForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle125.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle125.SelectionForeColor = System.Drawing.Color.LightGray
        dtgv_procl.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle125
        dtgv_procl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle126.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle126.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        DataGridViewCellStyle126.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle126.ForeColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle126.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        DataGridViewCellStyle126.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        DataGridViewCellStyle126.SelectionForeColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle126.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        dtgv_procl.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle126
        dtgv_procl.ColumnHeadersHeight = 35
        dtgv_procl.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Column17, DataGridViewTextBoxColumn11, DataGridViewTextBoxColumn19, DataGridViewTextBoxColumn20, DataGridViewTextBoxColumn26, DataGridViewTextBoxColumn27, DataGridViewTextBoxColumn32, DataGridViewTextBoxColumn33, DataGridViewTextBoxColumn35, DataGridViewTextBoxColumn39, DataGridViewTextBoxColumn41})
        Guna2Transition1.SetDecoration(dtgv_procl, Guna.UI2.AnimatorNS.DecorationType.None)
        DataGridViewCellStyle127.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle127.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle127.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle127.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle127.SelectionBackColor = System.Drawing.Color.Gray
        DataGridViewCellStyle127.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle127.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        dtgv_procl.DefaultCellStyle = DataGridViewCellStyle127
        dtgv_procl.GridColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        dtgv_procl.Location = New System.Drawing.Point(5, 109)
        dtgv_procl.Margin = New System.Windows.Forms.Padding(2)
        dtgv_procl.Name = "dtgv_procl"
        dtgv_procl.ReadOnly = True
        dtgv_procl.RowHeadersVisible = False
        dtgv_procl.RowHeadersWidth = 21
        DataGridViewCellStyle128.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle128.ForeColor = System.Drawing.Color.LightGray
        DataGridViewCellStyle128.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle128.SelectionForeColor = System.Drawing.Color.LightGray
        dtgv_procl.RowsDefaultCellStyle = DataGridViewCellStyle128
        dtgv_procl.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        dtgv_procl.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        dtgv_procl.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI Symbol", 9.0!)
        dtgv_procl.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        dtgv_procl.RowTemplate.DefaultCellStyle.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        dtgv_procl.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        dtgv_procl.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        dtgv_procl.RowTemplate.Height = 40
        dtgv_procl.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        dtgv_procl.Size = New System.Drawing.Size(1119, 545)
        dtgv_procl.TabIndex = 253
        dtgv_procl.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.White
        dtgv_procl.ThemeStyle.AlternatingRowsStyle.Font = Nothing
        dtgv_procl.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.Empty
        dtgv_procl.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.Empty
        dtgv_procl.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.Empty
        dtgv_procl.ThemeStyle.BackColor = System.Drawing.Color.White
        dtgv_procl.ThemeStyle.GridColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        dtgv_procl.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        dtgv_procl.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        dtgv_procl.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dtgv_procl.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.White
        dtgv_procl.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        dtgv_procl.ThemeStyle.HeaderStyle.Height = 35
        dtgv_procl.ThemeStyle.ReadOnly = True
        dtgv_procl.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.White
        dtgv_procl.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        dtgv_procl.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dtgv_procl.ThemeStyle.RowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        dtgv_procl.ThemeStyle.RowsStyle.Height = 40
        dtgv_procl.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        dtgv_procl.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        '
        'Column17
        '
        Column17.HeaderText = "IdEleve"
        Column17.Name = "Column17"
        Column17.ReadOnly = True
        Column17.Visible = False
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewTextBoxColumn11.FillWeight = 300.0!
        DataGridViewTextBoxColumn11.HeaderText = "Eleves"
        DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        DataGridViewTextBoxColumn11.ReadOnly = True
        '
        'DataGridViewTextBoxColumn19
        '
        DataGridViewTextBoxColumn19.HeaderText = "P1"
        DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        DataGridViewTextBoxColumn19.ReadOnly = True
        '
        'DataGridViewTextBoxColumn20
        '
        DataGridViewTextBoxColumn20.HeaderText = "P2"
        DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        DataGridViewTextBoxColumn20.ReadOnly = True
        '
        'DataGridViewTextBoxColumn26
        '
        DataGridViewTextBoxColumn26.HeaderText = "EXAM"
        DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        DataGridViewTextBoxColumn26.ReadOnly = True
        '
        'DataGridViewTextBoxColumn27
        '
        DataGridViewTextBoxColumn27.HeaderText = "TOT."
        DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        DataGridViewTextBoxColumn27.ReadOnly = True
        '
        'DataGridViewTextBoxColumn32
        '
        DataGridViewTextBoxColumn32.HeaderText = "P3"
        DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        DataGridViewTextBoxColumn32.ReadOnly = True
        '
        'DataGridViewTextBoxColumn33
        '
        DataGridViewTextBoxColumn33.HeaderText = "P4"
        DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        DataGridViewTextBoxColumn33.ReadOnly = True
        '
        'DataGridViewTextBoxColumn35
        '
        DataGridViewTextBoxColumn35.HeaderText = "EXAM"
        DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        DataGridViewTextBoxColumn35.ReadOnly = True
        '
        'DataGridViewTextBoxColumn39
        '
        DataGridViewTextBoxColumn39.HeaderText = "TOT."
        DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        DataGridViewTextBoxColumn39.ReadOnly = True
        '
        'DataGridViewTextBoxColumn41
        '
        DataGridViewTextBoxColumn41.HeaderText = "T.G"
        DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        DataGridViewTextBoxColumn41.ReadOnly = True
        '
        'copromotion_procl
        '
        copromotion_procl.BackColor = System.Drawing.Color.Transparent
        copromotion_procl.BorderColor = System.Drawing.Color.DarkGray
        copromotion_procl.BorderRadius = 8
        Guna2Transition1.SetDecoration(copromotion_procl, Guna.UI2.AnimatorNS.DecorationType.None)
        copromotion_procl.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        copromotion_procl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        copromotion_procl.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        copromotion_procl.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        copromotion_procl.FocusedState.FillColor = System.Drawing.Color.Transparent
        copromotion_procl.FocusedState.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        copromotion_procl.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        copromotion_procl.ForeColor = System.Drawing.Color.Chocolate
        copromotion_procl.ItemHeight = 30
        copromotion_procl.ItemsAppearance.BackColor = System.Drawing.Color.White
        copromotion_procl.ItemsAppearance.ForeColor = System.Drawing.Color.Black
        copromotion_procl.Location = New System.Drawing.Point(25, 44)
        copromotion_procl.Margin = New System.Windows.Forms.Padding(2)
        copromotion_procl.Name = "copromotion_procl"
        copromotion_procl.Size = New System.Drawing.Size(379, 36)
        copromotion_procl.TabIndex = 0
        '
        'Label7
        '
        Label7.AutoSize = True
        Label7.BackColor = System.Drawing.Color.Transparent
        Guna2Transition1.SetDecoration(Label7, Guna.UI2.AnimatorNS.DecorationType.None)
        Label7.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label7.ForeColor = System.Drawing.Color.Black
        Label7.Location = New System.Drawing.Point(24, 19)
        Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(74, 21)
        Label7.TabIndex = 256
        Label7.Text = "Classe :"
        '
        'Label9
        '
        Label9.AutoSize = True
        Label9.BackColor = System.Drawing.Color.Transparent
        Guna2Transition1.SetDecoration(Label9, Guna.UI2.AnimatorNS.DecorationType.None)
        Label9.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label9.ForeColor = System.Drawing.Color.Black
        Label9.Location = New System.Drawing.Point(428, 15)
        Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(73, 21)
        Label9.TabIndex = 259
        Label9.Text = "Période"
        '
        'btnDeliberer_Secondaire
        '
        btnDeliberer_Secondaire.BackColor = System.Drawing.Color.Transparent
        btnDeliberer_Secondaire.BorderColor = System.Drawing.Color.DimGray
        btnDeliberer_Secondaire.BorderRadius = 12
        Guna2Transition1.SetDecoration(btnDeliberer_Secondaire, Guna.UI2.AnimatorNS.DecorationType.None)
        btnDeliberer_Secondaire.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        btnDeliberer_Secondaire.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        btnDeliberer_Secondaire.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        btnDeliberer_Secondaire.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        btnDeliberer_Secondaire.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        btnDeliberer_Secondaire.Enabled = False
        btnDeliberer_Secondaire.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        btnDeliberer_Secondaire.FillColor2 = System.Drawing.Color.SteelBlue
        btnDeliberer_Secondaire.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        btnDeliberer_Secondaire.ForeColor = System.Drawing.Color.White
        btnDeliberer_Secondaire.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        btnDeliberer_Secondaire.Location = New System.Drawing.Point(796, 40)
        btnDeliberer_Secondaire.Margin = New System.Windows.Forms.Padding(2)
        btnDeliberer_Secondaire.Name = "btnDeliberer_Secondaire"
        btnDeliberer_Secondaire.PressedColor = System.Drawing.Color.Peru
        btnDeliberer_Secondaire.Size = New System.Drawing.Size(142, 41)
        btnDeliberer_Secondaire.TabIndex = 2
        btnDeliberer_Secondaire.Text = "Déliberer"
        '
        'coperiode_procl
        '
        coperiode_procl.BackColor = System.Drawing.Color.Transparent
        coperiode_procl.BorderColor = System.Drawing.Color.DarkGray
        coperiode_procl.BorderRadius = 8
        Guna2Transition1.SetDecoration(coperiode_procl, Guna.UI2.AnimatorNS.DecorationType.None)
        coperiode_procl.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        coperiode_procl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        coperiode_procl.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        coperiode_procl.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        coperiode_procl.FocusedState.FillColor = System.Drawing.Color.Transparent
        coperiode_procl.FocusedState.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        coperiode_procl.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        coperiode_procl.ForeColor = System.Drawing.Color.Chocolate
        coperiode_procl.ItemHeight = 30
        coperiode_procl.Items.AddRange(New Object() {"Période 1", "Période 2", "Période 3", "Période 4", "Examen 1", "Examen 2", "1er Semestre", "2è Semestre", "Moyenne annuelle"})
        coperiode_procl.ItemsAppearance.BackColor = System.Drawing.Color.White
        coperiode_procl.ItemsAppearance.ForeColor = System.Drawing.Color.Black
        coperiode_procl.Location = New System.Drawing.Point(429, 40)
        coperiode_procl.Margin = New System.Windows.Forms.Padding(2)
        coperiode_procl.Name = "coperiode_procl"
        coperiode_procl.Size = New System.Drawing.Size(326, 36)
        coperiode_procl.TabIndex = 1
        '
        'T_Deliberation_Prim
        '
        T_Deliberation_Prim.Controls.Add(Guna2VScrollBar16)
        T_Deliberation_Prim.Controls.Add(CoPromotion_Procl_Primaire)
        T_Deliberation_Prim.Controls.Add(dtgv_procl_primaire)
        T_Deliberation_Prim.Controls.Add(Label183)
        T_Deliberation_Prim.Controls.Add(Label184)
        T_Deliberation_Prim.Controls.Add(btnDeliberer_Primaire)
        T_Deliberation_Prim.Controls.Add(coperiode_procl_Primaire)
        Guna2Transition1.SetDecoration(T_Deliberation_Prim, Guna.UI2.AnimatorNS.DecorationType.None)
        T_Deliberation_Prim.Location = New System.Drawing.Point(4, 44)
        T_Deliberation_Prim.Name = "T_Deliberation_Prim"
        T_Deliberation_Prim.Padding = New System.Windows.Forms.Padding(3)
        T_Deliberation_Prim.Size = New System.Drawing.Size(1126, 658)
        T_Deliberation_Prim.TabIndex = 2
        T_Deliberation_Prim.Text = "Deliberation collective"
        T_Deliberation_Prim.UseVisualStyleBackColor = True
        '
        'Guna2VScrollBar16
        '
        Guna2VScrollBar16.AutoRoundedCorners = True
        Guna2VScrollBar16.BindingContainer = dtgv_procl_primaire
        Guna2VScrollBar16.BorderRadius = 8
        Guna2Transition1.SetDecoration(Guna2VScrollBar16, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2VScrollBar16.FillColor = System.Drawing.Color.White
        Guna2VScrollBar16.InUpdate = False
        Guna2VScrollBar16.LargeChange = 10
        Guna2VScrollBar16.Location = New System.Drawing.Point(1105, 159)
        Guna2VScrollBar16.Margin = New System.Windows.Forms.Padding(2)
        Guna2VScrollBar16.Minimum = 1
        Guna2VScrollBar16.Name = "Guna2VScrollBar16"
        Guna2VScrollBar16.ScrollbarSize = 18
        Guna2VScrollBar16.Size = New System.Drawing.Size(18, 470)
        Guna2VScrollBar16.TabIndex = 267
        Guna2VScrollBar16.ThumbStyle = Guna.UI2.WinForms.Enums.ThumbStyle.Fluent
        Guna2VScrollBar16.Value = 1
        '
        'dtgv_procl_primaire
        '
        dtgv_procl_primaire.AllowUserToAddRows = False
        dtgv_procl_primaire.AllowUserToDeleteRows = False
        DataGridViewCellStyle129.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle129.ForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle129.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle129.SelectionForeColor = System.Drawing.Color.LightGray
        dtgv_procl_primaire.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle129
        dtgv_procl_primaire.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle130.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle130.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        DataGridViewCellStyle130.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle130.ForeColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle130.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        DataGridViewCellStyle130.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        DataGridViewCellStyle130.SelectionForeColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle130.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        dtgv_procl_primaire.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle130
        dtgv_procl_primaire.ColumnHeadersHeight = 35
        dtgv_procl_primaire.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {DataGridViewTextBoxColumn84, DataGridViewTextBoxColumn85, DataGridViewTextBoxColumn86, DataGridViewTextBoxColumn87, DataGridViewTextBoxColumn88, DataGridViewTextBoxColumn89, DataGridViewTextBoxColumn90, DataGridViewTextBoxColumn91, DataGridViewTextBoxColumn92, DataGridViewTextBoxColumn93, Column23, Column24, Column25, Column26, DataGridViewTextBoxColumn94})
        Guna2Transition1.SetDecoration(dtgv_procl_primaire, Guna.UI2.AnimatorNS.DecorationType.None)
        DataGridViewCellStyle131.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle131.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle131.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle131.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle131.SelectionBackColor = System.Drawing.Color.Gray
        DataGridViewCellStyle131.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle131.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        dtgv_procl_primaire.DefaultCellStyle = DataGridViewCellStyle131
        dtgv_procl_primaire.GridColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        dtgv_procl_primaire.Location = New System.Drawing.Point(4, 124)
        dtgv_procl_primaire.Margin = New System.Windows.Forms.Padding(2)
        dtgv_procl_primaire.Name = "dtgv_procl_primaire"
        dtgv_procl_primaire.ReadOnly = True
        dtgv_procl_primaire.RowHeadersVisible = False
        dtgv_procl_primaire.RowHeadersWidth = 21
        DataGridViewCellStyle132.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle132.ForeColor = System.Drawing.Color.LightGray
        DataGridViewCellStyle132.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle132.SelectionForeColor = System.Drawing.Color.LightGray
        dtgv_procl_primaire.RowsDefaultCellStyle = DataGridViewCellStyle132
        dtgv_procl_primaire.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        dtgv_procl_primaire.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        dtgv_procl_primaire.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI Symbol", 9.0!)
        dtgv_procl_primaire.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        dtgv_procl_primaire.RowTemplate.DefaultCellStyle.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        dtgv_procl_primaire.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        dtgv_procl_primaire.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        dtgv_procl_primaire.RowTemplate.Height = 40
        dtgv_procl_primaire.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        dtgv_procl_primaire.Size = New System.Drawing.Size(1119, 505)
        dtgv_procl_primaire.TabIndex = 264
        dtgv_procl_primaire.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.White
        dtgv_procl_primaire.ThemeStyle.AlternatingRowsStyle.Font = Nothing
        dtgv_procl_primaire.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.Empty
        dtgv_procl_primaire.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.Empty
        dtgv_procl_primaire.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.Empty
        dtgv_procl_primaire.ThemeStyle.BackColor = System.Drawing.Color.White
        dtgv_procl_primaire.ThemeStyle.GridColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        dtgv_procl_primaire.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        dtgv_procl_primaire.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        dtgv_procl_primaire.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dtgv_procl_primaire.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.White
        dtgv_procl_primaire.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        dtgv_procl_primaire.ThemeStyle.HeaderStyle.Height = 35
        dtgv_procl_primaire.ThemeStyle.ReadOnly = True
        dtgv_procl_primaire.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.White
        dtgv_procl_primaire.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        dtgv_procl_primaire.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dtgv_procl_primaire.ThemeStyle.RowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        dtgv_procl_primaire.ThemeStyle.RowsStyle.Height = 40
        dtgv_procl_primaire.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        dtgv_procl_primaire.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        '
        'DataGridViewTextBoxColumn84
        '
        DataGridViewTextBoxColumn84.HeaderText = "IdEleve"
        DataGridViewTextBoxColumn84.Name = "DataGridViewTextBoxColumn84"
        DataGridViewTextBoxColumn84.ReadOnly = True
        DataGridViewTextBoxColumn84.Visible = False
        '
        'DataGridViewTextBoxColumn85
        '
        DataGridViewTextBoxColumn85.FillWeight = 300.0!
        DataGridViewTextBoxColumn85.HeaderText = "Eleves"
        DataGridViewTextBoxColumn85.Name = "DataGridViewTextBoxColumn85"
        DataGridViewTextBoxColumn85.ReadOnly = True
        '
        'DataGridViewTextBoxColumn86
        '
        DataGridViewTextBoxColumn86.HeaderText = "P1"
        DataGridViewTextBoxColumn86.Name = "DataGridViewTextBoxColumn86"
        DataGridViewTextBoxColumn86.ReadOnly = True
        '
        'DataGridViewTextBoxColumn87
        '
        DataGridViewTextBoxColumn87.HeaderText = "P2"
        DataGridViewTextBoxColumn87.Name = "DataGridViewTextBoxColumn87"
        DataGridViewTextBoxColumn87.ReadOnly = True
        '
        'DataGridViewTextBoxColumn88
        '
        DataGridViewTextBoxColumn88.HeaderText = "EXAM"
        DataGridViewTextBoxColumn88.Name = "DataGridViewTextBoxColumn88"
        DataGridViewTextBoxColumn88.ReadOnly = True
        '
        'DataGridViewTextBoxColumn89
        '
        DataGridViewTextBoxColumn89.HeaderText = "TOT."
        DataGridViewTextBoxColumn89.Name = "DataGridViewTextBoxColumn89"
        DataGridViewTextBoxColumn89.ReadOnly = True
        '
        'DataGridViewTextBoxColumn90
        '
        DataGridViewTextBoxColumn90.HeaderText = "P3"
        DataGridViewTextBoxColumn90.Name = "DataGridViewTextBoxColumn90"
        DataGridViewTextBoxColumn90.ReadOnly = True
        '
        'DataGridViewTextBoxColumn91
        '
        DataGridViewTextBoxColumn91.HeaderText = "P4"
        DataGridViewTextBoxColumn91.Name = "DataGridViewTextBoxColumn91"
        DataGridViewTextBoxColumn91.ReadOnly = True
        '
        'DataGridViewTextBoxColumn92
        '
        DataGridViewTextBoxColumn92.HeaderText = "EXAM"
    End Sub

End Class
