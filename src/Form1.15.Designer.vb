Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart15()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgvPresence.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.dgvPresence.Size = New System.Drawing.Size(1139, 412)
        Me.dgvPresence.TabIndex = 258
        Me.dgvPresence.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.White
        Me.dgvPresence.ThemeStyle.AlternatingRowsStyle.Font = Nothing
        Me.dgvPresence.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.Empty
        Me.dgvPresence.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.Empty
        Me.dgvPresence.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.Empty
        Me.dgvPresence.ThemeStyle.BackColor = System.Drawing.Color.White
        Me.dgvPresence.ThemeStyle.GridColor = System.Drawing.Color.White
        Me.dgvPresence.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvPresence.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgvPresence.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvPresence.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.White
        Me.dgvPresence.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvPresence.ThemeStyle.HeaderStyle.Height = 35
        Me.dgvPresence.ThemeStyle.ReadOnly = True
        Me.dgvPresence.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.White
        Me.dgvPresence.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dgvPresence.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvPresence.ThemeStyle.RowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.dgvPresence.ThemeStyle.RowsStyle.Height = 40
        Me.dgvPresence.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvPresence.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.dtpDatePresence.BackColor = System.Drawing.Color.Transparent
        Me.dtpDatePresence.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.dtpDatePresence.BorderRadius = 8
        Me.dtpDatePresence.Checked = True
        Me.Guna2Transition1.SetDecoration(Me.dtpDatePresence, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.dtpDatePresence.FillColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.dtpDatePresence.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dtpDatePresence.ForeColor = System.Drawing.Color.White
        Me.dtpDatePresence.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDatePresence.Location = New System.Drawing.Point(391, 214)
        Me.dtpDatePresence.Margin = New System.Windows.Forms.Padding(2)
        Me.dtpDatePresence.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.dtpDatePresence.MinDate = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.dtpDatePresence.Name = "dtpDatePresence"
        Me.dtpDatePresence.Size = New System.Drawing.Size(239, 42)
        Me.dtpDatePresence.TabIndex = 261
        Me.dtpDatePresence.Value = New Date(2025, 6, 5, 2, 18, 2, 690)
        Me.cmbFiltreType.BackColor = System.Drawing.Color.Transparent
        Me.cmbFiltreType.BorderColor = System.Drawing.Color.DarkGray
        Me.cmbFiltreType.BorderRadius = 8
        Me.Guna2Transition1.SetDecoration(Me.cmbFiltreType, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.cmbFiltreType.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbFiltreType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFiltreType.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbFiltreType.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbFiltreType.FocusedState.FillColor = System.Drawing.Color.Transparent
        Me.cmbFiltreType.FocusedState.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFiltreType.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cmbFiltreType.ForeColor = System.Drawing.Color.Chocolate
        Me.cmbFiltreType.ItemHeight = 30
        Me.cmbFiltreType.Items.AddRange(New Object() {"Tous", "ELEVE", "AGENT"})
        Me.cmbFiltreType.ItemsAppearance.BackColor = System.Drawing.Color.White
        Me.cmbFiltreType.ItemsAppearance.ForeColor = System.Drawing.Color.Black
        Me.cmbFiltreType.Location = New System.Drawing.Point(36, 214)
        Me.cmbFiltreType.Margin = New System.Windows.Forms.Padding(2)
        Me.cmbFiltreType.Name = "cmbFiltreType"
        Me.cmbFiltreType.Size = New System.Drawing.Size(330, 36)
        Me.cmbFiltreType.TabIndex = 259
        Me.TabPage9.Controls.Add(Me.Guna2VScrollBar17)
        Me.TabPage9.Controls.Add(Me.dtpAlerteMois)
        Me.TabPage9.Controls.Add(Me.cmbTypeAlerte)
        Me.TabPage9.Controls.Add(Me.lblTitreAlerte)
        Me.TabPage9.Controls.Add(Me.lblInfoAlerte)
        Me.TabPage9.Controls.Add(Me.Label158)
        Me.TabPage9.Controls.Add(Me.dgvAlertes)
        Me.TabPage9.Controls.Add(Me.Guna2GradientButton46)
        Me.Guna2Transition1.SetDecoration(Me.TabPage9, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.TabPage9.Location = New System.Drawing.Point(4, 44)
        Me.TabPage9.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage9.Size = New System.Drawing.Size(1202, 708)
        Me.TabPage9.TabIndex = 1
        Me.TabPage9.Text = "Alertes d'absences"
        Me.TabPage9.UseVisualStyleBackColor = True
        Me.Guna2VScrollBar17.AutoRoundedCorners = True
        Me.Guna2VScrollBar17.BindingContainer = Me.dgvAlertes
        Me.Guna2VScrollBar17.BorderRadius = 9
        Me.Guna2Transition1.SetDecoration(Me.Guna2VScrollBar17, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2VScrollBar17.FillColor = System.Drawing.Color.White
        Me.Guna2VScrollBar17.InUpdate = False
        Me.Guna2VScrollBar17.LargeChange = 10
        Me.Guna2VScrollBar17.Location = New System.Drawing.Point(1174, 157)
        Me.Guna2VScrollBar17.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2VScrollBar17.Minimum = 1
        Me.Guna2VScrollBar17.Name = "Guna2VScrollBar17"
        Me.Guna2VScrollBar17.ScrollbarSize = 21
        Me.Guna2VScrollBar17.Size = New System.Drawing.Size(21, 526)
        Me.Guna2VScrollBar17.TabIndex = 256
        Me.Guna2VScrollBar17.ThumbStyle = Guna.UI2.WinForms.Enums.ThumbStyle.Fluent
        Me.Guna2VScrollBar17.Value = 1
        Me.dgvAlertes.AllowUserToAddRows = False
        Me.dgvAlertes.AllowUserToDeleteRows = False
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle25.ForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.Color.LightGray
        Me.dgvAlertes.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle25
        Me.dgvAlertes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle26.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvAlertes.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle26
        Me.dgvAlertes.ColumnHeadersHeight = 35
        Me.Guna2Transition1.SetDecoration(Me.dgvAlertes, Guna.UI2.AnimatorNS.DecorationType.None)
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.Color.Gray
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAlertes.DefaultCellStyle = DataGridViewCellStyle27
        Me.dgvAlertes.GridColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.dgvAlertes.Location = New System.Drawing.Point(5, 157)
        Me.dgvAlertes.Margin = New System.Windows.Forms.Padding(2)
        Me.dgvAlertes.Name = "dgvAlertes"
        Me.dgvAlertes.ReadOnly = True
        Me.dgvAlertes.RowHeadersVisible = False
        Me.dgvAlertes.RowHeadersWidth = 21
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle28.ForeColor = System.Drawing.Color.LightGray
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.Color.LightGray
        Me.dgvAlertes.RowsDefaultCellStyle = DataGridViewCellStyle28
        Me.dgvAlertes.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.dgvAlertes.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.dgvAlertes.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI Symbol", 9.0!)
        Me.dgvAlertes.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.dgvAlertes.RowTemplate.DefaultCellStyle.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.dgvAlertes.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.dgvAlertes.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.dgvAlertes.RowTemplate.Height = 40
        Me.dgvAlertes.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.dgvAlertes.Size = New System.Drawing.Size(1190, 526)
        Me.dgvAlertes.TabIndex = 240
        Me.dgvAlertes.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.White
        Me.dgvAlertes.ThemeStyle.AlternatingRowsStyle.Font = Nothing
        Me.dgvAlertes.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.Empty
        Me.dgvAlertes.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.Empty
        Me.dgvAlertes.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.Empty
        Me.dgvAlertes.ThemeStyle.BackColor = System.Drawing.Color.White
        Me.dgvAlertes.ThemeStyle.GridColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.dgvAlertes.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvAlertes.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgvAlertes.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvAlertes.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.White
        Me.dgvAlertes.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvAlertes.ThemeStyle.HeaderStyle.Height = 35
        Me.dgvAlertes.ThemeStyle.ReadOnly = True
        Me.dgvAlertes.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.White
        Me.dgvAlertes.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dgvAlertes.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvAlertes.ThemeStyle.RowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.dgvAlertes.ThemeStyle.RowsStyle.Height = 40
        Me.dgvAlertes.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvAlertes.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.dtpAlerteMois.BackColor = System.Drawing.Color.Transparent
        Me.dtpAlerteMois.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.dtpAlerteMois.BorderRadius = 8
        Me.dtpAlerteMois.Checked = True
        Me.Guna2Transition1.SetDecoration(Me.dtpAlerteMois, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.dtpAlerteMois.FillColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.dtpAlerteMois.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dtpAlerteMois.ForeColor = System.Drawing.Color.White
        Me.dtpAlerteMois.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpAlerteMois.Location = New System.Drawing.Point(438, 51)
        Me.dtpAlerteMois.Margin = New System.Windows.Forms.Padding(2)
        Me.dtpAlerteMois.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.dtpAlerteMois.MinDate = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.dtpAlerteMois.Name = "dtpAlerteMois"
        Me.dtpAlerteMois.Size = New System.Drawing.Size(239, 42)
        Me.dtpAlerteMois.TabIndex = 262
        Me.dtpAlerteMois.Value = New Date(2025, 6, 5, 2, 18, 2, 690)
        Me.cmbTypeAlerte.BackColor = System.Drawing.Color.Transparent
        Me.cmbTypeAlerte.BorderColor = System.Drawing.Color.DarkGray
        Me.cmbTypeAlerte.BorderRadius = 8
        Me.Guna2Transition1.SetDecoration(Me.cmbTypeAlerte, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.cmbTypeAlerte.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbTypeAlerte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTypeAlerte.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbTypeAlerte.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbTypeAlerte.FocusedState.FillColor = System.Drawing.Color.Transparent
        Me.cmbTypeAlerte.FocusedState.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTypeAlerte.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cmbTypeAlerte.ForeColor = System.Drawing.Color.Chocolate
        Me.cmbTypeAlerte.ItemHeight = 30
        Me.cmbTypeAlerte.Items.AddRange(New Object() {"ELEVE", "AGENT"})
        Me.cmbTypeAlerte.ItemsAppearance.BackColor = System.Drawing.Color.White
        Me.cmbTypeAlerte.ItemsAppearance.ForeColor = System.Drawing.Color.Black
        Me.cmbTypeAlerte.Location = New System.Drawing.Point(5, 57)
        Me.cmbTypeAlerte.Margin = New System.Windows.Forms.Padding(2)
        Me.cmbTypeAlerte.Name = "cmbTypeAlerte"
        Me.cmbTypeAlerte.Size = New System.Drawing.Size(379, 36)
        Me.cmbTypeAlerte.TabIndex = 2
        Me.lblTitreAlerte.AutoSize = True
        Me.lblTitreAlerte.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.lblTitreAlerte, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.lblTitreAlerte.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitreAlerte.ForeColor = System.Drawing.Color.Black
        Me.lblTitreAlerte.Location = New System.Drawing.Point(913, 57)
        Me.lblTitreAlerte.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblTitreAlerte.Name = "lblTitreAlerte"
        Me.lblTitreAlerte.Size = New System.Drawing.Size(22, 21)
        Me.lblTitreAlerte.TabIndex = 244
        Me.lblTitreAlerte.Text = "--"
        Me.lblInfoAlerte.AutoSize = True
        Me.lblInfoAlerte.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.lblInfoAlerte, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.lblInfoAlerte.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoAlerte.ForeColor = System.Drawing.Color.Black
        Me.lblInfoAlerte.Location = New System.Drawing.Point(13, 119)
        Me.lblInfoAlerte.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblInfoAlerte.Name = "lblInfoAlerte"
        Me.lblInfoAlerte.Size = New System.Drawing.Size(22, 21)
        Me.lblInfoAlerte.TabIndex = 244
        Me.lblInfoAlerte.Text = "--"
        Me.Label158.AutoSize = True
        Me.Label158.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label158, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label158.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label158.ForeColor = System.Drawing.Color.Black
        Me.Label158.Location = New System.Drawing.Point(0, 32)
        Me.Label158.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(118, 21)
        Me.Label158.TabIndex = 244
        Me.Label158.Text = "Type d'alerte"
        Me.Guna2GradientButton46.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton46.BorderColor = System.Drawing.Color.DimGray
        Me.Guna2GradientButton46.BorderRadius = 12
        Me.Guna2Transition1.SetDecoration(Me.Guna2GradientButton46, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2GradientButton46.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton46.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton46.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton46.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton46.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton46.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.Guna2GradientButton46.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Guna2GradientButton46.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Guna2GradientButton46.ForeColor = System.Drawing.Color.White
        Me.Guna2GradientButton46.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Guna2GradientButton46.Image = My.Resources.Resources.printer
        Me.Guna2GradientButton46.Location = New System.Drawing.Point(702, 51)
        Me.Guna2GradientButton46.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton46.Name = "Guna2GradientButton46"
        Me.Guna2GradientButton46.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton46.Size = New System.Drawing.Size(172, 41)
        Me.Guna2GradientButton46.TabIndex = 264
        Me.Guna2GradientButton46.Text = "Imprimer"
        Me.Guna2GradientButton46.TextOffset = New System.Drawing.Point(3, 0)
        Me.T_Parametres.BackColor = System.Drawing.SystemColors.Control
        Me.T_Parametres.Controls.Add(Me.Guna2GradientPanel2)
        Me.Guna2Transition1.SetDecoration(Me.T_Parametres, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.T_Parametres.ImageKey = "gears.png"
        Me.T_Parametres.Location = New System.Drawing.Point(254, 4)
        Me.T_Parametres.Margin = New System.Windows.Forms.Padding(2)
        Me.T_Parametres.Name = "T_Parametres"
        Me.T_Parametres.Padding = New System.Windows.Forms.Padding(2)
        Me.T_Parametres.Size = New System.Drawing.Size(1264, 789)
        Me.T_Parametres.TabIndex = 5
        Me.T_Parametres.Text = "Parametres"
        Me.Guna2GradientPanel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2GradientPanel2.BorderColor = System.Drawing.Color.Transparent
        Me.Guna2GradientPanel2.BorderRadius = 10
        Me.Guna2GradientPanel2.BorderThickness = 1
        Me.Guna2GradientPanel2.Controls.Add(Me.tabcontole_)
        Me.Guna2Transition1.SetDecoration(Me.Guna2GradientPanel2, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2GradientPanel2.Location = New System.Drawing.Point(36, 2)
        Me.Guna2GradientPanel2.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientPanel2.Name = "Guna2GradientPanel2"
        Me.Guna2GradientPanel2.Size = New System.Drawing.Size(1206, 792)
        Me.Guna2GradientPanel2.TabIndex = 3
        Me.tabcontole_.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabcontole_.Controls.Add(Me.TabPage14)
        Me.tabcontole_.Controls.Add(Me.TabPage15)
        Me.tabcontole_.Controls.Add(Me.TabPage16)
        Me.tabcontole_.Controls.Add(Me.TabPage17)
        Me.tabcontole_.Controls.Add(Me.TabPage1)
        Me.Guna2Transition1.SetDecoration(Me.tabcontole_, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.tabcontole_.ImageList = Me.ImageList3
        Me.tabcontole_.ItemSize = New System.Drawing.Size(200, 40)
        Me.tabcontole_.Location = New System.Drawing.Point(10, 2)
        Me.tabcontole_.Margin = New System.Windows.Forms.Padding(2)
        Me.tabcontole_.Name = "tabcontole_"
        Me.tabcontole_.SelectedIndex = 0
        Me.tabcontole_.Size = New System.Drawing.Size(1188, 798)
        Me.tabcontole_.TabButtonHoverState.BorderColor = System.Drawing.Color.Empty
        Me.tabcontole_.TabButtonHoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.tabcontole_.TabButtonHoverState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.tabcontole_.TabButtonHoverState.ForeColor = System.Drawing.Color.White
        Me.tabcontole_.TabButtonHoverState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.tabcontole_.TabButtonIdleState.BorderColor = System.Drawing.Color.Empty
        Me.tabcontole_.TabButtonIdleState.FillColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.tabcontole_.TabButtonIdleState.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!)
        Me.tabcontole_.TabButtonIdleState.ForeColor = System.Drawing.Color.White
        Me.tabcontole_.TabButtonIdleState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.tabcontole_.TabButtonSelectedState.BorderColor = System.Drawing.Color.Empty
        Me.tabcontole_.TabButtonSelectedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.tabcontole_.TabButtonSelectedState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.tabcontole_.TabButtonSelectedState.ForeColor = System.Drawing.Color.White
        Me.tabcontole_.TabButtonSelectedState.InnerColor = System.Drawing.Color.SteelBlue
        Me.tabcontole_.TabButtonSize = New System.Drawing.Size(200, 40)
        Me.tabcontole_.TabIndex = 1
        Me.tabcontole_.TabMenuBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.tabcontole_.TabMenuOrientation = Guna.UI2.WinForms.TabMenuOrientation.HorizontalTop
        Me.TabPage14.BackColor = System.Drawing.Color.White
        Me.TabPage14.Controls.Add(Me.Guna2VScrollBar3)
        Me.TabPage14.Controls.Add(Me.Guna2GradientButton44)
        Me.TabPage14.Controls.Add(Me.Guna2ImageButton1)
        Me.TabPage14.Controls.Add(Me.coProfil_User)
        Me.TabPage14.Controls.Add(Me.Label44)
        Me.TabPage14.Controls.Add(Me.coSexe_user)
        Me.TabPage14.Controls.Add(Me.Label45)
        Me.TabPage14.Controls.Add(Me.btnNew_user)
        Me.TabPage14.Controls.Add(Me.check_photo_user)
        Me.TabPage14.Controls.Add(Me.Photo_user)
        Me.TabPage14.Controls.Add(Me.dtgv_User)
        Me.TabPage14.Controls.Add(Me.btnValider_user)
        Me.TabPage14.Controls.Add(Me.Guna2Separator8)
        Me.TabPage14.Controls.Add(Me.Guna2Separator6)
        Me.TabPage14.Controls.Add(Me.Label46)
        Me.TabPage14.Controls.Add(Me.Label47)
        Me.TabPage14.Controls.Add(Me.Label48)
        Me.TabPage14.Controls.Add(Me.Label49)
        Me.TabPage14.Controls.Add(Me.Label50)
        Me.TabPage14.Controls.Add(Me.Label51)
        Me.TabPage14.Controls.Add(Me.Label52)
        Me.TabPage14.Controls.Add(Me.txtconfirmPW_user)
        Me.TabPage14.Controls.Add(Me.txtpasswod_user)
        Me.TabPage14.Controls.Add(Me.txtLogin_user)
        Me.TabPage14.Controls.Add(Me.txtContact_user)
        Me.TabPage14.Controls.Add(Me.txtNom_user)
        Me.TabPage14.Controls.Add(Me.txtPrenom_user)
        Me.TabPage14.Controls.Add(Me.txtrech_user)
        Me.TabPage14.Controls.Add(Me.txtid_user)
        Me.Guna2Transition1.SetDecoration(Me.TabPage14, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.TabPage14.ImageIndex = 7
        Me.TabPage14.Location = New System.Drawing.Point(4, 44)
        Me.TabPage14.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage14.Size = New System.Drawing.Size(1180, 750)
        Me.TabPage14.TabIndex = 0
        Me.TabPage14.Text = "Utilisateurs"
        Me.Guna2VScrollBar3.AutoRoundedCorners = True
        Me.Guna2VScrollBar3.BindingContainer = Me.dtgv_User
        Me.Guna2VScrollBar3.BorderRadius = 9
        Me.Guna2Transition1.SetDecoration(Me.Guna2VScrollBar3, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2VScrollBar3.FillColor = System.Drawing.Color.White
        Me.Guna2VScrollBar3.InUpdate = False
        Me.Guna2VScrollBar3.LargeChange = 10
        Me.Guna2VScrollBar3.Location = New System.Drawing.Point(1155, 396)
        Me.Guna2VScrollBar3.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2VScrollBar3.Minimum = 1
        Me.Guna2VScrollBar3.Name = "Guna2VScrollBar3"
        Me.Guna2VScrollBar3.ScrollbarSize = 21
        Me.Guna2VScrollBar3.Size = New System.Drawing.Size(21, 342)
        Me.Guna2VScrollBar3.TabIndex = 105
        Me.Guna2VScrollBar3.ThumbStyle = Guna.UI2.WinForms.Enums.ThumbStyle.Fluent
        Me.Guna2VScrollBar3.Value = 1
        Me.dtgv_User.AllowUserToAddRows = False
        Me.dtgv_User.AllowUserToDeleteRows = False
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle29.ForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.Color.LightGray
        Me.dtgv_User.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle29
        Me.dtgv_User.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle30.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgv_User.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle30
        Me.dtgv_User.ColumnHeadersHeight = 50
        Me.dtgv_User.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn21, Me.DataGridViewTextBoxColumn22, Me.DataGridViewTextBoxColumn23, Me.DataGridViewTextBoxColumn24, Me.DataGridViewTextBoxColumn25})
        Me.Guna2Transition1.SetDecoration(Me.dtgv_User, Guna.UI2.AnimatorNS.DecorationType.None)
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle31.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle31.SelectionBackColor = System.Drawing.Color.Gray
        DataGridViewCellStyle31.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle31.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dtgv_User.DefaultCellStyle = DataGridViewCellStyle31
        Me.dtgv_User.GridColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dtgv_User.Location = New System.Drawing.Point(2, 396)
        Me.dtgv_User.Margin = New System.Windows.Forms.Padding(2)
        Me.dtgv_User.Name = "dtgv_User"
        Me.dtgv_User.ReadOnly = True
        Me.dtgv_User.RowHeadersVisible = False
        Me.dtgv_User.RowHeadersWidth = 21
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle32.ForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle32.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle32.SelectionForeColor = System.Drawing.Color.LightGray
        Me.dtgv_User.RowsDefaultCellStyle = DataGridViewCellStyle32
        Me.dtgv_User.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.dtgv_User.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_User.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI Symbol", 9.0!)
        Me.dtgv_User.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.dtgv_User.RowTemplate.DefaultCellStyle.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.dtgv_User.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Gainsboro
        Me.dtgv_User.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.dtgv_User.RowTemplate.Height = 40
        Me.dtgv_User.Size = New System.Drawing.Size(1174, 342)
        Me.dtgv_User.TabIndex = 96
        Me.dtgv_User.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_User.ThemeStyle.AlternatingRowsStyle.Font = Nothing
        Me.dtgv_User.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.Empty
        Me.dtgv_User.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.Empty
        Me.dtgv_User.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.Empty
        Me.dtgv_User.ThemeStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_User.ThemeStyle.GridColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dtgv_User.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtgv_User.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dtgv_User.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtgv_User.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.White
        Me.dtgv_User.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dtgv_User.ThemeStyle.HeaderStyle.Height = 50
        Me.dtgv_User.ThemeStyle.ReadOnly = True
        Me.dtgv_User.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_User.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dtgv_User.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtgv_User.ThemeStyle.RowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.dtgv_User.ThemeStyle.RowsStyle.Height = 40
        Me.dtgv_User.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtgv_User.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.DataGridViewTextBoxColumn21.HeaderText = "id"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Visible = False
        Me.DataGridViewTextBoxColumn22.FillWeight = 250.0!
        Me.DataGridViewTextBoxColumn22.HeaderText = "Prénom"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.FillWeight = 200.0!
        Me.DataGridViewTextBoxColumn23.HeaderText = "Nom"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.FillWeight = 200.0!
        Me.DataGridViewTextBoxColumn24.HeaderText = "Profil"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.HeaderText = "Date"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.Guna2GradientButton44.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Guna2GradientButton44.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton44.BorderColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.Guna2GradientButton44.BorderRadius = 12
        Me.Guna2GradientButton44.BorderThickness = 2
        Me.Guna2Transition1.SetDecoration(Me.Guna2GradientButton44, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2GradientButton44.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton44.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton44.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton44.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton44.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton44.FillColor = System.Drawing.Color.White
        Me.Guna2GradientButton44.FillColor2 = System.Drawing.Color.White
        Me.Guna2GradientButton44.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton44.ForeColor = System.Drawing.Color.Black
        Me.Guna2GradientButton44.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.Guna2GradientButton44.Image = My.Resources.Resources.back
        Me.Guna2GradientButton44.Location = New System.Drawing.Point(875, 326)
        Me.Guna2GradientButton44.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton44.Name = "Guna2GradientButton44"
        Me.Guna2GradientButton44.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton44.Size = New System.Drawing.Size(168, 41)
        Me.Guna2GradientButton44.TabIndex = WM_SETREDRAW
        Me.Guna2GradientButton44.Text = "Annuler"
        Me.Guna2ImageButton1.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2Transition1.SetDecoration(Me.Guna2ImageButton1, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2ImageButton1.HoverState.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton1.Image = My.Resources.Resources.sync
        Me.Guna2ImageButton1.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton1.ImageRotate = 0!
        Me.Guna2ImageButton1.ImageSize = New System.Drawing.Size(25, 25)
        Me.Guna2ImageButton1.Location = New System.Drawing.Point(450, 6)
        Me.Guna2ImageButton1.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ImageButton1.Name = "Guna2ImageButton1"
        Me.Guna2ImageButton1.PressedState.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton1.Size = New System.Drawing.Size(62, 50)
        Me.Guna2ImageButton1.TabIndex = 104
        Me.coProfil_User.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.coProfil_User.BackColor = System.Drawing.Color.White
        Me.coProfil_User.BorderColor = System.Drawing.Color.SlateGray
        Me.coProfil_User.BorderRadius = 6
        Me.coProfil_User.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Guna2Transition1.SetDecoration(Me.coProfil_User, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.coProfil_User.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.coProfil_User.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.coProfil_User.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coProfil_User.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coProfil_User.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.coProfil_User.ForeColor = System.Drawing.Color.Black
        Me.coProfil_User.ItemHeight = 30
        Me.coProfil_User.Items.AddRange(New Object() {"Admin", "Semi admin", "Admin Senior", "Utilisateur", "Caissier(e)", "Vendeur(se)", "Boss", "PDG", "Propriétaire", "Manager"})
        Me.coProfil_User.Location = New System.Drawing.Point(647, 274)
        Me.coProfil_User.Margin = New System.Windows.Forms.Padding(2)
        Me.coProfil_User.Name = "coProfil_User"
        Me.coProfil_User.Size = New System.Drawing.Size(412, 36)
        Me.coProfil_User.TabIndex = 9
        Me.Label44.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label44.AutoSize = True
        Me.Guna2Transition1.SetDecoration(Me.Label44, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label44.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(586, 279)
        Me.Label44.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(44, 20)
        Me.Label44.TabIndex = 102
        Me.Label44.Text = "Profil"
        Me.coSexe_user.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.coSexe_user.BackColor = System.Drawing.Color.White
        Me.coSexe_user.BorderColor = System.Drawing.Color.SlateGray
        Me.coSexe_user.BorderRadius = 6
        Me.coSexe_user.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Guna2Transition1.SetDecoration(Me.coSexe_user, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.coSexe_user.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.coSexe_user.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.coSexe_user.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coSexe_user.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coSexe_user.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.coSexe_user.ForeColor = System.Drawing.Color.Black
        Me.coSexe_user.ItemHeight = 30
        Me.coSexe_user.Items.AddRange(New Object() {"M", "F"})
        Me.coSexe_user.Location = New System.Drawing.Point(226, 274)
        Me.coSexe_user.Margin = New System.Windows.Forms.Padding(2)
        Me.coSexe_user.Name = "coSexe_user"
        Me.coSexe_user.Size = New System.Drawing.Size(232, 36)
        Me.coSexe_user.TabIndex = 4
        Me.Label45.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label45.AutoSize = True
        Me.Guna2Transition1.SetDecoration(Me.Label45, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label45.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(166, 279)
        Me.Label45.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(43, 20)
        Me.Label45.TabIndex = 102
        Me.Label45.Text = "Sexe"
        Me.btnNew_user.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNew_user.BackColor = System.Drawing.Color.Transparent
        Me.btnNew_user.BorderColor = System.Drawing.Color.DimGray
        Me.btnNew_user.BorderRadius = 12
        Me.Guna2Transition1.SetDecoration(Me.btnNew_user, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.btnNew_user.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnNew_user.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnNew_user.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnNew_user.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnNew_user.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnNew_user.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.btnNew_user.FillColor2 = System.Drawing.Color.SteelBlue
        Me.btnNew_user.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.btnNew_user.ForeColor = System.Drawing.Color.White
        Me.btnNew_user.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnNew_user.Location = New System.Drawing.Point(1001, WM_SETREDRAW)
        Me.btnNew_user.Margin = New System.Windows.Forms.Padding(2)
        Me.btnNew_user.Name = "btnNew_user"
        Me.btnNew_user.PressedColor = System.Drawing.Color.Peru
        Me.btnNew_user.Size = New System.Drawing.Size(149, 41)
        Me.btnNew_user.TabIndex = 0
        Me.btnNew_user.Text = "+ Nouveau"
        Me.check_photo_user.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.check_photo_user.AutoSize = True
        Me.Guna2Transition1.SetDecoration(Me.check_photo_user, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.check_photo_user.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.check_photo_user.Location = New System.Drawing.Point(933, 72)
        Me.check_photo_user.Margin = New System.Windows.Forms.Padding(2)
        Me.check_photo_user.Name = "check_photo_user"
        Me.check_photo_user.Size = New System.Drawing.Size(116, 22)
        Me.check_photo_user.TabIndex = 99
        Me.check_photo_user.Text = "CheckBox1"
        Me.check_photo_user.UseVisualStyleBackColor = True
        Me.check_photo_user.Visible = False
        Me.Photo_user.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Photo_user.BorderRadius = 6
        Me.Photo_user.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Guna2Transition1.SetDecoration(Me.Photo_user, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Photo_user.FillColor = System.Drawing.Color.Transparent
        Me.Photo_user.Image = My.Resources.Resources.image__2_
        Me.Photo_user.ImageRotate = 0!
        Me.Photo_user.Location = New System.Drawing.Point(900, 92)
        Me.Photo_user.Margin = New System.Windows.Forms.Padding(2)
        Me.Photo_user.Name = "Photo_user"
        Me.Photo_user.Size = New System.Drawing.Size(169, 164)
        Me.Photo_user.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Photo_user.TabIndex = 97
        Me.Photo_user.TabStop = False
        Me.btnValider_user.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnValider_user.BackColor = System.Drawing.Color.Transparent
        Me.btnValider_user.BorderColor = System.Drawing.Color.DimGray
        Me.btnValider_user.BorderRadius = 12
        Me.Guna2Transition1.SetDecoration(Me.btnValider_user, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.btnValider_user.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnValider_user.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnValider_user.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnValider_user.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnValider_user.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnValider_user.Enabled = False
        Me.btnValider_user.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.btnValider_user.FillColor2 = System.Drawing.Color.SteelBlue
        Me.btnValider_user.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.btnValider_user.ForeColor = System.Drawing.Color.White
        Me.btnValider_user.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnValider_user.Location = New System.Drawing.Point(647, 326)
        Me.btnValider_user.Margin = New System.Windows.Forms.Padding(2)
        Me.btnValider_user.Name = "btnValider_user"
        Me.btnValider_user.PressedColor = System.Drawing.Color.Peru
        Me.btnValider_user.Size = New System.Drawing.Size(178, 41)
        Me.btnValider_user.TabIndex = 10
        Me.btnValider_user.Text = "Valider"
        Me.Guna2Separator8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Separator8.BackColor = System.Drawing.Color.White
        Me.Guna2Transition1.SetDecoration(Me.Guna2Separator8, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2Separator8.FillColor = System.Drawing.Color.White
    End Sub

End Class
