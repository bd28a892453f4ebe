Partial Class Form1
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart14()
        Dim DataGridViewCellStyle146 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle147 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle148 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle149 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DataGridViewTextBoxColumn92.Name = "DataGridViewTextBoxColumn92"
        Me.DataGridViewTextBoxColumn92.ReadOnly = True
        Me.DataGridViewTextBoxColumn93.HeaderText = "TOT."
        Me.DataGridViewTextBoxColumn93.Name = "DataGridViewTextBoxColumn93"
        Me.DataGridViewTextBoxColumn93.ReadOnly = True
        Me.Column23.HeaderText = "P5"
        Me.Column23.Name = "Column23"
        Me.Column23.ReadOnly = True
        Me.Column24.HeaderText = "P6"
        Me.Column24.Name = "Column24"
        Me.Column24.ReadOnly = True
        Me.Column25.HeaderText = "EXAM"
        Me.Column25.Name = "Column25"
        Me.Column25.ReadOnly = True
        Me.Column26.HeaderText = "TOT."
        Me.Column26.Name = "Column26"
        Me.Column26.ReadOnly = True
        Me.DataGridViewTextBoxColumn94.HeaderText = "T.G"
        Me.DataGridViewTextBoxColumn94.Name = "DataGridViewTextBoxColumn94"
        Me.DataGridViewTextBoxColumn94.ReadOnly = True
        Me.CoPromotion_Procl_Primaire.BackColor = System.Drawing.Color.Transparent
        Me.CoPromotion_Procl_Primaire.BorderColor = System.Drawing.Color.DarkGray
        Me.CoPromotion_Procl_Primaire.BorderRadius = 8
        Me.Guna2Transition1.SetDecoration(Me.CoPromotion_Procl_Primaire, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.CoPromotion_Procl_Primaire.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CoPromotion_Procl_Primaire.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CoPromotion_Procl_Primaire.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CoPromotion_Procl_Primaire.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CoPromotion_Procl_Primaire.FocusedState.FillColor = System.Drawing.Color.Transparent
        Me.CoPromotion_Procl_Primaire.FocusedState.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoPromotion_Procl_Primaire.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.CoPromotion_Procl_Primaire.ForeColor = System.Drawing.Color.Chocolate
        Me.CoPromotion_Procl_Primaire.ItemHeight = 30
        Me.CoPromotion_Procl_Primaire.ItemsAppearance.BackColor = System.Drawing.Color.White
        Me.CoPromotion_Procl_Primaire.ItemsAppearance.ForeColor = System.Drawing.Color.Black
        Me.CoPromotion_Procl_Primaire.Location = New System.Drawing.Point(24, 59)
        Me.CoPromotion_Procl_Primaire.Margin = New System.Windows.Forms.Padding(2)
        Me.CoPromotion_Procl_Primaire.Name = "CoPromotion_Procl_Primaire"
        Me.CoPromotion_Procl_Primaire.Size = New System.Drawing.Size(379, 36)
        Me.CoPromotion_Procl_Primaire.TabIndex = 261
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label183, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label183.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label183.ForeColor = System.Drawing.Color.Black
        Me.Label183.Location = New System.Drawing.Point(23, 34)
        Me.Label183.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(74, 21)
        Me.Label183.TabIndex = 265
        Me.Label183.Text = "Classe :"
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label184, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label184.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label184.ForeColor = System.Drawing.Color.Black
        Me.Label184.Location = New System.Drawing.Point(427, 30)
        Me.Label184.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(73, 21)
        Me.Label184.TabIndex = 266
        Me.Label184.Text = "Période"
        '
        'btnDeliberer_Primaire
        '
        Me.btnDeliberer_Primaire.BackColor = System.Drawing.Color.Transparent
        Me.btnDeliberer_Primaire.BorderColor = System.Drawing.Color.DimGray
        Me.btnDeliberer_Primaire.BorderRadius = 12
        Me.Guna2Transition1.SetDecoration(Me.btnDeliberer_Primaire, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.btnDeliberer_Primaire.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnDeliberer_Primaire.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnDeliberer_Primaire.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnDeliberer_Primaire.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnDeliberer_Primaire.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnDeliberer_Primaire.Enabled = False
        Me.btnDeliberer_Primaire.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.btnDeliberer_Primaire.FillColor2 = System.Drawing.Color.SteelBlue
        Me.btnDeliberer_Primaire.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnDeliberer_Primaire.ForeColor = System.Drawing.Color.White
        Me.btnDeliberer_Primaire.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnDeliberer_Primaire.Location = New System.Drawing.Point(795, 55)
        Me.btnDeliberer_Primaire.Margin = New System.Windows.Forms.Padding(2)
        Me.btnDeliberer_Primaire.Name = "btnDeliberer_Primaire"
        Me.btnDeliberer_Primaire.PressedColor = System.Drawing.Color.Peru
        Me.btnDeliberer_Primaire.Size = New System.Drawing.Size(142, 41)
        Me.btnDeliberer_Primaire.TabIndex = 263
        Me.btnDeliberer_Primaire.Text = "Déliberer"
        '
        'coperiode_procl_Primaire
        '
        Me.coperiode_procl_Primaire.BackColor = System.Drawing.Color.Transparent
        Me.coperiode_procl_Primaire.BorderColor = System.Drawing.Color.DarkGray
        Me.coperiode_procl_Primaire.BorderRadius = 8
        Me.Guna2Transition1.SetDecoration(Me.coperiode_procl_Primaire, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.coperiode_procl_Primaire.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.coperiode_procl_Primaire.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.coperiode_procl_Primaire.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coperiode_procl_Primaire.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coperiode_procl_Primaire.FocusedState.FillColor = System.Drawing.Color.Transparent
        Me.coperiode_procl_Primaire.FocusedState.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coperiode_procl_Primaire.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.coperiode_procl_Primaire.ForeColor = System.Drawing.Color.Chocolate
        Me.coperiode_procl_Primaire.ItemHeight = 30
        Me.coperiode_procl_Primaire.Items.AddRange(New Object() {"1er Trimestre", "2è Trimestre", "3è Trimestre", "Moyenne annuelle"})
        Me.coperiode_procl_Primaire.ItemsAppearance.BackColor = System.Drawing.Color.White
        Me.coperiode_procl_Primaire.ItemsAppearance.ForeColor = System.Drawing.Color.Black
        Me.coperiode_procl_Primaire.Location = New System.Drawing.Point(428, 55)
        Me.coperiode_procl_Primaire.Margin = New System.Windows.Forms.Padding(2)
        Me.coperiode_procl_Primaire.Name = "coperiode_procl_Primaire"
        Me.coperiode_procl_Primaire.Size = New System.Drawing.Size(326, 36)
        Me.coperiode_procl_Primaire.TabIndex = 262
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.Color.White
        Me.TabPage6.Controls.Add(Me.Label109)
        Me.TabPage6.Controls.Add(Me.CoPeriode_Liste_P)
        Me.TabPage6.Controls.Add(Me.Report_Liste_procl)
        Me.TabPage6.Controls.Add(Me.Guna2GradientButton34)
        Me.TabPage6.Controls.Add(Me.Guna2GradientButton37)
        Me.Guna2Transition1.SetDecoration(Me.TabPage6, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.TabPage6.ImageIndex = 4
        Me.TabPage6.Location = New System.Drawing.Point(4, 44)
        Me.TabPage6.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage6.Size = New System.Drawing.Size(1126, 658)
        Me.TabPage6.TabIndex = 1
        Me.TabPage6.Text = "Liste de  proclamation"
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label109, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label109.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.ForeColor = System.Drawing.Color.Black
        Me.Label109.Location = New System.Drawing.Point(2, 6)
        Me.Label109.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(73, 21)
        Me.Label109.TabIndex = 261
        Me.Label109.Text = "Période"
        '
        'CoPeriode_Liste_P
        '
        Me.CoPeriode_Liste_P.BackColor = System.Drawing.Color.Transparent
        Me.CoPeriode_Liste_P.BorderColor = System.Drawing.Color.DarkGray
        Me.CoPeriode_Liste_P.BorderRadius = 8
        Me.Guna2Transition1.SetDecoration(Me.CoPeriode_Liste_P, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.CoPeriode_Liste_P.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CoPeriode_Liste_P.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CoPeriode_Liste_P.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CoPeriode_Liste_P.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CoPeriode_Liste_P.FocusedState.FillColor = System.Drawing.Color.Transparent
        Me.CoPeriode_Liste_P.FocusedState.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoPeriode_Liste_P.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.CoPeriode_Liste_P.ForeColor = System.Drawing.Color.Chocolate
        Me.CoPeriode_Liste_P.ItemHeight = 30
        Me.CoPeriode_Liste_P.Items.AddRange(New Object() {"Période 1", "Période 2", "Période 3", "Période 4", "Période 5", "Période 6", "Examen 1", "Examen 2", "Examen 3", "1er Semestre", "2è Semestre", "1er Trimestre", "2è Trimestre", "3è Trimestre", "Moyenne annuelle"})
        Me.CoPeriode_Liste_P.ItemsAppearance.BackColor = System.Drawing.Color.White
        Me.CoPeriode_Liste_P.ItemsAppearance.ForeColor = System.Drawing.Color.Black
        Me.CoPeriode_Liste_P.Location = New System.Drawing.Point(4, 31)
        Me.CoPeriode_Liste_P.Margin = New System.Windows.Forms.Padding(2)
        Me.CoPeriode_Liste_P.Name = "CoPeriode_Liste_P"
        Me.CoPeriode_Liste_P.Size = New System.Drawing.Size(366, 36)
        Me.CoPeriode_Liste_P.TabIndex = 0
        '
        'Report_Liste_procl
        '
        Me.Report_Liste_procl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Transition1.SetDecoration(Me.Report_Liste_procl, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Report_Liste_procl.Location = New System.Drawing.Point(6, 91)
        Me.Report_Liste_procl.Margin = New System.Windows.Forms.Padding(4)
        Me.Report_Liste_procl.Name = "Report_Liste_procl"
        Me.Report_Liste_procl.ShowExportButton = False
        Me.Report_Liste_procl.ShowPrintButton = False
        Me.Report_Liste_procl.Size = New System.Drawing.Size(1111, 551)
        Me.Report_Liste_procl.TabIndex = 250
        '
        'Guna2GradientButton34
        '
        Me.Guna2GradientButton34.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton34.BorderColor = System.Drawing.Color.DimGray
        Me.Guna2GradientButton34.BorderRadius = 12
        Me.Guna2Transition1.SetDecoration(Me.Guna2GradientButton34, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2GradientButton34.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton34.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton34.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton34.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton34.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton34.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.Guna2GradientButton34.FillColor2 = System.Drawing.Color.SteelBlue
        Me.Guna2GradientButton34.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Guna2GradientButton34.ForeColor = System.Drawing.Color.White
        Me.Guna2GradientButton34.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Guna2GradientButton34.Location = New System.Drawing.Point(406, 31)
        Me.Guna2GradientButton34.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton34.Name = "Guna2GradientButton34"
        Me.Guna2GradientButton34.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton34.Size = New System.Drawing.Size(122, 41)
        Me.Guna2GradientButton34.TabIndex = 1
        Me.Guna2GradientButton34.Text = "Afficher"
        '
        'Guna2GradientButton37
        '
        Me.Guna2GradientButton37.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2GradientButton37.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton37.BorderColor = System.Drawing.Color.DimGray
        Me.Guna2GradientButton37.BorderRadius = 12
        Me.Guna2Transition1.SetDecoration(Me.Guna2GradientButton37, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2GradientButton37.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton37.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton37.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton37.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton37.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton37.Enabled = False
        Me.Guna2GradientButton37.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.Guna2GradientButton37.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.Guna2GradientButton37.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton37.ForeColor = System.Drawing.Color.White
        Me.Guna2GradientButton37.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Guna2GradientButton37.Location = New System.Drawing.Point(849, 665)
        Me.Guna2GradientButton37.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton37.Name = "Guna2GradientButton37"
        Me.Guna2GradientButton37.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton37.Size = New System.Drawing.Size(178, 41)
        Me.Guna2GradientButton37.TabIndex = 102
        Me.Guna2GradientButton37.Text = "Valider"
        '
        'T_Bulletin_H
        '
        Me.T_Bulletin_H.Controls.Add(Me.txtrechercher_p)
        Me.T_Bulletin_H.Controls.Add(Me.ReportViewer1)
        Me.T_Bulletin_H.Controls.Add(Me.Guna2GradientButton10)
        Me.T_Bulletin_H.Controls.Add(Me.Guna2GradientButton11)
        Me.T_Bulletin_H.Controls.Add(Me.Label64)
        Me.T_Bulletin_H.Controls.Add(Me.copromotion_p)
        Me.T_Bulletin_H.Controls.Add(Me.Guna2GradientButton22)
        Me.Guna2Transition1.SetDecoration(Me.T_Bulletin_H, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.T_Bulletin_H.Location = New System.Drawing.Point(4, 44)
        Me.T_Bulletin_H.Margin = New System.Windows.Forms.Padding(2)
        Me.T_Bulletin_H.Name = "T_Bulletin_H"
        Me.T_Bulletin_H.Padding = New System.Windows.Forms.Padding(2)
        Me.T_Bulletin_H.Size = New System.Drawing.Size(1210, 743)
        Me.T_Bulletin_H.TabIndex = 1
        Me.T_Bulletin_H.Text = "Bulletin"
        Me.T_Bulletin_H.UseVisualStyleBackColor = True
        '
        'txtrechercher_p
        '
        Me.txtrechercher_p.BackColor = System.Drawing.Color.Transparent
        Me.txtrechercher_p.BorderColor = System.Drawing.Color.Gray
        Me.txtrechercher_p.BorderRadius = 8
        Me.txtrechercher_p.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtrechercher_p, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtrechercher_p.DefaultText = ""
        Me.txtrechercher_p.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtrechercher_p.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtrechercher_p.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtrechercher_p.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtrechercher_p.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtrechercher_p.FocusedState.ForeColor = System.Drawing.Color.Chocolate
        Me.txtrechercher_p.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtrechercher_p.ForeColor = System.Drawing.Color.Chocolate
        Me.txtrechercher_p.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtrechercher_p.IconLeft = My.Resources.Resources.streamline_icon_interface_search_48x48
        Me.txtrechercher_p.IconLeftOffset = New System.Drawing.Point(10, 0)
        Me.txtrechercher_p.IconLeftSize = New System.Drawing.Size(15, 15)
        Me.txtrechercher_p.Location = New System.Drawing.Point(542, 32)
        Me.txtrechercher_p.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        Me.txtrechercher_p.Name = "txtrechercher_p"
        Me.txtrechercher_p.PlaceholderForeColor = System.Drawing.Color.DarkGray
        Me.txtrechercher_p.PlaceholderText = "Rechercher un nom, postnom, prénom ou un id de l'eleve ici"
        Me.txtrechercher_p.SelectedText = ""
        Me.txtrechercher_p.Size = New System.Drawing.Size(315, 41)
        Me.txtrechercher_p.TabIndex = 2
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Transition1.SetDecoration(Me.ReportViewer1, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.ReportViewer1.Location = New System.Drawing.Point(14, 82)
        Me.ReportViewer1.Margin = New System.Windows.Forms.Padding(4)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(1181, 630)
        Me.ReportViewer1.TabIndex = 246
        '
        'Guna2GradientButton10
        '
        Me.Guna2GradientButton10.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton10.BorderColor = System.Drawing.Color.DimGray
        Me.Guna2GradientButton10.BorderRadius = 12
        Me.Guna2Transition1.SetDecoration(Me.Guna2GradientButton10, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2GradientButton10.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton10.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton10.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton10.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton10.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton10.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.Guna2GradientButton10.FillColor2 = System.Drawing.Color.SteelBlue
        Me.Guna2GradientButton10.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Guna2GradientButton10.ForeColor = System.Drawing.Color.White
        Me.Guna2GradientButton10.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Guna2GradientButton10.Location = New System.Drawing.Point(879, 32)
        Me.Guna2GradientButton10.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton10.Name = "Guna2GradientButton10"
        Me.Guna2GradientButton10.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton10.Size = New System.Drawing.Size(142, 41)
        Me.Guna2GradientButton10.TabIndex = 3
        Me.Guna2GradientButton10.Text = "Afficher"
        '
        'Guna2GradientButton11
        '
        Me.Guna2GradientButton11.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton11.BorderColor = System.Drawing.Color.DimGray
        Me.Guna2GradientButton11.BorderRadius = 12
        Me.Guna2Transition1.SetDecoration(Me.Guna2GradientButton11, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2GradientButton11.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton11.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton11.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton11.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton11.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton11.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.Guna2GradientButton11.FillColor2 = System.Drawing.Color.SteelBlue
        Me.Guna2GradientButton11.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Guna2GradientButton11.ForeColor = System.Drawing.Color.White
        Me.Guna2GradientButton11.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Guna2GradientButton11.Location = New System.Drawing.Point(375, 32)
        Me.Guna2GradientButton11.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton11.Name = "Guna2GradientButton11"
        Me.Guna2GradientButton11.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton11.Size = New System.Drawing.Size(142, 41)
        Me.Guna2GradientButton11.TabIndex = 1
        Me.Guna2GradientButton11.Text = "Afficher"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label64, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label64.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.Black
        Me.Label64.Location = New System.Drawing.Point(21, 8)
        Me.Label64.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(74, 21)
        Me.Label64.TabIndex = 242
        Me.Label64.Text = "Classe :"
        '
        'copromotion_p
        '
        Me.copromotion_p.BackColor = System.Drawing.Color.Transparent
        Me.copromotion_p.BorderColor = System.Drawing.Color.DarkGray
        Me.copromotion_p.BorderRadius = 8
        Me.Guna2Transition1.SetDecoration(Me.copromotion_p, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.copromotion_p.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.copromotion_p.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.copromotion_p.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.copromotion_p.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.copromotion_p.FocusedState.FillColor = System.Drawing.Color.Transparent
        Me.copromotion_p.FocusedState.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.copromotion_p.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.copromotion_p.ForeColor = System.Drawing.Color.Chocolate
        Me.copromotion_p.ItemHeight = 30
        Me.copromotion_p.ItemsAppearance.BackColor = System.Drawing.Color.White
        Me.copromotion_p.ItemsAppearance.ForeColor = System.Drawing.Color.Black
        Me.copromotion_p.Location = New System.Drawing.Point(22, 32)
        Me.copromotion_p.Margin = New System.Windows.Forms.Padding(2)
        Me.copromotion_p.Name = "copromotion_p"
        Me.copromotion_p.Size = New System.Drawing.Size(332, 36)
        Me.copromotion_p.TabIndex = 0
        '
        'Guna2GradientButton22
        '
        Me.Guna2GradientButton22.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton22.BorderColor = System.Drawing.Color.DimGray
        Me.Guna2GradientButton22.BorderRadius = 12
        Me.Guna2Transition1.SetDecoration(Me.Guna2GradientButton22, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2GradientButton22.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton22.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton22.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton22.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton22.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton22.Enabled = False
        Me.Guna2GradientButton22.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.Guna2GradientButton22.FillColor2 = System.Drawing.Color.SteelBlue
        Me.Guna2GradientButton22.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Guna2GradientButton22.ForeColor = System.Drawing.Color.White
        Me.Guna2GradientButton22.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Guna2GradientButton22.Image = My.Resources.Resources.share__1_
        Me.Guna2GradientButton22.Location = New System.Drawing.Point(1035, 32)
        Me.Guna2GradientButton22.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton22.Name = "Guna2GradientButton22"
        Me.Guna2GradientButton22.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton22.Size = New System.Drawing.Size(142, 41)
        Me.Guna2GradientButton22.TabIndex = 4
        Me.Guna2GradientButton22.Text = " Transferer"
        '
        'T_Presence
        '
        Me.T_Presence.BackColor = System.Drawing.SystemColors.Control
        Me.T_Presence.Controls.Add(Me.Guna2TabControl8)
        Me.Guna2Transition1.SetDecoration(Me.T_Presence, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.T_Presence.ImageKey = "unlocked.png"
        Me.T_Presence.Location = New System.Drawing.Point(254, 4)
        Me.T_Presence.Name = "T_Presence"
        Me.T_Presence.Size = New System.Drawing.Size(1264, 789)
        Me.T_Presence.TabIndex = 9
        Me.T_Presence.Text = "Liste de présence"
        '
        'Guna2TabControl8
        '
        Me.Guna2TabControl8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2TabControl8.Controls.Add(Me.TabPage8)
        Me.Guna2TabControl8.Controls.Add(Me.TabPage9)
        Me.Guna2Transition1.SetDecoration(Me.Guna2TabControl8, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2TabControl8.ImageList = Me.ImageList2
        Me.Guna2TabControl8.ItemSize = New System.Drawing.Size(210, 40)
        Me.Guna2TabControl8.Location = New System.Drawing.Point(27, 40)
        Me.Guna2TabControl8.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2TabControl8.Name = "Guna2TabControl8"
        Me.Guna2TabControl8.SelectedIndex = 0
        Me.Guna2TabControl8.Size = New System.Drawing.Size(1210, 756)
        Me.Guna2TabControl8.TabButtonHoverState.BorderColor = System.Drawing.Color.Empty
        Me.Guna2TabControl8.TabButtonHoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.Guna2TabControl8.TabButtonHoverState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.Guna2TabControl8.TabButtonHoverState.ForeColor = System.Drawing.Color.White
        Me.Guna2TabControl8.TabButtonHoverState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.Guna2TabControl8.TabButtonIdleState.BorderColor = System.Drawing.Color.Empty
        Me.Guna2TabControl8.TabButtonIdleState.FillColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Guna2TabControl8.TabButtonIdleState.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!)
        Me.Guna2TabControl8.TabButtonIdleState.ForeColor = System.Drawing.Color.White
        Me.Guna2TabControl8.TabButtonIdleState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.Guna2TabControl8.TabButtonImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.Guna2TabControl8.TabButtonImageOffset = New System.Drawing.Point(8, 0)
        Me.Guna2TabControl8.TabButtonSelectedState.BorderColor = System.Drawing.Color.Empty
        Me.Guna2TabControl8.TabButtonSelectedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.Guna2TabControl8.TabButtonSelectedState.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!)
        Me.Guna2TabControl8.TabButtonSelectedState.ForeColor = System.Drawing.Color.White
        Me.Guna2TabControl8.TabButtonSelectedState.InnerColor = System.Drawing.Color.SteelBlue
        Me.Guna2TabControl8.TabButtonSize = New System.Drawing.Size(210, 40)
        Me.Guna2TabControl8.TabButtonTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.Guna2TabControl8.TabButtonTextOffset = New System.Drawing.Point(16, 0)
        Me.Guna2TabControl8.TabIndex = 263
        Me.Guna2TabControl8.TabMenuBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Guna2TabControl8.TabMenuOrientation = Guna.UI2.WinForms.TabMenuOrientation.HorizontalTop
        '
        'TabPage8
        '
        Me.TabPage8.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage8.Controls.Add(Me.btnPrint_liste_presence)
        Me.TabPage8.Controls.Add(Me.TableLayoutPanel2)
        Me.TabPage8.Controls.Add(Me.txtrechercher_Eleve_present)
        Me.TabPage8.Controls.Add(Me.dgvPresence)
        Me.TabPage8.Controls.Add(Me.dtpDatePresence)
        Me.TabPage8.Controls.Add(Me.cmbFiltreType)
        Me.Guna2Transition1.SetDecoration(Me.TabPage8, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.TabPage8.ImageKey = "(aucun)"
        Me.TabPage8.Location = New System.Drawing.Point(4, 44)
        Me.TabPage8.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage8.Size = New System.Drawing.Size(1202, 708)
        Me.TabPage8.TabIndex = 0
        Me.TabPage8.Text = "Presence"
        '
        'btnPrint_liste_presence
        '
        Me.btnPrint_liste_presence.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrint_liste_presence.BackColor = System.Drawing.Color.Transparent
        Me.btnPrint_liste_presence.BorderColor = System.Drawing.Color.DimGray
        Me.btnPrint_liste_presence.BorderRadius = 12
        Me.Guna2Transition1.SetDecoration(Me.btnPrint_liste_presence, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.btnPrint_liste_presence.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnPrint_liste_presence.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnPrint_liste_presence.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnPrint_liste_presence.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnPrint_liste_presence.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnPrint_liste_presence.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.btnPrint_liste_presence.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.btnPrint_liste_presence.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnPrint_liste_presence.ForeColor = System.Drawing.Color.White
        Me.btnPrint_liste_presence.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnPrint_liste_presence.Image = My.Resources.Resources.printer
        Me.btnPrint_liste_presence.Location = New System.Drawing.Point(1003, 209)
        Me.btnPrint_liste_presence.Margin = New System.Windows.Forms.Padding(2)
        Me.btnPrint_liste_presence.Name = "btnPrint_liste_presence"
        Me.btnPrint_liste_presence.PressedColor = System.Drawing.Color.Peru
        Me.btnPrint_liste_presence.Size = New System.Drawing.Size(172, 41)
        Me.btnPrint_liste_presence.TabIndex = 263
        Me.btnPrint_liste_presence.Text = "Imprimer"
        Me.btnPrint_liste_presence.TextOffset = New System.Drawing.Point(3, 0)
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel2.Controls.Add(Me.btnTotal, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnAgents, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnEleves, 1, 0)
        Me.Guna2Transition1.SetDecoration(Me.TableLayoutPanel2, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(26, 12)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(10)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 163.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 163.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 163.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 163.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 163.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 163.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 163.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 163.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 163.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1159, 163)
        Me.TableLayoutPanel2.TabIndex = 39
        '
        'btnTotal
        '
        Me.btnTotal.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTotal.BorderRadius = 12
        Me.btnTotal.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.btnTotal.CheckedState.FillColor2 = System.Drawing.Color.Chocolate
        Me.Guna2Transition1.SetDecoration(Me.btnTotal, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.btnTotal.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnTotal.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnTotal.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnTotal.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnTotal.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnTotal.FillColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.btnTotal.FillColor2 = System.Drawing.Color.CadetBlue
        Me.btnTotal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnTotal.ForeColor = System.Drawing.Color.White
        Me.btnTotal.Location = New System.Drawing.Point(10, 10)
        Me.btnTotal.Margin = New System.Windows.Forms.Padding(10)
        Me.btnTotal.Name = "btnTotal"
        Me.btnTotal.Size = New System.Drawing.Size(366, 143)
        Me.btnTotal.TabIndex = 0
        Me.btnTotal.Text = "Total Présents"
        '
        'btnAgents
        '
        Me.btnAgents.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAgents.BorderRadius = 12
        Me.btnAgents.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.btnAgents.CheckedState.FillColor2 = System.Drawing.Color.Chocolate
        Me.Guna2Transition1.SetDecoration(Me.btnAgents, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.btnAgents.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnAgents.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnAgents.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnAgents.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnAgents.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnAgents.FillColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.btnAgents.FillColor2 = System.Drawing.Color.CadetBlue
        Me.btnAgents.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnAgents.ForeColor = System.Drawing.Color.White
        Me.btnAgents.Location = New System.Drawing.Point(782, 10)
        Me.btnAgents.Margin = New System.Windows.Forms.Padding(10)
        Me.btnAgents.Name = "btnAgents"
        Me.btnAgents.Size = New System.Drawing.Size(367, 143)
        Me.btnAgents.TabIndex = 0
        Me.btnAgents.Text = "Agents"
        '
        'btnEleves
        '
        Me.btnEleves.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEleves.BorderRadius = 12
        Me.btnEleves.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.btnEleves.CheckedState.FillColor2 = System.Drawing.Color.Chocolate
        Me.Guna2Transition1.SetDecoration(Me.btnEleves, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.btnEleves.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnEleves.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnEleves.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnEleves.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnEleves.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnEleves.FillColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.btnEleves.FillColor2 = System.Drawing.Color.CadetBlue
        Me.btnEleves.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnEleves.ForeColor = System.Drawing.Color.White
        Me.btnEleves.Location = New System.Drawing.Point(396, 10)
        Me.btnEleves.Margin = New System.Windows.Forms.Padding(10)
        Me.btnEleves.Name = "btnEleves"
        Me.btnEleves.Size = New System.Drawing.Size(366, 143)
        Me.btnEleves.TabIndex = 0
        Me.btnEleves.Text = "Élèves"
        '
        'txtrechercher_Eleve_present
        '
        Me.txtrechercher_Eleve_present.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtrechercher_Eleve_present.BackColor = System.Drawing.Color.Transparent
        Me.txtrechercher_Eleve_present.BorderColor = System.Drawing.Color.Gray
        Me.txtrechercher_Eleve_present.BorderRadius = 8
        Me.txtrechercher_Eleve_present.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtrechercher_Eleve_present, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtrechercher_Eleve_present.DefaultText = ""
        Me.txtrechercher_Eleve_present.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtrechercher_Eleve_present.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtrechercher_Eleve_present.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtrechercher_Eleve_present.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtrechercher_Eleve_present.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtrechercher_Eleve_present.FocusedState.ForeColor = System.Drawing.Color.Chocolate
        Me.txtrechercher_Eleve_present.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtrechercher_Eleve_present.ForeColor = System.Drawing.Color.Chocolate
        Me.txtrechercher_Eleve_present.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtrechercher_Eleve_present.IconLeft = My.Resources.Resources.streamline_icon_interface_search_48x48
        Me.txtrechercher_Eleve_present.IconLeftOffset = New System.Drawing.Point(10, 0)
        Me.txtrechercher_Eleve_present.IconLeftSize = New System.Drawing.Size(15, 15)
        Me.txtrechercher_Eleve_present.Location = New System.Drawing.Point(649, 212)
        Me.txtrechercher_Eleve_present.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        Me.txtrechercher_Eleve_present.Name = "txtrechercher_Eleve_present"
        Me.txtrechercher_Eleve_present.PlaceholderForeColor = System.Drawing.Color.DarkGray
        Me.txtrechercher_Eleve_present.PlaceholderText = "Rechercher un nom, postnom, prénom ou un id de l'eleve ici"
        Me.txtrechercher_Eleve_present.SelectedText = ""
        Me.txtrechercher_Eleve_present.Size = New System.Drawing.Size(342, 41)
        Me.txtrechercher_Eleve_present.TabIndex = 262
        '
        'dgvPresence
        '
        Me.dgvPresence.AllowUserToAddRows = False
        Me.dgvPresence.AllowUserToDeleteRows = False
        DataGridViewCellStyle146.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle146.ForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle146.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle146.SelectionForeColor = System.Drawing.Color.LightGray
        Me.dgvPresence.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle146
        Me.dgvPresence.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle147.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle147.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        DataGridViewCellStyle147.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle147.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle147.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        DataGridViewCellStyle147.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        DataGridViewCellStyle147.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle147.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvPresence.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle147
        Me.dgvPresence.ColumnHeadersHeight = 35
        Me.Guna2Transition1.SetDecoration(Me.dgvPresence, Guna.UI2.AnimatorNS.DecorationType.None)
        DataGridViewCellStyle148.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle148.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle148.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle148.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle148.SelectionBackColor = System.Drawing.Color.Gray
        DataGridViewCellStyle148.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle148.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPresence.DefaultCellStyle = DataGridViewCellStyle148
        Me.dgvPresence.GridColor = System.Drawing.Color.White
        Me.dgvPresence.Location = New System.Drawing.Point(36, 281)
        Me.dgvPresence.Margin = New System.Windows.Forms.Padding(2)
        Me.dgvPresence.Name = "dgvPresence"
        Me.dgvPresence.ReadOnly = True
        Me.dgvPresence.RowHeadersVisible = False
        Me.dgvPresence.RowHeadersWidth = 21
        DataGridViewCellStyle149.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle149.ForeColor = System.Drawing.Color.LightGray
        DataGridViewCellStyle149.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle149.SelectionForeColor = System.Drawing.Color.LightGray
        Me.dgvPresence.RowsDefaultCellStyle = DataGridViewCellStyle149
        Me.dgvPresence.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.dgvPresence.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.dgvPresence.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI Symbol", 9.0!)
        Me.dgvPresence.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.dgvPresence.RowTemplate.DefaultCellStyle.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.dgvPresence.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.White
        Me.dgvPresence.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.dgvPresence.RowTemplate.Height = 40
    End Sub

End Class
