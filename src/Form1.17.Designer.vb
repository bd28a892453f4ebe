Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart17()
        Dim DataGridViewCellStyle145 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle146 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle147 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle148 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.check_rapport.Margin = New System.Windows.Forms.Padding(2)
        Me.check_rapport.Name = "check_rapport"
        Me.check_rapport.Size = New System.Drawing.Size(106, 32)
        Me.check_rapport.TabIndex = 105
        Me.check_rapport.Text = "Rapport"
        Me.check_rapport.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.check_rapport.UncheckedState.BorderRadius = 0
        Me.check_rapport.UncheckedState.BorderThickness = 0
        Me.check_rapport.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.check_rapport.UseVisualStyleBackColor = False
        '
        'check_cotation
        '
        Me.check_cotation.AutoSize = True
        Me.check_cotation.BackColor = System.Drawing.Color.Transparent
        Me.check_cotation.CheckedState.BorderColor = System.Drawing.Color.Red
        Me.check_cotation.CheckedState.BorderRadius = 0
        Me.check_cotation.CheckedState.BorderThickness = 0
        Me.check_cotation.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.check_cotation.CheckMarkColor = System.Drawing.Color.Red
        Me.Guna2Transition1.SetDecoration(Me.check_cotation, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.check_cotation.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.check_cotation.ForeColor = System.Drawing.Color.Black
        Me.check_cotation.Location = New System.Drawing.Point(65, 106)
        Me.check_cotation.Margin = New System.Windows.Forms.Padding(2)
        Me.check_cotation.Name = "check_cotation"
        Me.check_cotation.Size = New System.Drawing.Size(110, 32)
        Me.check_cotation.TabIndex = 105
        Me.check_cotation.Text = "Cotation"
        Me.check_cotation.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.check_cotation.UncheckedState.BorderRadius = 0
        Me.check_cotation.UncheckedState.BorderThickness = 0
        Me.check_cotation.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.check_cotation.UseVisualStyleBackColor = False
        '
        'Check_communication
        '
        Me.Check_communication.AutoSize = True
        Me.Check_communication.BackColor = System.Drawing.Color.Transparent
        Me.Check_communication.CheckedState.BorderColor = System.Drawing.Color.Red
        Me.Check_communication.CheckedState.BorderRadius = 0
        Me.Check_communication.CheckedState.BorderThickness = 0
        Me.Check_communication.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check_communication.CheckMarkColor = System.Drawing.Color.Red
        Me.Guna2Transition1.SetDecoration(Me.Check_communication, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Check_communication.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Check_communication.ForeColor = System.Drawing.Color.Black
        Me.Check_communication.Location = New System.Drawing.Point(65, 76)
        Me.Check_communication.Margin = New System.Windows.Forms.Padding(2)
        Me.Check_communication.Name = "Check_communication"
        Me.Check_communication.Size = New System.Drawing.Size(173, 32)
        Me.Check_communication.TabIndex = 105
        Me.Check_communication.Text = "Communication"
        Me.Check_communication.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Check_communication.UncheckedState.BorderRadius = 0
        Me.Check_communication.UncheckedState.BorderThickness = 0
        Me.Check_communication.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Check_communication.UseVisualStyleBackColor = False
        '
        'check_finance
        '
        Me.check_finance.AutoSize = True
        Me.check_finance.BackColor = System.Drawing.Color.Transparent
        Me.check_finance.CheckedState.BorderColor = System.Drawing.Color.Red
        Me.check_finance.CheckedState.BorderRadius = 0
        Me.check_finance.CheckedState.BorderThickness = 0
        Me.check_finance.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.check_finance.CheckMarkColor = System.Drawing.Color.Red
        Me.Guna2Transition1.SetDecoration(Me.check_finance, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.check_finance.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.check_finance.ForeColor = System.Drawing.Color.Black
        Me.check_finance.Location = New System.Drawing.Point(65, 140)
        Me.check_finance.Margin = New System.Windows.Forms.Padding(2)
        Me.check_finance.Name = "check_finance"
        Me.check_finance.Size = New System.Drawing.Size(100, 32)
        Me.check_finance.TabIndex = 104
        Me.check_finance.Text = "Finance"
        Me.check_finance.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.check_finance.UncheckedState.BorderRadius = 0
        Me.check_finance.UncheckedState.BorderThickness = 0
        Me.check_finance.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.check_finance.UseVisualStyleBackColor = False
        '
        'check_administration
        '
        Me.check_administration.AutoSize = True
        Me.check_administration.BackColor = System.Drawing.Color.Transparent
        Me.check_administration.CheckedState.BorderColor = System.Drawing.Color.Red
        Me.check_administration.CheckedState.BorderRadius = 0
        Me.check_administration.CheckedState.BorderThickness = 0
        Me.check_administration.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.check_administration.CheckMarkColor = System.Drawing.Color.Red
        Me.Guna2Transition1.SetDecoration(Me.check_administration, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.check_administration.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.check_administration.ForeColor = System.Drawing.Color.Black
        Me.check_administration.Location = New System.Drawing.Point(65, 41)
        Me.check_administration.Margin = New System.Windows.Forms.Padding(2)
        Me.check_administration.Name = "check_administration"
        Me.check_administration.Size = New System.Drawing.Size(164, 32)
        Me.check_administration.TabIndex = 104
        Me.check_administration.Text = "Administration"
        Me.check_administration.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.check_administration.UncheckedState.BorderRadius = 0
        Me.check_administration.UncheckedState.BorderThickness = 0
        Me.check_administration.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.check_administration.UseVisualStyleBackColor = False
        '
        'btnValider_Acces
        '
        Me.btnValider_Acces.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnValider_Acces.BackColor = System.Drawing.Color.Transparent
        Me.btnValider_Acces.BorderColor = System.Drawing.Color.DimGray
        Me.btnValider_Acces.BorderRadius = 12
        Me.Guna2Transition1.SetDecoration(Me.btnValider_Acces, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.btnValider_Acces.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnValider_Acces.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnValider_Acces.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnValider_Acces.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnValider_Acces.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnValider_Acces.Enabled = False
        Me.btnValider_Acces.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.btnValider_Acces.FillColor2 = System.Drawing.Color.SteelBlue
        Me.btnValider_Acces.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.btnValider_Acces.ForeColor = System.Drawing.Color.White
        Me.btnValider_Acces.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnValider_Acces.Location = New System.Drawing.Point(901, 683)
        Me.btnValider_Acces.Margin = New System.Windows.Forms.Padding(2)
        Me.btnValider_Acces.Name = "btnValider_Acces"
        Me.btnValider_Acces.PressedColor = System.Drawing.Color.Peru
        Me.btnValider_Acces.Size = New System.Drawing.Size(178, 41)
        Me.btnValider_Acces.TabIndex = 102
        Me.btnValider_Acces.Text = "Valider"
        '
        'Guna2TextBox1
        '
        Me.Guna2TextBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2TextBox1.BorderColor = System.Drawing.Color.SlateGray
        Me.Guna2TextBox1.BorderRadius = 6
        Me.Guna2TextBox1.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Guna2TextBox1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.Guna2TextBox1, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2TextBox1.DefaultText = ""
        Me.Guna2TextBox1.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.Guna2TextBox1.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.Guna2TextBox1.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.Guna2TextBox1.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.Guna2TextBox1.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Guna2TextBox1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Guna2TextBox1.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Guna2TextBox1.IconLeftOffset = New System.Drawing.Point(10, 0)
        Me.Guna2TextBox1.IconLeftSize = New System.Drawing.Size(15, 15)
        Me.Guna2TextBox1.Location = New System.Drawing.Point(785, 15)
        Me.Guna2TextBox1.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.Guna2TextBox1.Name = "Guna2TextBox1"
        Me.Guna2TextBox1.PlaceholderForeColor = System.Drawing.Color.DimGray
        Me.Guna2TextBox1.PlaceholderText = "Rechercher"
        Me.Guna2TextBox1.SelectedText = ""
        Me.Guna2TextBox1.Size = New System.Drawing.Size(306, 39)
        Me.Guna2TextBox1.TabIndex = 108
        '
        'Guna2ImageButton6
        '
        Me.Guna2ImageButton6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2ImageButton6.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2Transition1.SetDecoration(Me.Guna2ImageButton6, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2ImageButton6.HoverState.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton6.Image = My.Resources.Resources.sync
        Me.Guna2ImageButton6.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton6.ImageRotate = 0!
        Me.Guna2ImageButton6.ImageSize = New System.Drawing.Size(25, 25)
        Me.Guna2ImageButton6.Location = New System.Drawing.Point(1098, WM_SETREDRAW)
        Me.Guna2ImageButton6.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ImageButton6.Name = "Guna2ImageButton6"
        Me.Guna2ImageButton6.PressedState.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton6.Size = New System.Drawing.Size(62, 44)
        Me.Guna2ImageButton6.TabIndex = 107
        '
        'TabPage16
        '
        Me.TabPage16.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage16.Controls.Add(Me.Guna2GroupBox21)
        Me.TabPage16.Controls.Add(Me.Guna2Panel14)
        Me.Guna2Transition1.SetDecoration(Me.TabPage16, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.TabPage16.ImageIndex = 2
        Me.TabPage16.Location = New System.Drawing.Point(4, 44)
        Me.TabPage16.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage16.Name = "TabPage16"
        Me.TabPage16.Size = New System.Drawing.Size(1180, 750)
        Me.TabPage16.TabIndex = 2
        Me.TabPage16.Text = "Users stories"
        '
        'Guna2GroupBox21
        '
        Me.Guna2GroupBox21.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2GroupBox21.BorderRadius = 12
        Me.Guna2GroupBox21.Controls.Add(Me.Guna2VScrollBar9)
        Me.Guna2GroupBox21.Controls.Add(Me.dtgv_trace)
        Me.Guna2GroupBox21.CustomBorderColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Guna2GroupBox21.CustomBorderThickness = New System.Windows.Forms.Padding(0, 55, 0, 0)
        Me.Guna2Transition1.SetDecoration(Me.Guna2GroupBox21, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2GroupBox21.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Guna2GroupBox21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Guna2GroupBox21.Location = New System.Drawing.Point(13, 119)
        Me.Guna2GroupBox21.Name = "Guna2GroupBox21"
        Me.Guna2GroupBox21.Size = New System.Drawing.Size(1146, 609)
        Me.Guna2GroupBox21.TabIndex = 259
        '
        'Guna2VScrollBar9
        '
        Me.Guna2VScrollBar9.AutoRoundedCorners = True
        Me.Guna2VScrollBar9.BindingContainer = Me.dtgv_trace
        Me.Guna2VScrollBar9.BorderRadius = WM_SETREDRAW
        Me.Guna2Transition1.SetDecoration(Me.Guna2VScrollBar9, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2VScrollBar9.FillColor = System.Drawing.Color.White
        Me.Guna2VScrollBar9.InUpdate = False
        Me.Guna2VScrollBar9.LargeChange = 10
        Me.Guna2VScrollBar9.Location = New System.Drawing.Point(1109, 57)
        Me.Guna2VScrollBar9.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2VScrollBar9.Minimum = 1
        Me.Guna2VScrollBar9.Name = "Guna2VScrollBar9"
        Me.Guna2VScrollBar9.ScrollbarSize = 24
        Me.Guna2VScrollBar9.Size = New System.Drawing.Size(24, 533)
        Me.Guna2VScrollBar9.TabIndex = 114
        Me.Guna2VScrollBar9.ThumbStyle = Guna.UI2.WinForms.Enums.ThumbStyle.Round
        Me.Guna2VScrollBar9.Value = 1
        '
        'dtgv_trace
        '
        Me.dtgv_trace.AllowUserToAddRows = False
        Me.dtgv_trace.AllowUserToDeleteRows = False
        DataGridViewCellStyle145.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle145.ForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle145.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle145.SelectionForeColor = System.Drawing.Color.LightGray
        Me.dtgv_trace.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle145
        Me.dtgv_trace.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle146.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle146.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        DataGridViewCellStyle146.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle146.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle146.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        DataGridViewCellStyle146.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        DataGridViewCellStyle146.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle146.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgv_trace.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle146
        Me.dtgv_trace.ColumnHeadersHeight = 50
        Me.dtgv_trace.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn28, Me.DataGridViewTextBoxColumn29, Me.DataGridViewTextBoxColumn30, Me.DataGridViewTextBoxColumn31})
        Me.Guna2Transition1.SetDecoration(Me.dtgv_trace, Guna.UI2.AnimatorNS.DecorationType.None)
        DataGridViewCellStyle147.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle147.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle147.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle147.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        DataGridViewCellStyle147.SelectionBackColor = System.Drawing.Color.Gray
        DataGridViewCellStyle147.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle147.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dtgv_trace.DefaultCellStyle = DataGridViewCellStyle147
        Me.dtgv_trace.GridColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dtgv_trace.Location = New System.Drawing.Point(8, 5)
        Me.dtgv_trace.Margin = New System.Windows.Forms.Padding(2)
        Me.dtgv_trace.Name = "dtgv_trace"
        Me.dtgv_trace.ReadOnly = True
        Me.dtgv_trace.RowHeadersVisible = False
        Me.dtgv_trace.RowHeadersWidth = 21
        DataGridViewCellStyle148.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle148.ForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle148.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle148.SelectionForeColor = System.Drawing.Color.LightGray
        Me.dtgv_trace.RowsDefaultCellStyle = DataGridViewCellStyle148
        Me.dtgv_trace.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.dtgv_trace.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_trace.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI Symbol", 9.0!)
        Me.dtgv_trace.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.dtgv_trace.RowTemplate.DefaultCellStyle.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.dtgv_trace.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Gainsboro
        Me.dtgv_trace.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.dtgv_trace.RowTemplate.Height = 40
        Me.dtgv_trace.Size = New System.Drawing.Size(1125, 585)
        Me.dtgv_trace.TabIndex = 97
        Me.dtgv_trace.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_trace.ThemeStyle.AlternatingRowsStyle.Font = Nothing
        Me.dtgv_trace.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.Empty
        Me.dtgv_trace.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.Empty
        Me.dtgv_trace.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.Empty
        Me.dtgv_trace.ThemeStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_trace.ThemeStyle.GridColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dtgv_trace.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtgv_trace.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dtgv_trace.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtgv_trace.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.White
        Me.dtgv_trace.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dtgv_trace.ThemeStyle.HeaderStyle.Height = 50
        Me.dtgv_trace.ThemeStyle.ReadOnly = True
        Me.dtgv_trace.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_trace.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dtgv_trace.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtgv_trace.ThemeStyle.RowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.dtgv_trace.ThemeStyle.RowsStyle.Height = 40
        Me.dtgv_trace.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtgv_trace.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn28.HeaderText = "Date"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.HeaderText = "Heure"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.FillWeight = 180.0!
        Me.DataGridViewTextBoxColumn30.HeaderText = "Utilisateur"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.FillWeight = 300.0!
        Me.DataGridViewTextBoxColumn31.HeaderText = "Action"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        '
        'Guna2Panel14
        '
        Me.Guna2Panel14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Panel14.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Panel14.BorderRadius = 12
        Me.Guna2Panel14.Controls.Add(Me.RB_Journalier_tr)
        Me.Guna2Panel14.Controls.Add(Me.RB_Mensuel_tr)
        Me.Guna2Panel14.Controls.Add(Me.date_trace)
        Me.Guna2Panel14.Controls.Add(Me.Guna2TextBox8)
        Me.Guna2Panel14.Controls.Add(Me.Guna2ImageButton18)
        Me.Guna2Panel14.Controls.Add(Me.Guna2ImageButton7)
        Me.Guna2Transition1.SetDecoration(Me.Guna2Panel14, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2Panel14.FillColor = System.Drawing.Color.White
        Me.Guna2Panel14.Location = New System.Drawing.Point(21, 12)
        Me.Guna2Panel14.Name = "Guna2Panel14"
        Me.Guna2Panel14.Size = New System.Drawing.Size(1138, 90)
        Me.Guna2Panel14.TabIndex = 118
        '
        'RB_Journalier_tr
        '
        Me.RB_Journalier_tr.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RB_Journalier_tr.AutoSize = True
        Me.Guna2Transition1.SetDecoration(Me.RB_Journalier_tr, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.RB_Journalier_tr.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Journalier_tr.Location = New System.Drawing.Point(552, 23)
        Me.RB_Journalier_tr.Margin = New System.Windows.Forms.Padding(4)
        Me.RB_Journalier_tr.Name = "RB_Journalier_tr"
        Me.RB_Journalier_tr.Size = New System.Drawing.Size(114, 28)
        Me.RB_Journalier_tr.TabIndex = 116
        Me.RB_Journalier_tr.TabStop = True
        Me.RB_Journalier_tr.Text = "Journalier"
        Me.RB_Journalier_tr.UseVisualStyleBackColor = True
        '
        'RB_Mensuel_tr
        '
        Me.RB_Mensuel_tr.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RB_Mensuel_tr.AutoSize = True
        Me.Guna2Transition1.SetDecoration(Me.RB_Mensuel_tr, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.RB_Mensuel_tr.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Mensuel_tr.Location = New System.Drawing.Point(727, 23)
        Me.RB_Mensuel_tr.Margin = New System.Windows.Forms.Padding(4)
        Me.RB_Mensuel_tr.Name = "RB_Mensuel_tr"
        Me.RB_Mensuel_tr.Size = New System.Drawing.Size(104, 28)
        Me.RB_Mensuel_tr.TabIndex = 117
        Me.RB_Mensuel_tr.TabStop = True
        Me.RB_Mensuel_tr.Text = "Mensuel"
        Me.RB_Mensuel_tr.UseVisualStyleBackColor = True
        '
        'date_trace
        '
        Me.date_trace.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.date_trace.BorderRadius = 7
        Me.date_trace.Checked = True
        Me.Guna2Transition1.SetDecoration(Me.date_trace, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.date_trace.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.date_trace.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.date_trace.Location = New System.Drawing.Point(910, 23)
        Me.date_trace.Margin = New System.Windows.Forms.Padding(2)
        Me.date_trace.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.date_trace.MinDate = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.date_trace.Name = "date_trace"
        Me.date_trace.Size = New System.Drawing.Size(152, 36)
        Me.date_trace.TabIndex = 110
        Me.date_trace.Value = New Date(2025, 6, 19, 5, 34, 42, 380)
        '
        'Guna2TextBox8
        '
        Me.Guna2TextBox8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2TextBox8.BorderColor = System.Drawing.Color.SlateGray
        Me.Guna2TextBox8.BorderRadius = 6
        Me.Guna2TextBox8.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Guna2TextBox8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.Guna2TextBox8, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2TextBox8.DefaultText = ""
        Me.Guna2TextBox8.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.Guna2TextBox8.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.Guna2TextBox8.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.Guna2TextBox8.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.Guna2TextBox8.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Guna2TextBox8.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Guna2TextBox8.ForeColor = System.Drawing.Color.Black
        Me.Guna2TextBox8.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Guna2TextBox8.IconLeftOffset = New System.Drawing.Point(10, 0)
        Me.Guna2TextBox8.IconLeftSize = New System.Drawing.Size(15, 15)
        Me.Guna2TextBox8.Location = New System.Drawing.Point(17, 23)
        Me.Guna2TextBox8.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.Guna2TextBox8.Name = "Guna2TextBox8"
        Me.Guna2TextBox8.PlaceholderForeColor = System.Drawing.Color.DimGray
        Me.Guna2TextBox8.PlaceholderText = "Rechercher"
        Me.Guna2TextBox8.SelectedText = ""
        Me.Guna2TextBox8.Size = New System.Drawing.Size(364, 39)
        Me.Guna2TextBox8.TabIndex = 107
        '
        'Guna2ImageButton18
        '
        Me.Guna2ImageButton18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2ImageButton18.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2Transition1.SetDecoration(Me.Guna2ImageButton18, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2ImageButton18.HoverState.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton18.Image = My.Resources.Resources.Rech
        Me.Guna2ImageButton18.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton18.ImageRotate = 0!
        Me.Guna2ImageButton18.ImageSize = New System.Drawing.Size(25, 25)
        Me.Guna2ImageButton18.Location = New System.Drawing.Point(1073, 17)
        Me.Guna2ImageButton18.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ImageButton18.Name = "Guna2ImageButton18"
        Me.Guna2ImageButton18.PressedState.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton18.Size = New System.Drawing.Size(62, 45)
        Me.Guna2ImageButton18.TabIndex = 112
        '
        'Guna2ImageButton7
        '
        Me.Guna2ImageButton7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2ImageButton7.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2Transition1.SetDecoration(Me.Guna2ImageButton7, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2ImageButton7.HoverState.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton7.Image = My.Resources.Resources.sync
        Me.Guna2ImageButton7.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton7.ImageRotate = 0!
        Me.Guna2ImageButton7.ImageSize = New System.Drawing.Size(25, 25)
        Me.Guna2ImageButton7.Location = New System.Drawing.Point(394, 17)
        Me.Guna2ImageButton7.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ImageButton7.Name = "Guna2ImageButton7"
        Me.Guna2ImageButton7.PressedState.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton7.Size = New System.Drawing.Size(62, 45)
        Me.Guna2ImageButton7.TabIndex = 108
        '
        'TabPage17
        '
        Me.TabPage17.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage17.Controls.Add(Me.Guna2TabControl4)
        Me.Guna2Transition1.SetDecoration(Me.TabPage17, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.TabPage17.ImageIndex = 1
        Me.TabPage17.Location = New System.Drawing.Point(4, 44)
        Me.TabPage17.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage17.Name = "TabPage17"
        Me.TabPage17.Size = New System.Drawing.Size(1180, 750)
        Me.TabPage17.TabIndex = 3
        Me.TabPage17.Text = "Réglages"
        '
        'Guna2TabControl4
        '
        Me.Guna2TabControl4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2TabControl4.Controls.Add(Me.TabPage18)
        Me.Guna2TabControl4.Controls.Add(Me.TabPage19)
        Me.Guna2TabControl4.Controls.Add(Me.TabPage20)
        Me.Guna2TabControl4.Controls.Add(Me.TabPage21)
        Me.Guna2TabControl4.Controls.Add(Me.T_agent)
        Me.Guna2TabControl4.Controls.Add(Me.T_Carte_agent)
        Me.Guna2Transition1.SetDecoration(Me.Guna2TabControl4, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2TabControl4.ItemSize = New System.Drawing.Size(180, 40)
        Me.Guna2TabControl4.Location = New System.Drawing.Point(22, 9)
        Me.Guna2TabControl4.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2TabControl4.Name = "Guna2TabControl4"
        Me.Guna2TabControl4.SelectedIndex = 0
        Me.Guna2TabControl4.Size = New System.Drawing.Size(1147, 731)
        Me.Guna2TabControl4.TabButtonHoverState.BorderColor = System.Drawing.Color.Empty
        Me.Guna2TabControl4.TabButtonHoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.Guna2TabControl4.TabButtonHoverState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.Guna2TabControl4.TabButtonHoverState.ForeColor = System.Drawing.Color.White
        Me.Guna2TabControl4.TabButtonHoverState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.Guna2TabControl4.TabButtonIdleState.BorderColor = System.Drawing.Color.Empty
        Me.Guna2TabControl4.TabButtonIdleState.FillColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Guna2TabControl4.TabButtonIdleState.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!)
        Me.Guna2TabControl4.TabButtonIdleState.ForeColor = System.Drawing.Color.White
        Me.Guna2TabControl4.TabButtonIdleState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Guna2TabControl4.TabButtonSelectedState.BorderColor = System.Drawing.Color.Empty
        Me.Guna2TabControl4.TabButtonSelectedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.Guna2TabControl4.TabButtonSelectedState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.Guna2TabControl4.TabButtonSelectedState.ForeColor = System.Drawing.Color.White
        Me.Guna2TabControl4.TabButtonSelectedState.InnerColor = System.Drawing.Color.SteelBlue
        Me.Guna2TabControl4.TabButtonSize = New System.Drawing.Size(180, 40)
        Me.Guna2TabControl4.TabIndex = 2
        Me.Guna2TabControl4.TabMenuBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Guna2TabControl4.TabMenuOrientation = Guna.UI2.WinForms.TabMenuOrientation.HorizontalTop
        '
        'TabPage18
        '
        Me.TabPage18.BackColor = System.Drawing.Color.White
        Me.TabPage18.Controls.Add(Me.Guna2ImageButton20)
        Me.TabPage18.Controls.Add(Me.ListBox4)
        Me.TabPage18.Controls.Add(Me.coOption_)
        Me.TabPage18.Controls.Add(Me.Label95)
        Me.TabPage18.Controls.Add(Me.coSection)
        Me.TabPage18.Controls.Add(Me.Guna2ImageButton13)
        Me.TabPage18.Controls.Add(Me.Guna2GradientButton1)
        Me.TabPage18.Controls.Add(Me.btnValiderpromotion)
        Me.TabPage18.Controls.Add(Me.Label11)
        Me.TabPage18.Controls.Add(Me.Label58)
        Me.TabPage18.Controls.Add(Me.Label59)
        Me.TabPage18.Controls.Add(Me.Label62)
        Me.TabPage18.Controls.Add(Me.txtSigle_prom)
        Me.TabPage18.Controls.Add(Me.txtDenom_prom)
        Me.TabPage18.Controls.Add(Me.txtidPromotion_)
        Me.Guna2Transition1.SetDecoration(Me.TabPage18, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.TabPage18.ImageIndex = 7
        Me.TabPage18.Location = New System.Drawing.Point(4, 44)
        Me.TabPage18.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage18.Name = "TabPage18"
        Me.TabPage18.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage18.Size = New System.Drawing.Size(1139, 683)
        Me.TabPage18.TabIndex = 0
        Me.TabPage18.Text = "Creation de classe"
        '
        'Guna2ImageButton20
        '
        Me.Guna2ImageButton20.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Guna2ImageButton20.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2Transition1.SetDecoration(Me.Guna2ImageButton20, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2ImageButton20.HoverState.Image = My.Resources.Resources.sync
        Me.Guna2ImageButton20.HoverState.ImageSize = New System.Drawing.Size(35, 35)
        Me.Guna2ImageButton20.Image = My.Resources.Resources.sync
        Me.Guna2ImageButton20.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton20.ImageRotate = 0!
        Me.Guna2ImageButton20.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton20.Location = New System.Drawing.Point(609, 28)
        Me.Guna2ImageButton20.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ImageButton20.Name = "Guna2ImageButton20"
        Me.Guna2ImageButton20.PressedState.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton20.Size = New System.Drawing.Size(62, 50)
        Me.Guna2ImageButton20.TabIndex = 8
        '
        'ListBox4
        '
        Me.ListBox4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Transition1.SetDecoration(Me.ListBox4, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.ListBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox4.FormattingEnabled = True
        Me.ListBox4.ItemHeight = 22
        Me.ListBox4.Location = New System.Drawing.Point(10, 351)
        Me.ListBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.ListBox4.Name = "ListBox4"
        Me.ListBox4.Size = New System.Drawing.Size(1120, 312)
        Me.ListBox4.TabIndex = 127
        '
        'coOption_
        '
        Me.coOption_.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.coOption_.BackColor = System.Drawing.Color.Transparent
        Me.coOption_.BorderColor = System.Drawing.Color.DarkGray
        Me.coOption_.BorderRadius = 8
        Me.Guna2Transition1.SetDecoration(Me.coOption_, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.coOption_.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.coOption_.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.coOption_.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coOption_.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coOption_.FocusedState.FillColor = System.Drawing.Color.Transparent
        Me.coOption_.FocusedState.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coOption_.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.coOption_.ForeColor = System.Drawing.Color.Chocolate
        Me.coOption_.ItemHeight = 30
        Me.coOption_.Items.AddRange(New Object() {"Biologie-Chimie", "Commerciale Administrative", "Math-physique", "pédagogie Générale"})
        Me.coOption_.ItemsAppearance.BackColor = System.Drawing.Color.White
        Me.coOption_.ItemsAppearance.ForeColor = System.Drawing.Color.Black
        Me.coOption_.Location = New System.Drawing.Point(257, 278)
        Me.coOption_.Margin = New System.Windows.Forms.Padding(2)
        Me.coOption_.Name = "coOption_"
        Me.coOption_.Size = New System.Drawing.Size(408, 36)
        Me.coOption_.TabIndex = 5
        '
        'Label95
        '
        Me.Label95.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label95.AutoSize = True
        Me.Label95.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label95, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label95.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.Color.Black
        Me.Label95.Location = New System.Drawing.Point(174, 278)
        Me.Label95.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(59, 20)
        Me.Label95.TabIndex = 125
        Me.Label95.Text = "Option"
        '
        'coSection
        '
        Me.coSection.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.coSection.BackColor = System.Drawing.Color.Transparent
        Me.coSection.BorderColor = System.Drawing.Color.DarkGray
        Me.coSection.BorderRadius = 8
        Me.Guna2Transition1.SetDecoration(Me.coSection, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.coSection.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.coSection.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.coSection.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coSection.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coSection.FocusedState.FillColor = System.Drawing.Color.Transparent
        Me.coSection.FocusedState.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coSection.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.coSection.ForeColor = System.Drawing.Color.Chocolate
        Me.coSection.ItemHeight = 30
        Me.coSection.Items.AddRange(New Object() {"Scientifique", "Commeciale", "Pédagogie", "Social"})
        Me.coSection.ItemsAppearance.BackColor = System.Drawing.Color.White
        Me.coSection.ItemsAppearance.ForeColor = System.Drawing.Color.Black
        Me.coSection.Location = New System.Drawing.Point(257, 215)
        Me.coSection.Margin = New System.Windows.Forms.Padding(2)
        Me.coSection.Name = "coSection"
        Me.coSection.Size = New System.Drawing.Size(408, 36)
        Me.coSection.TabIndex = 4
        '
        'Guna2ImageButton13
        '
        Me.Guna2ImageButton13.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Guna2ImageButton13.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2Transition1.SetDecoration(Me.Guna2ImageButton13, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2ImageButton13.HoverState.ImageSize = New System.Drawing.Size(35, 35)
        Me.Guna2ImageButton13.Image = My.Resources.Resources.add__3_
        Me.Guna2ImageButton13.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton13.ImageRotate = 0!
        Me.Guna2ImageButton13.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton13.Location = New System.Drawing.Point(553, 34)
        Me.Guna2ImageButton13.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ImageButton13.Name = "Guna2ImageButton13"
        Me.Guna2ImageButton13.PressedState.ImageSize = New System.Drawing.Size(35, 35)
        Me.Guna2ImageButton13.Size = New System.Drawing.Size(50, 44)
        Me.Guna2ImageButton13.TabIndex = 0
        '
        'Guna2GradientButton1
        '
        Me.Guna2GradientButton1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Guna2GradientButton1.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.Guna2GradientButton1.BorderRadius = 12
        Me.Guna2GradientButton1.BorderThickness = 2
        Me.Guna2Transition1.SetDecoration(Me.Guna2GradientButton1, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2GradientButton1.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton1.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton1.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton1.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton1.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton1.FillColor = System.Drawing.Color.White
        Me.Guna2GradientButton1.FillColor2 = System.Drawing.Color.White
        Me.Guna2GradientButton1.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton1.ForeColor = System.Drawing.Color.Black
        Me.Guna2GradientButton1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.Guna2GradientButton1.Location = New System.Drawing.Point(906, 281)
        Me.Guna2GradientButton1.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton1.Name = "Guna2GradientButton1"
        Me.Guna2GradientButton1.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton1.Size = New System.Drawing.Size(178, 41)
        Me.Guna2GradientButton1.TabIndex = 7
        Me.Guna2GradientButton1.Text = "Annuler"
        '
        'btnValiderpromotion
        '
        Me.btnValiderpromotion.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnValiderpromotion.BackColor = System.Drawing.Color.Transparent
        Me.btnValiderpromotion.BorderColor = System.Drawing.Color.DimGray
        Me.btnValiderpromotion.BorderRadius = 12
        Me.Guna2Transition1.SetDecoration(Me.btnValiderpromotion, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.btnValiderpromotion.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnValiderpromotion.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnValiderpromotion.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnValiderpromotion.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnValiderpromotion.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnValiderpromotion.Enabled = False
        Me.btnValiderpromotion.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.btnValiderpromotion.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.btnValiderpromotion.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.btnValiderpromotion.ForeColor = System.Drawing.Color.White
        Me.btnValiderpromotion.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnValiderpromotion.Location = New System.Drawing.Point(710, 281)
        Me.btnValiderpromotion.Margin = New System.Windows.Forms.Padding(2)
        Me.btnValiderpromotion.Name = "btnValiderpromotion"
        Me.btnValiderpromotion.PressedColor = System.Drawing.Color.Peru
        Me.btnValiderpromotion.Size = New System.Drawing.Size(178, 41)
        Me.btnValiderpromotion.TabIndex = 6
        Me.btnValiderpromotion.Text = "Valider"
        '
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label11, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label11.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(174, 215)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(63, 20)
        Me.Label11.TabIndex = 92
        Me.Label11.Text = "Section"
        '
        'Label58
        '
        Me.Label58.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label58.AutoSize = True
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label58, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label58.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Black
        Me.Label58.Location = New System.Drawing.Point(143, 160)
        Me.Label58.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(95, 20)
        Me.Label58.TabIndex = 92
        Me.Label58.Text = "Abreviation"
        '
        'Label59
        '
        Me.Label59.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label59, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label59.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.Black
        Me.Label59.Location = New System.Drawing.Point(113, 98)
        Me.Label59.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(124, 20)
        Me.Label59.TabIndex = 92
        Me.Label59.Text = "Dénommination"
        '
        'Label62
        '
        Me.Label62.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label62, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label62.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.Black
        Me.Label62.Location = New System.Drawing.Point(219, 39)
        Me.Label62.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(24, 20)
        Me.Label62.TabIndex = 91
        Me.Label62.Text = "Id"
    End Sub

End Class
