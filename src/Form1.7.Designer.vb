Partial Class Form1
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.T_Palmares.Size = New System.Drawing.Size(1222, 729)
        Me.T_Palmares.TabIndex = 3
        Me.T_Palmares.Text = "Palmarès"
        Me.T_Palmares.UseVisualStyleBackColor = True
        '
        'Guna2TabControl2
        '
        Me.Guna2TabControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Guna2TabControl2.Controls.Add(Me.TabPage3)
        Me.Guna2TabControl2.Controls.Add(Me.TabPage4)
        Me.Guna2Transition1.SetDecoration(Me.Guna2TabControl2, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2TabControl2.ItemSize = New System.Drawing.Size(180, 40)
        Me.Guna2TabControl2.Location = New System.Drawing.Point(21, 28)
        Me.Guna2TabControl2.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2TabControl2.Name = "Guna2TabControl2"
        Me.Guna2TabControl2.SelectedIndex = 0
        Me.Guna2TabControl2.Size = New System.Drawing.Size(1176, 634)
        Me.Guna2TabControl2.TabButtonHoverState.BorderColor = System.Drawing.Color.Empty
        Me.Guna2TabControl2.TabButtonHoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.Guna2TabControl2.TabButtonHoverState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.Guna2TabControl2.TabButtonHoverState.ForeColor = System.Drawing.Color.White
        Me.Guna2TabControl2.TabButtonHoverState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.Guna2TabControl2.TabButtonIdleState.BorderColor = System.Drawing.Color.Empty
        Me.Guna2TabControl2.TabButtonIdleState.FillColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Guna2TabControl2.TabButtonIdleState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.Guna2TabControl2.TabButtonIdleState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.Guna2TabControl2.TabButtonIdleState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Guna2TabControl2.TabButtonSelectedState.BorderColor = System.Drawing.Color.Empty
        Me.Guna2TabControl2.TabButtonSelectedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.Guna2TabControl2.TabButtonSelectedState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.Guna2TabControl2.TabButtonSelectedState.ForeColor = System.Drawing.Color.White
        Me.Guna2TabControl2.TabButtonSelectedState.InnerColor = System.Drawing.Color.SteelBlue
        Me.Guna2TabControl2.TabButtonSize = New System.Drawing.Size(180, 40)
        Me.Guna2TabControl2.TabIndex = 249
        Me.Guna2TabControl2.TabMenuBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Guna2TabControl2.TabMenuOrientation = Guna.UI2.WinForms.TabMenuOrientation.HorizontalTop
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.Controls.Add(Me.Guna2VScrollBar11)
        Me.TabPage3.Controls.Add(Me.Panel7)
        Me.TabPage3.Controls.Add(Me.dtgv_P)
        Me.TabPage3.Controls.Add(Me.txtrechercherE_P)
        Me.TabPage3.Controls.Add(Me.Label103)
        Me.TabPage3.Controls.Add(Me.Label104)
        Me.TabPage3.Controls.Add(Me.Label105)
        Me.TabPage3.Controls.Add(Me.Label106)
        Me.TabPage3.Controls.Add(Me.txtPrenomE_P)
        Me.TabPage3.Controls.Add(Me.txtPostnomE_P)
        Me.TabPage3.Controls.Add(Me.txtNomE_p)
        Me.TabPage3.Controls.Add(Me.txtidE_p)
        Me.TabPage3.Controls.Add(Me.Guna2Separator1)
        Me.Guna2Transition1.SetDecoration(Me.TabPage3, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.TabPage3.Location = New System.Drawing.Point(4, 44)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage3.Size = New System.Drawing.Size(1168, 586)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "Parcours d'élèves"
        '
        'Guna2VScrollBar11
        '
        Me.Guna2VScrollBar11.AutoRoundedCorners = True
        Me.Guna2VScrollBar11.BindingContainer = Me.dtgv_P
        Me.Guna2VScrollBar11.BorderRadius = 9
        Me.Guna2Transition1.SetDecoration(Me.Guna2VScrollBar11, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2VScrollBar11.FillColor = System.Drawing.Color.White
        Me.Guna2VScrollBar11.InUpdate = False
        Me.Guna2VScrollBar11.LargeChange = 12
        Me.Guna2VScrollBar11.Location = New System.Drawing.Point(1119, 249)
        Me.Guna2VScrollBar11.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2VScrollBar11.Minimum = 1
        Me.Guna2VScrollBar11.Name = "Guna2VScrollBar11"
        Me.Guna2VScrollBar11.ScrollbarSize = 21
        Me.Guna2VScrollBar11.Size = New System.Drawing.Size(21, 314)
        Me.Guna2VScrollBar11.TabIndex = 258
        Me.Guna2VScrollBar11.ThumbStyle = Guna.UI2.WinForms.Enums.ThumbStyle.Normal
        Me.Guna2VScrollBar11.Value = 1
        '
        'dtgv_P
        '
        Me.dtgv_P.AllowUserToAddRows = False
        Me.dtgv_P.AllowUserToDeleteRows = False
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.LightGray
        Me.dtgv_P.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle14
        Me.dtgv_P.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle18.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgv_P.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.dtgv_P.ColumnHeadersHeight = 35
        Me.dtgv_P.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn42, Me.DataGridViewTextBoxColumn43, Me.DataGridViewTextBoxColumn44, Me.DataGridViewTextBoxColumn45, Me.Column19})
        Me.Guna2Transition1.SetDecoration(Me.dtgv_P, Guna.UI2.AnimatorNS.DecorationType.None)
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.Color.Gray
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dtgv_P.DefaultCellStyle = DataGridViewCellStyle21
        Me.dtgv_P.GridColor = System.Drawing.Color.White
        Me.dtgv_P.Location = New System.Drawing.Point(22, 249)
        Me.dtgv_P.Margin = New System.Windows.Forms.Padding(2)
        Me.dtgv_P.Name = "dtgv_P"
        Me.dtgv_P.ReadOnly = True
        Me.dtgv_P.RowHeadersVisible = False
        Me.dtgv_P.RowHeadersWidth = 21
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.LightGray
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.Color.LightGray
        Me.dtgv_P.RowsDefaultCellStyle = DataGridViewCellStyle16
        Me.dtgv_P.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.dtgv_P.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_P.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI Symbol", 9.0!)
        Me.dtgv_P.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.dtgv_P.RowTemplate.DefaultCellStyle.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.dtgv_P.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.White
        Me.dtgv_P.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.dtgv_P.RowTemplate.Height = 40
        Me.dtgv_P.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.dtgv_P.Size = New System.Drawing.Size(1118, 314)
        Me.dtgv_P.TabIndex = 257
        Me.dtgv_P.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_P.ThemeStyle.AlternatingRowsStyle.Font = Nothing
        Me.dtgv_P.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.Empty
        Me.dtgv_P.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.Empty
        Me.dtgv_P.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.Empty
        Me.dtgv_P.ThemeStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_P.ThemeStyle.GridColor = System.Drawing.Color.White
        Me.dtgv_P.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtgv_P.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dtgv_P.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtgv_P.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.White
        Me.dtgv_P.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dtgv_P.ThemeStyle.HeaderStyle.Height = 35
        Me.dtgv_P.ThemeStyle.ReadOnly = True
        Me.dtgv_P.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_P.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dtgv_P.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtgv_P.ThemeStyle.RowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.dtgv_P.ThemeStyle.RowsStyle.Height = 40
        Me.dtgv_P.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtgv_P.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.HeaderText = "Année"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.ReadOnly = True
        '
        'DataGridViewTextBoxColumn43
        '
        Me.DataGridViewTextBoxColumn43.FillWeight = 300.0!
        Me.DataGridViewTextBoxColumn43.HeaderText = "Ecole"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.ReadOnly = True
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.HeaderText = "Promotion"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.ReadOnly = True
        '
        'DataGridViewTextBoxColumn45
        '
        Me.DataGridViewTextBoxColumn45.HeaderText = "Decision"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.ReadOnly = True
        '
        'Column19
        '
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.White
        Me.Column19.DefaultCellStyle = DataGridViewCellStyle20
        Me.Column19.FillWeight = 120.0!
        Me.Column19.HeaderText = ""
        Me.Column19.Name = "Column19"
        Me.Column19.ReadOnly = True
        Me.Column19.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'Panel7
        '
        Me.Panel7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel7.Controls.Add(Me.Check_fp2)
        Me.Panel7.Controls.Add(Me.VerificationControl3)
        Me.Guna2Transition1.SetDecoration(Me.Panel7, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Panel7.Location = New System.Drawing.Point(1023, 6)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(110, 64)
        Me.Panel7.TabIndex = 259
        '
        'Check_fp2
        '
        Me.Check_fp2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Check_fp2.AutoSize = True
        Me.Guna2Transition1.SetDecoration(Me.Check_fp2, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Check_fp2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check_fp2.Location = New System.Drawing.Point(10, WM_SETREDRAW)
        Me.Check_fp2.Margin = New System.Windows.Forms.Padding(4)
        Me.Check_fp2.Name = "Check_fp2"
        Me.Check_fp2.Size = New System.Drawing.Size(18, 17)
        Me.Check_fp2.TabIndex = 256
        Me.Check_fp2.UseVisualStyleBackColor = True
        '
        'VerificationControl3
        '
        Me.VerificationControl3.Active = True
        Me.VerificationControl3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Guna2Transition1.SetDecoration(Me.VerificationControl3, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.VerificationControl3.Location = New System.Drawing.Point(42, 0)
        Me.VerificationControl3.Margin = New System.Windows.Forms.Padding(60, 54, 60, 54)
        Me.VerificationControl3.Name = "VerificationControl3"
        Me.VerificationControl3.ReaderSerialNumber = "00000000-0000-0000-0000-000000000000"
        Me.VerificationControl3.Size = New System.Drawing.Size(64, 74)
        Me.VerificationControl3.TabIndex = 255
        '
        'txtrechercherE_P
        '
        Me.txtrechercherE_P.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtrechercherE_P.BackColor = System.Drawing.Color.Transparent
        Me.txtrechercherE_P.BorderColor = System.Drawing.Color.Gray
        Me.txtrechercherE_P.BorderRadius = 8
        Me.txtrechercherE_P.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtrechercherE_P, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtrechercherE_P.DefaultText = ""
        Me.txtrechercherE_P.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtrechercherE_P.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtrechercherE_P.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtrechercherE_P.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtrechercherE_P.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtrechercherE_P.FocusedState.ForeColor = System.Drawing.Color.Chocolate
        Me.txtrechercherE_P.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtrechercherE_P.ForeColor = System.Drawing.Color.Chocolate
        Me.txtrechercherE_P.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtrechercherE_P.IconLeft = Global.RENNEREX.My.Resources.Resources.streamline_icon_interface_search_48x48
        Me.txtrechercherE_P.IconLeftOffset = New System.Drawing.Point(5, 0)
        Me.txtrechercherE_P.IconLeftSize = New System.Drawing.Size(10, 10)
        Me.txtrechercherE_P.IconRight = Global.RENNEREX.My.Resources.Resources.streamline_icon_interface_search_48x48
        Me.txtrechercherE_P.IconRightCursor = System.Windows.Forms.Cursors.Hand
        Me.txtrechercherE_P.IconRightOffset = New System.Drawing.Point(5, 0)
        Me.txtrechercherE_P.Location = New System.Drawing.Point(22, 10)
        Me.txtrechercherE_P.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        Me.txtrechercherE_P.Name = "txtrechercherE_P"
        Me.txtrechercherE_P.PlaceholderForeColor = System.Drawing.Color.DarkGray
        Me.txtrechercherE_P.PlaceholderText = "Rechercher un nom, postnom, prénom ou un id de l'eleve ici"
        Me.txtrechercherE_P.SelectedText = ""
        Me.txtrechercherE_P.Size = New System.Drawing.Size(980, 41)
        Me.txtrechercherE_P.TabIndex = 0
        '
        'Label103
        '
        Me.Label103.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label103.AutoSize = True
        Me.Label103.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label103, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label103.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.ForeColor = System.Drawing.Color.Black
        Me.Label103.Location = New System.Drawing.Point(779, 175)
        Me.Label103.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(82, 21)
        Me.Label103.TabIndex = 122
        Me.Label103.Text = "Prénom :"
        '
        'Label104
        '
        Me.Label104.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label104.AutoSize = True
        Me.Label104.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label104, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label104.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.ForeColor = System.Drawing.Color.Black
        Me.Label104.Location = New System.Drawing.Point(442, 174)
        Me.Label104.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(97, 21)
        Me.Label104.TabIndex = 121
        Me.Label104.Text = "Post-nom :"
        '
        'Label105
        '
        Me.Label105.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label105.AutoSize = True
        Me.Label105.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label105, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label105.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.ForeColor = System.Drawing.Color.Black
        Me.Label105.Location = New System.Drawing.Point(45, 174)
        Me.Label105.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(59, 21)
        Me.Label105.TabIndex = 120
        Me.Label105.Text = "Nom :"
        '
        'Label106
        '
        Me.Label106.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label106.AutoSize = True
        Me.Label106.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label106, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label106.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.ForeColor = System.Drawing.Color.Black
        Me.Label106.Location = New System.Drawing.Point(45, 94)
        Me.Label106.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(37, 21)
        Me.Label106.TabIndex = 119
        Me.Label106.Text = "Id :"
        '
        'txtPrenomE_P
        '
        Me.txtPrenomE_P.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPrenomE_P.BackColor = System.Drawing.Color.Transparent
        Me.txtPrenomE_P.BorderColor = System.Drawing.Color.Silver
        Me.txtPrenomE_P.BorderRadius = 8
        Me.txtPrenomE_P.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPrenomE_P.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtPrenomE_P, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtPrenomE_P.DefaultText = ""
        Me.txtPrenomE_P.DisabledState.BorderColor = System.Drawing.Color.Silver
        Me.txtPrenomE_P.DisabledState.FillColor = System.Drawing.Color.WhiteSmoke
        Me.txtPrenomE_P.DisabledState.ForeColor = System.Drawing.Color.Black
        Me.txtPrenomE_P.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtPrenomE_P.Enabled = False
        Me.txtPrenomE_P.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPrenomE_P.FocusedState.ForeColor = System.Drawing.Color.Chocolate
        Me.txtPrenomE_P.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtPrenomE_P.ForeColor = System.Drawing.Color.Chocolate
        Me.txtPrenomE_P.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPrenomE_P.Location = New System.Drawing.Point(780, 200)
        Me.txtPrenomE_P.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        Me.txtPrenomE_P.Name = "txtPrenomE_P"
        Me.txtPrenomE_P.PlaceholderForeColor = System.Drawing.Color.DarkGray
        Me.txtPrenomE_P.PlaceholderText = ""
        Me.txtPrenomE_P.SelectedText = ""
        Me.txtPrenomE_P.Size = New System.Drawing.Size(360, 41)
        Me.txtPrenomE_P.TabIndex = 117
        '
        'txtPostnomE_P
        '
        Me.txtPostnomE_P.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPostnomE_P.BackColor = System.Drawing.Color.Transparent
        Me.txtPostnomE_P.BorderColor = System.Drawing.Color.Silver
        Me.txtPostnomE_P.BorderRadius = 8
        Me.txtPostnomE_P.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPostnomE_P.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtPostnomE_P, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtPostnomE_P.DefaultText = ""
        Me.txtPostnomE_P.DisabledState.BorderColor = System.Drawing.Color.Silver
        Me.txtPostnomE_P.DisabledState.FillColor = System.Drawing.Color.WhiteSmoke
        Me.txtPostnomE_P.DisabledState.ForeColor = System.Drawing.Color.Black
        Me.txtPostnomE_P.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtPostnomE_P.Enabled = False
        Me.txtPostnomE_P.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPostnomE_P.FocusedState.ForeColor = System.Drawing.Color.Chocolate
        Me.txtPostnomE_P.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtPostnomE_P.ForeColor = System.Drawing.Color.Chocolate
        Me.txtPostnomE_P.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPostnomE_P.Location = New System.Drawing.Point(446, 200)
        Me.txtPostnomE_P.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        Me.txtPostnomE_P.Name = "txtPostnomE_P"
        Me.txtPostnomE_P.PlaceholderForeColor = System.Drawing.Color.DarkGray
        Me.txtPostnomE_P.PlaceholderText = ""
        Me.txtPostnomE_P.SelectedText = ""
        Me.txtPostnomE_P.Size = New System.Drawing.Size(324, 41)
        Me.txtPostnomE_P.TabIndex = 116
        '
        'txtNomE_p
        '
        Me.txtNomE_p.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNomE_p.BackColor = System.Drawing.Color.Transparent
        Me.txtNomE_p.BorderColor = System.Drawing.Color.Silver
        Me.txtNomE_p.BorderRadius = 8
        Me.txtNomE_p.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomE_p.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtNomE_p, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtNomE_p.DefaultText = ""
        Me.txtNomE_p.DisabledState.BorderColor = System.Drawing.Color.Silver
        Me.txtNomE_p.DisabledState.FillColor = System.Drawing.Color.WhiteSmoke
        Me.txtNomE_p.DisabledState.ForeColor = System.Drawing.Color.Black
        Me.txtNomE_p.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNomE_p.Enabled = False
        Me.txtNomE_p.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNomE_p.FocusedState.ForeColor = System.Drawing.Color.Chocolate
        Me.txtNomE_p.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtNomE_p.ForeColor = System.Drawing.Color.Chocolate
        Me.txtNomE_p.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNomE_p.Location = New System.Drawing.Point(46, 200)
        Me.txtNomE_p.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        Me.txtNomE_p.Name = "txtNomE_p"
        Me.txtNomE_p.PlaceholderForeColor = System.Drawing.Color.DarkGray
        Me.txtNomE_p.PlaceholderText = ""
        Me.txtNomE_p.SelectedText = ""
        Me.txtNomE_p.Size = New System.Drawing.Size(350, 41)
        Me.txtNomE_p.TabIndex = 115
        '
        'txtidE_p
        '
        Me.txtidE_p.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtidE_p.BackColor = System.Drawing.Color.Transparent
        Me.txtidE_p.BorderColor = System.Drawing.Color.Silver
        Me.txtidE_p.BorderRadius = 8
        Me.txtidE_p.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtidE_p.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtidE_p, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtidE_p.DefaultText = ""
        Me.txtidE_p.DisabledState.BorderColor = System.Drawing.Color.Silver
        Me.txtidE_p.DisabledState.FillColor = System.Drawing.Color.WhiteSmoke
        Me.txtidE_p.DisabledState.ForeColor = System.Drawing.Color.Black
        Me.txtidE_p.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtidE_p.Enabled = False
        Me.txtidE_p.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtidE_p.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtidE_p.ForeColor = System.Drawing.Color.Black
        Me.txtidE_p.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtidE_p.Location = New System.Drawing.Point(46, 125)
        Me.txtidE_p.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        Me.txtidE_p.Name = "txtidE_p"
        Me.txtidE_p.PlaceholderForeColor = System.Drawing.Color.DarkGray
        Me.txtidE_p.PlaceholderText = ""
        Me.txtidE_p.SelectedText = ""
        Me.txtidE_p.Size = New System.Drawing.Size(479, 41)
        Me.txtidE_p.TabIndex = 118
        '
        'Guna2Separator1
        '
        Me.Guna2Separator1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Transition1.SetDecoration(Me.Guna2Separator1, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2Separator1.FillColor = System.Drawing.Color.SlateGray
        Me.Guna2Separator1.FillStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Guna2Separator1.Location = New System.Drawing.Point(0, 76)
        Me.Guna2Separator1.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2Separator1.Name = "Guna2Separator1"
        Me.Guna2Separator1.Size = New System.Drawing.Size(1172, 15)
        Me.Guna2Separator1.TabIndex = 55
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Guna2VScrollBar10)
        Me.TabPage4.Controls.Add(Me.Guna2GradientButton24)
        Me.TabPage4.Controls.Add(Me.CheckBox1)
        Me.TabPage4.Controls.Add(Me.Guna2GradientButton23)
        Me.TabPage4.Controls.Add(Me.listeB_Eleve)
        Me.TabPage4.Controls.Add(Me.Label92)
        Me.TabPage4.Controls.Add(Me.coPromotion_palm)
        Me.TabPage4.Controls.Add(Me.Label94)
        Me.TabPage4.Controls.Add(Me.coannee_scolaire)
        Me.TabPage4.Controls.Add(Me.dtgv_Ecole_p)
        Me.TabPage4.Controls.Add(Me.txtRechercher_ecole_p)
        Me.Guna2Transition1.SetDecoration(Me.TabPage4, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.TabPage4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage4.Location = New System.Drawing.Point(4, 44)
        Me.TabPage4.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage4.Size = New System.Drawing.Size(1168, 586)
        Me.TabPage4.TabIndex = 2
        Me.TabPage4.Text = "Suivi aux Ecoles"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Guna2VScrollBar10
        '
        Me.Guna2VScrollBar10.AutoRoundedCorners = True
        Me.Guna2VScrollBar10.BindingContainer = Me.listeB_Eleve
        Me.Guna2VScrollBar10.BorderRadius = 9
        Me.Guna2Transition1.SetDecoration(Me.Guna2VScrollBar10, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2VScrollBar10.FillColor = System.Drawing.Color.White
        Me.Guna2VScrollBar10.InUpdate = False
        Me.Guna2VScrollBar10.LargeChange = 10
        Me.Guna2VScrollBar10.Location = New System.Drawing.Point(1113, 33)
        Me.Guna2VScrollBar10.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2VScrollBar10.Name = "Guna2VScrollBar10"
        Me.Guna2VScrollBar10.ScrollbarSize = 21
        Me.Guna2VScrollBar10.Size = New System.Drawing.Size(21, 527)
        Me.Guna2VScrollBar10.TabIndex = 269
        Me.Guna2VScrollBar10.ThumbStyle = Guna.UI2.WinForms.Enums.ThumbStyle.Normal
        '
        'listeB_Eleve
        '
        Me.listeB_Eleve.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Transition1.SetDecoration(Me.listeB_Eleve, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.listeB_Eleve.Font = New System.Drawing.Font("Segoe UI Symbol", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listeB_Eleve.FormattingEnabled = True
        Me.listeB_Eleve.ItemHeight = 21
        Me.listeB_Eleve.Location = New System.Drawing.Point(532, 32)
        Me.listeB_Eleve.Margin = New System.Windows.Forms.Padding(4)
        Me.listeB_Eleve.Name = "listeB_Eleve"
        Me.listeB_Eleve.Size = New System.Drawing.Size(603, 529)
        Me.listeB_Eleve.TabIndex = 265
        '
        'Guna2GradientButton24
        '
        Me.Guna2GradientButton24.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Guna2GradientButton24.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton24.BorderColor = System.Drawing.Color.DimGray
        Me.Guna2GradientButton24.BorderRadius = 12
        Me.Guna2Transition1.SetDecoration(Me.Guna2GradientButton24, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2GradientButton24.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton24.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton24.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton24.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton24.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton24.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.Guna2GradientButton24.FillColor2 = System.Drawing.Color.SteelBlue
        Me.Guna2GradientButton24.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Guna2GradientButton24.ForeColor = System.Drawing.Color.White
        Me.Guna2GradientButton24.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Guna2GradientButton24.Location = New System.Drawing.Point(304, 540)
        Me.Guna2GradientButton24.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton24.Name = "Guna2GradientButton24"
        Me.Guna2GradientButton24.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton24.Size = New System.Drawing.Size(142, 41)
        Me.Guna2GradientButton24.TabIndex = 268
        Me.Guna2GradientButton24.Text = "Annuler"
        '
        'CheckBox1
        '
        Me.CheckBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBox1.AutoSize = True
        Me.Guna2Transition1.SetDecoration(Me.CheckBox1, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(22, 421)
        Me.CheckBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(266, 24)
        Me.CheckBox1.TabIndex = 267
        Me.CheckBox1.TabStop = False
        Me.CheckBox1.Text = "Allez-y voir dans une promotion"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Guna2GradientButton23
        '
        Me.Guna2GradientButton23.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Guna2GradientButton23.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton23.BorderColor = System.Drawing.Color.DimGray
        Me.Guna2GradientButton23.BorderRadius = 12
        Me.Guna2Transition1.SetDecoration(Me.Guna2GradientButton23, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2GradientButton23.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton23.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton23.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton23.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton23.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton23.Enabled = False
        Me.Guna2GradientButton23.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.Guna2GradientButton23.FillColor2 = System.Drawing.Color.SteelBlue
        Me.Guna2GradientButton23.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Guna2GradientButton23.ForeColor = System.Drawing.Color.White
        Me.Guna2GradientButton23.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Guna2GradientButton23.Location = New System.Drawing.Point(74, 540)
        Me.Guna2GradientButton23.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton23.Name = "Guna2GradientButton23"
        Me.Guna2GradientButton23.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton23.Size = New System.Drawing.Size(142, 41)
        Me.Guna2GradientButton23.TabIndex = 266
        Me.Guna2GradientButton23.Text = "Afficher"
        '
        'Label92
        '
        Me.Label92.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label92.AutoSize = True
        Me.Label92.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label92, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label92.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.ForeColor = System.Drawing.Color.Black
        Me.Label92.Location = New System.Drawing.Point(18, 451)
        Me.Label92.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(93, 21)
        Me.Label92.TabIndex = 263
        Me.Label92.Text = "Promotion"
        '
        'coPromotion_palm
        '
        Me.coPromotion_palm.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.coPromotion_palm.BackColor = System.Drawing.Color.Transparent
        Me.coPromotion_palm.BorderColor = System.Drawing.Color.DarkGray
        Me.coPromotion_palm.BorderRadius = 8
        Me.Guna2Transition1.SetDecoration(Me.coPromotion_palm, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.coPromotion_palm.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.coPromotion_palm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.coPromotion_palm.Enabled = False
        Me.coPromotion_palm.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coPromotion_palm.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coPromotion_palm.FocusedState.FillColor = System.Drawing.Color.Transparent
        Me.coPromotion_palm.FocusedState.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coPromotion_palm.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.coPromotion_palm.ForeColor = System.Drawing.Color.Chocolate
        Me.coPromotion_palm.ItemHeight = 30
        Me.coPromotion_palm.ItemsAppearance.BackColor = System.Drawing.Color.White
        Me.coPromotion_palm.ItemsAppearance.ForeColor = System.Drawing.Color.Black
        Me.coPromotion_palm.Location = New System.Drawing.Point(19, 479)
        Me.coPromotion_palm.Margin = New System.Windows.Forms.Padding(2)
        Me.coPromotion_palm.Name = "coPromotion_palm"
        Me.coPromotion_palm.Size = New System.Drawing.Size(443, 36)
        Me.coPromotion_palm.TabIndex = 262
        '
        'Label94
        '
        Me.Label94.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label94.AutoSize = True
        Me.Label94.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label94, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label94.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.ForeColor = System.Drawing.Color.Black
        Me.Label94.Location = New System.Drawing.Point(21, 329)
        Me.Label94.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(139, 21)
        Me.Label94.TabIndex = 263
        Me.Label94.Text = "Année  Scolaire"
        '
        'coannee_scolaire
        '
        Me.coannee_scolaire.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.coannee_scolaire.BackColor = System.Drawing.Color.Transparent
        Me.coannee_scolaire.BorderColor = System.Drawing.Color.DarkGray
        Me.coannee_scolaire.BorderRadius = 8
        Me.Guna2Transition1.SetDecoration(Me.coannee_scolaire, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.coannee_scolaire.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.coannee_scolaire.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.coannee_scolaire.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coannee_scolaire.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coannee_scolaire.FocusedState.FillColor = System.Drawing.Color.Transparent
        Me.coannee_scolaire.FocusedState.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coannee_scolaire.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.coannee_scolaire.ForeColor = System.Drawing.Color.Chocolate
        Me.coannee_scolaire.ItemHeight = 30
        Me.coannee_scolaire.ItemsAppearance.BackColor = System.Drawing.Color.White
        Me.coannee_scolaire.ItemsAppearance.ForeColor = System.Drawing.Color.Black
        Me.coannee_scolaire.Location = New System.Drawing.Point(22, 356)
        Me.coannee_scolaire.Margin = New System.Windows.Forms.Padding(2)
        Me.coannee_scolaire.Name = "coannee_scolaire"
        Me.coannee_scolaire.Size = New System.Drawing.Size(443, 36)
        Me.coannee_scolaire.TabIndex = 262
        '
        'dtgv_Ecole_p
        '
        Me.dtgv_Ecole_p.AllowUserToAddRows = False
        Me.dtgv_Ecole_p.AllowUserToDeleteRows = False
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle22.ForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.Color.LightGray
        Me.dtgv_Ecole_p.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle22
        Me.dtgv_Ecole_p.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle15.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.Color.LightGray
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgv_Ecole_p.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.dtgv_Ecole_p.ColumnHeadersHeight = 35
        Me.dtgv_Ecole_p.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn46, Me.DataGridViewTextBoxColumn47, Me.DataGridViewTextBoxColumn50, Me.DataGridViewTextBoxColumn51})
        Me.Guna2Transition1.SetDecoration(Me.dtgv_Ecole_p, Guna.UI2.AnimatorNS.DecorationType.None)
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.Gray
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dtgv_Ecole_p.DefaultCellStyle = DataGridViewCellStyle17
        Me.dtgv_Ecole_p.GridColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.dtgv_Ecole_p.Location = New System.Drawing.Point(22, 84)
        Me.dtgv_Ecole_p.Margin = New System.Windows.Forms.Padding(2)
        Me.dtgv_Ecole_p.Name = "dtgv_Ecole_p"
        Me.dtgv_Ecole_p.RowHeadersVisible = False
        Me.dtgv_Ecole_p.RowHeadersWidth = 21
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.Color.LightGray
        Me.dtgv_Ecole_p.RowsDefaultCellStyle = DataGridViewCellStyle19
        Me.dtgv_Ecole_p.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.dtgv_Ecole_p.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_Ecole_p.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI Symbol", 9.0!)
        Me.dtgv_Ecole_p.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.dtgv_Ecole_p.RowTemplate.DefaultCellStyle.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.dtgv_Ecole_p.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.dtgv_Ecole_p.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.dtgv_Ecole_p.RowTemplate.Height = 40
        Me.dtgv_Ecole_p.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.dtgv_Ecole_p.Size = New System.Drawing.Size(440, 242)
        Me.dtgv_Ecole_p.TabIndex = 257
        Me.dtgv_Ecole_p.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_Ecole_p.ThemeStyle.AlternatingRowsStyle.Font = Nothing
        Me.dtgv_Ecole_p.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.Empty
        Me.dtgv_Ecole_p.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.Empty
        Me.dtgv_Ecole_p.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.Empty
        Me.dtgv_Ecole_p.ThemeStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_Ecole_p.ThemeStyle.GridColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.dtgv_Ecole_p.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtgv_Ecole_p.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dtgv_Ecole_p.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtgv_Ecole_p.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.White
        Me.dtgv_Ecole_p.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dtgv_Ecole_p.ThemeStyle.HeaderStyle.Height = 35
        Me.dtgv_Ecole_p.ThemeStyle.ReadOnly = False
        Me.dtgv_Ecole_p.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_Ecole_p.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dtgv_Ecole_p.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtgv_Ecole_p.ThemeStyle.RowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.dtgv_Ecole_p.ThemeStyle.RowsStyle.Height = 40
        Me.dtgv_Ecole_p.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtgv_Ecole_p.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        '
        'DataGridViewTextBoxColumn46
        '
        Me.DataGridViewTextBoxColumn46.HeaderText = "IdEcole"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.Visible = False
        '
        'DataGridViewTextBoxColumn47
        '
        Me.DataGridViewTextBoxColumn47.FillWeight = 150.0!
        Me.DataGridViewTextBoxColumn47.HeaderText = "Nom de l'ecole"
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        '
        'DataGridViewTextBoxColumn50
        '
        Me.DataGridViewTextBoxColumn50.HeaderText = "Province"
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        Me.DataGridViewTextBoxColumn50.ReadOnly = True
        '
        'DataGridViewTextBoxColumn51
        '
        Me.DataGridViewTextBoxColumn51.HeaderText = "Ville/Ter."
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        Me.DataGridViewTextBoxColumn51.ReadOnly = True
        '
        'txtRechercher_ecole_p
        '
        Me.txtRechercher_ecole_p.BackColor = System.Drawing.Color.Transparent
        Me.txtRechercher_ecole_p.BorderColor = System.Drawing.Color.Gray
        Me.txtRechercher_ecole_p.BorderRadius = 8
        Me.txtRechercher_ecole_p.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtRechercher_ecole_p, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtRechercher_ecole_p.DefaultText = ""
        Me.txtRechercher_ecole_p.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtRechercher_ecole_p.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtRechercher_ecole_p.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtRechercher_ecole_p.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtRechercher_ecole_p.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
    End Sub

End Class
