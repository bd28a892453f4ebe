Partial Class Form1
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart10()
        Dim DataGridViewCellStyle10 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim ReportDataSource10 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        '
        'Guna2Panel7
        '
        Guna2Panel7.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Guna2Panel7.BackColor = Color.Transparent
        Guna2Panel7.BorderRadius = 12
        Guna2Panel7.Controls.Add(Panel8)
        Guna2Panel7.Controls.Add(txtrehercherE_F)
        Guna2Transition1.SetDecoration(Guna2Panel7, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2Panel7.FillColor = Color.White
        Guna2Panel7.Location = New Point(9, 13)
        Guna2Panel7.Name = "Guna2Panel7"
        Guna2Panel7.Size = New Size(1180, 84)
        Guna2Panel7.TabIndex = 258
        '
        'Panel8
        '
        Panel8.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Panel8.Controls.Add(Check_fp1)
        Panel8.Controls.Add(VerificationControl2)
        Guna2Transition1.SetDecoration(Panel8, Guna.UI2.AnimatorNS.DecorationType.None)
        Panel8.Location = New Point(1049, 4)
        Panel8.Margin = New Padding(4)
        Panel8.Name = "Panel8"
        Panel8.Size = New Size(110, 76)
        Panel8.TabIndex = 257
        '
        'Check_fp1
        '
        Check_fp1.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Check_fp1.AutoSize = True
        Guna2Transition1.SetDecoration(Check_fp1, Guna.UI2.AnimatorNS.DecorationType.None)
        Check_fp1.Font = New Font("Microsoft Sans Serif", 10F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Check_fp1.Location = New Point(15, 27)
        Check_fp1.Margin = New Padding(4)
        Check_fp1.Name = "Check_fp1"
        Check_fp1.Size = New Size(18, 17)
        Check_fp1.TabIndex = 256
        Check_fp1.UseVisualStyleBackColor = True
        '
        'VerificationControl2
        '
        VerificationControl2.Active = True
        VerificationControl2.AutoSizeMode = AutoSizeMode.GrowAndShrink
        Guna2Transition1.SetDecoration(VerificationControl2, Guna.UI2.AnimatorNS.DecorationType.None)
        VerificationControl2.Location = New Point(45, 15)
        VerificationControl2.Margin = New Padding(60, 54, 60, 54)
        VerificationControl2.Name = "VerificationControl2"
        VerificationControl2.ReaderSerialNumber = "00000000-0000-0000-0000-000000000000"
        VerificationControl2.Size = New Size(55, 58)
        VerificationControl2.TabIndex = 255
        '
        'txtrehercherE_F
        '
        txtrehercherE_F.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        txtrehercherE_F.BackColor = Color.Transparent
        txtrehercherE_F.BorderColor = Color.Gray
        txtrehercherE_F.BorderRadius = 8
        txtrehercherE_F.Cursor = Cursors.IBeam
        Guna2Transition1.SetDecoration(txtrehercherE_F, Guna.UI2.AnimatorNS.DecorationType.None)
        txtrehercherE_F.DefaultText = ""
        txtrehercherE_F.DisabledState.BorderColor = Color.FromArgb(CByte(208), CByte(208), CByte(208))
        txtrehercherE_F.DisabledState.FillColor = Color.FromArgb(CByte(226), CByte(226), CByte(226))
        txtrehercherE_F.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtrehercherE_F.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtrehercherE_F.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtrehercherE_F.FocusedState.ForeColor = Color.Chocolate
        txtrehercherE_F.Font = New Font("Segoe UI", 10F)
        txtrehercherE_F.ForeColor = Color.Chocolate
        txtrehercherE_F.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtrehercherE_F.IconLeft = My.Resources.Resources.streamline_icon_interface_search_48x48
        txtrehercherE_F.IconLeftOffset = New Point(5, 0)
        txtrehercherE_F.IconLeftSize = New Size(10, 10)
        txtrehercherE_F.IconRight = My.Resources.Resources.streamline_icon_interface_search_48x48
        txtrehercherE_F.IconRightCursor = Cursors.Hand
        txtrehercherE_F.IconRightOffset = New Point(5, 0)
        txtrehercherE_F.Location = New Point(13, 26)
        txtrehercherE_F.Margin = New Padding(5, 8, 5, 8)
        txtrehercherE_F.Name = "txtrehercherE_F"
        txtrehercherE_F.PlaceholderForeColor = Color.DarkGray
        txtrehercherE_F.PlaceholderText = "Rechercher un nom, postnom, prénom ou un id de l'eleve ici"
        txtrehercherE_F.SelectedText = ""
        txtrehercherE_F.Size = New Size(1017, 41)
        txtrehercherE_F.TabIndex = 0
        '
        'TabPage2
        '
        TabPage2.BackColor = SystemColors.Control
        TabPage2.Controls.Add(Guna2VScrollBar7)
        TabPage2.Controls.Add(Guna2Panel6)
        TabPage2.Controls.Add(dtgv_JRecu)
        TabPage2.Controls.Add(Guna2GradientButton27)
        TabPage2.Controls.Add(Guna2TextBox13)
        Guna2Transition1.SetDecoration(TabPage2, Guna.UI2.AnimatorNS.DecorationType.None)
        TabPage2.Location = New Point(4, 44)
        TabPage2.Margin = New Padding(4)
        TabPage2.Name = "TabPage2"
        TabPage2.Padding = New Padding(4)
        TabPage2.Size = New Size(1205, 739)
        TabPage2.TabIndex = 2
        TabPage2.Text = "Journal des réçus"
        '
        'Guna2VScrollBar7
        '
        Guna2VScrollBar7.AutoRoundedCorners = True
        Guna2VScrollBar7.BindingContainer = dtgv_JRecu
        Guna2VScrollBar7.BorderRadius = 9
        Guna2Transition1.SetDecoration(Guna2VScrollBar7, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2VScrollBar7.FillColor = Color.White
        Guna2VScrollBar7.InUpdate = False
        Guna2VScrollBar7.LargeChange = 7
        Guna2VScrollBar7.Location = New Point(504, 84)
        Guna2VScrollBar7.Margin = New Padding(2)
        Guna2VScrollBar7.Minimum = 1
        Guna2VScrollBar7.Name = "Guna2VScrollBar7"
        Guna2VScrollBar7.ScrollbarSize = 21
        Guna2VScrollBar7.Size = New Size(21, 630)
        Guna2VScrollBar7.TabIndex = 258
        Guna2VScrollBar7.ThumbSize = 5F
        Guna2VScrollBar7.ThumbStyle = Guna.UI2.WinForms.Enums.ThumbStyle.Inset
        Guna2VScrollBar7.Value = 1
        '
        'dtgv_JRecu
        '
        dtgv_JRecu.AllowUserToAddRows = False
        dtgv_JRecu.AllowUserToDeleteRows = False
        DataGridViewCellStyle10.BackColor = Color.FromArgb(CByte(27), CByte(33), CByte(43))
        DataGridViewCellStyle10.ForeColor = Color.DarkGray
        DataGridViewCellStyle10.SelectionBackColor = Color.FromArgb(CByte(19), CByte(23), CByte(28))
        DataGridViewCellStyle10.SelectionForeColor = Color.LightGray
        dtgv_JRecu.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle10
        dtgv_JRecu.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left
        DataGridViewCellStyle11.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = Color.FromArgb(CByte(125), CByte(137), CByte(149))
        DataGridViewCellStyle11.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        DataGridViewCellStyle11.ForeColor = Color.White
        DataGridViewCellStyle11.Padding = New Padding(15, 0, 0, 0)
        DataGridViewCellStyle11.SelectionBackColor = Color.FromArgb(CByte(125), CByte(137), CByte(149))
        DataGridViewCellStyle11.SelectionForeColor = Color.LightGray
        DataGridViewCellStyle11.WrapMode = DataGridViewTriState.True
        dtgv_JRecu.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        dtgv_JRecu.ColumnHeadersHeight = 35
        dtgv_JRecu.Columns.AddRange(New DataGridViewColumn() {Column21, DataGridViewTextBoxColumn6, Column20, DataGridViewTextBoxColumn7, DataGridViewTextBoxColumn8, DataGridViewTextBoxColumn9})
        Guna2Transition1.SetDecoration(dtgv_JRecu, Guna.UI2.AnimatorNS.DecorationType.None)
        DataGridViewCellStyle12.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = Color.White
        DataGridViewCellStyle12.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        DataGridViewCellStyle12.ForeColor = Color.Black
        DataGridViewCellStyle12.SelectionBackColor = Color.Gray
        DataGridViewCellStyle12.SelectionForeColor = Color.White
        DataGridViewCellStyle12.WrapMode = DataGridViewTriState.[False]
        dtgv_JRecu.DefaultCellStyle = DataGridViewCellStyle12
        dtgv_JRecu.GridColor = Color.FromArgb(CByte(33), CByte(42), CByte(57))
        dtgv_JRecu.Location = New Point(35, 84)
        dtgv_JRecu.Margin = New Padding(2)
        dtgv_JRecu.Name = "dtgv_JRecu"
        dtgv_JRecu.RowHeadersVisible = False
        dtgv_JRecu.RowHeadersWidth = 21
        DataGridViewCellStyle13.BackColor = Color.FromArgb(CByte(27), CByte(33), CByte(43))
        DataGridViewCellStyle13.ForeColor = Color.DarkGray
        DataGridViewCellStyle13.SelectionBackColor = Color.FromArgb(CByte(19), CByte(23), CByte(28))
        DataGridViewCellStyle13.SelectionForeColor = Color.LightGray
        dtgv_JRecu.RowsDefaultCellStyle = DataGridViewCellStyle13
        dtgv_JRecu.RowTemplate.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        dtgv_JRecu.RowTemplate.DefaultCellStyle.BackColor = Color.White
        dtgv_JRecu.RowTemplate.DefaultCellStyle.Font = New Font("Segoe UI Symbol", 9F)
        dtgv_JRecu.RowTemplate.DefaultCellStyle.ForeColor = Color.Black
        dtgv_JRecu.RowTemplate.DefaultCellStyle.Padding = New Padding(15, 0, 0, 0)
        dtgv_JRecu.RowTemplate.DefaultCellStyle.SelectionBackColor = Color.FromArgb(CByte(33), CByte(42), CByte(57))
        dtgv_JRecu.RowTemplate.DefaultCellStyle.SelectionForeColor = Color.White
        dtgv_JRecu.RowTemplate.Height = 40
        dtgv_JRecu.ScrollBars = ScrollBars.Horizontal
        dtgv_JRecu.Size = New Size(490, 630)
        dtgv_JRecu.TabIndex = 257
        dtgv_JRecu.ThemeStyle.AlternatingRowsStyle.BackColor = Color.White
        dtgv_JRecu.ThemeStyle.AlternatingRowsStyle.Font = Nothing
        dtgv_JRecu.ThemeStyle.AlternatingRowsStyle.ForeColor = Color.Empty
        dtgv_JRecu.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = Color.Empty
        dtgv_JRecu.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = Color.Empty
        dtgv_JRecu.ThemeStyle.BackColor = Color.White
        dtgv_JRecu.ThemeStyle.GridColor = Color.FromArgb(CByte(33), CByte(42), CByte(57))
        dtgv_JRecu.ThemeStyle.HeaderStyle.BackColor = Color.FromArgb(CByte(100), CByte(88), CByte(255))
        dtgv_JRecu.ThemeStyle.HeaderStyle.BorderStyle = DataGridViewHeaderBorderStyle.None
        dtgv_JRecu.ThemeStyle.HeaderStyle.Font = New Font("Century Gothic", 10.2F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        dtgv_JRecu.ThemeStyle.HeaderStyle.ForeColor = Color.White
        dtgv_JRecu.ThemeStyle.HeaderStyle.HeaightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        dtgv_JRecu.ThemeStyle.HeaderStyle.Height = 35
        dtgv_JRecu.ThemeStyle.ReadOnly = False
        dtgv_JRecu.ThemeStyle.RowsStyle.BackColor = Color.White
        dtgv_JRecu.ThemeStyle.RowsStyle.BorderStyle = DataGridViewCellBorderStyle.SingleHorizontal
        dtgv_JRecu.ThemeStyle.RowsStyle.Font = New Font("Century Gothic", 10.2F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        dtgv_JRecu.ThemeStyle.RowsStyle.ForeColor = Color.FromArgb(CByte(71), CByte(69), CByte(94))
        dtgv_JRecu.ThemeStyle.RowsStyle.Height = 40
        dtgv_JRecu.ThemeStyle.RowsStyle.SelectionBackColor = Color.FromArgb(CByte(231), CByte(229), CByte(255))
        dtgv_JRecu.ThemeStyle.RowsStyle.SelectionForeColor = Color.FromArgb(CByte(71), CByte(69), CByte(94))
        '
        'Column21
        '
        Column21.HeaderText = "Idpaiement"
        Column21.Name = "Column21"
        Column21.Visible = False
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewTextBoxColumn6.HeaderText = "IdEleve"
        DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        DataGridViewTextBoxColumn6.Visible = False
        '
        'Column20
        '
        Column20.FillWeight = 150.0F
        Column20.HeaderText = "Noms"
        Column20.Name = "Column20"
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewTextBoxColumn7.FillWeight = 120.0F
        DataGridViewTextBoxColumn7.HeaderText = "Type frais"
        DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewTextBoxColumn8.HeaderText = "Montant"
        DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewTextBoxColumn9.HeaderText = "Date"
        DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'Guna2Panel6
        '
        Guna2Panel6.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Guna2Panel6.BorderRadius = 12
        Guna2Panel6.Controls.Add(Label153)
        Guna2Panel6.Controls.Add(ReportViewer2)
        Guna2Transition1.SetDecoration(Guna2Panel6, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2Panel6.FillColor = Color.White
        Guna2Panel6.Location = New Point(545, 32)
        Guna2Panel6.Name = "Guna2Panel6"
        Guna2Panel6.Size = New Size(653, 682)
        Guna2Panel6.TabIndex = 260
        '
        'Label153
        '
        Label153.Anchor = AnchorStyles.Top
        Label153.AutoSize = True
        Label153.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label153, Guna.UI2.AnimatorNS.DecorationType.None)
        Label153.Font = New Font("Century Gothic", 18F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label153.ForeColor = Color.Black
        Label153.Location = New Point(265, 7)
        Label153.Margin = New Padding(2, 0, 2, 0)
        Label153.Name = "Label153"
        Label153.Size = New Size(131, 37)
        Label153.TabIndex = 256
        Label153.Text = "APERCU"
        '
        'ReportViewer2
        '
        ReportViewer2.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        ReportViewer2.BorderStyle = BorderStyle.None
        Guna2Transition1.SetDecoration(ReportViewer2, Guna.UI2.AnimatorNS.DecorationType.None)
        ReportDataSource10.Name = "DataSet1"
        ReportDataSource10.Value = Nothing
        ReportViewer2.LocalReport.DataSources.Add(ReportDataSource10)
        ReportViewer2.LocalReport.ReportEmbeddedResource = "G_Stock.ReportSortie.rdlc"
        ReportViewer2.Location = New Point(2, 52)
        ReportViewer2.Margin = New Padding(2)
        ReportViewer2.Name = "ReportViewer2"
        ReportViewer2.Size = New Size(649, 609)
        ReportViewer2.TabIndex = 255
        '
        'Guna2GradientButton27
        '
        Guna2GradientButton27.BackColor = Color.Transparent
        Guna2GradientButton27.BorderColor = Color.FromArgb(CByte(33), CByte(42), CByte(57))
        Guna2GradientButton27.BorderRadius = 12
        Guna2GradientButton27.BorderThickness = 2
        Guna2Transition1.SetDecoration(Guna2GradientButton27, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2GradientButton27.DisabledState.BorderColor = Color.DarkGray
        Guna2GradientButton27.DisabledState.CustomBorderColor = Color.DarkGray
        Guna2GradientButton27.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        Guna2GradientButton27.DisabledState.FillColor2 = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        Guna2GradientButton27.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        Guna2GradientButton27.FillColor = Color.White
        Guna2GradientButton27.FillColor2 = Color.White
        Guna2GradientButton27.Font = New Font("Century Gothic", 9F)
        Guna2GradientButton27.ForeColor = Color.Black
        Guna2GradientButton27.GradientMode = Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Guna2GradientButton27.Image = My.Resources.Resources.back
        Guna2GradientButton27.Location = New Point(388, 32)
        Guna2GradientButton27.Margin = New Padding(2)
        Guna2GradientButton27.Name = "Guna2GradientButton27"
        Guna2GradientButton27.PressedColor = Color.Peru
        Guna2GradientButton27.Size = New Size(138, 41)
        Guna2GradientButton27.TabIndex = 259
        Guna2GradientButton27.Text = "Annuler"
        '
        'Guna2TextBox13
        '
        Guna2TextBox13.BackColor = Color.Transparent
        Guna2TextBox13.BorderColor = Color.Gray
        Guna2TextBox13.BorderRadius = 10
        Guna2TextBox13.BorderThickness = 0
        Guna2TextBox13.Cursor = Cursors.IBeam
        Guna2Transition1.SetDecoration(Guna2TextBox13, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2TextBox13.DefaultText = ""
        Guna2TextBox13.DisabledState.BorderColor = Color.FromArgb(CByte(208), CByte(208), CByte(208))
        Guna2TextBox13.DisabledState.FillColor = Color.FromArgb(CByte(226), CByte(226), CByte(226))
        Guna2TextBox13.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        Guna2TextBox13.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        Guna2TextBox13.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        Guna2TextBox13.FocusedState.ForeColor = Color.Chocolate
        Guna2TextBox13.Font = New Font("Segoe UI", 10F)
        Guna2TextBox13.ForeColor = Color.Chocolate
        Guna2TextBox13.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        Guna2TextBox13.IconLeft = My.Resources.Resources.streamline_icon_interface_search_48x48
        Guna2TextBox13.IconLeftOffset = New Point(10, 0)
        Guna2TextBox13.IconLeftSize = New Size(15, 15)
        Guna2TextBox13.Location = New Point(35, 32)
        Guna2TextBox13.Margin = New Padding(5, 8, 5, 8)
        Guna2TextBox13.Name = "Guna2TextBox13"
        Guna2TextBox13.PlaceholderForeColor = Color.DarkGray
        Guna2TextBox13.PlaceholderText = "Rechercher un nom, postnom, prénom ou un id de l'eleve ici"
        Guna2TextBox13.SelectedText = ""
        Guna2TextBox13.Size = New Size(345, 41)
        Guna2TextBox13.TabIndex = 256
        '
        'TabPage23
        '
        TabPage23.BackColor = Color.White
        TabPage23.Controls.Add(RB_journalier_F)
        TabPage23.Controls.Add(Rb_Mensuel_F)
        TabPage23.Controls.Add(Guna2GradientButton33)
        TabPage23.Controls.Add(Guna2Separator15)
        TabPage23.Controls.Add(Date_S)
        TabPage23.Controls.Add(Report_Caisse_1)
        TabPage23.Controls.Add(Guna2ImageButton16)
        Guna2Transition1.SetDecoration(TabPage23, Guna.UI2.AnimatorNS.DecorationType.None)
        TabPage23.Location = New Point(4, 44)
        TabPage23.Margin = New Padding(2)
        TabPage23.Name = "TabPage23"
        TabPage23.Padding = New Padding(2)
        TabPage23.Size = New Size(1205, 739)
        TabPage23.TabIndex = 1
        TabPage23.Text = "Rapport de caises"
        '
        'RB_journalier_F
        '
        RB_journalier_F.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        RB_journalier_F.AutoSize = True
        Guna2Transition1.SetDecoration(RB_journalier_F, Guna.UI2.AnimatorNS.DecorationType.None)
        RB_journalier_F.Font = New Font("Microsoft Sans Serif", 11F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        RB_journalier_F.Location = New Point(359, 22)
        RB_journalier_F.Margin = New Padding(4)
        RB_journalier_F.Name = "RB_journalier_F"
        RB_journalier_F.Size = New Size(114, 28)
        RB_journalier_F.TabIndex = 115
        RB_journalier_F.TabStop = True
        RB_journalier_F.Text = "Journalier"
        RB_journalier_F.UseVisualStyleBackColor = True
        '
        'Rb_Mensuel_F
        '
        Rb_Mensuel_F.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Rb_Mensuel_F.AutoSize = True
        Guna2Transition1.SetDecoration(Rb_Mensuel_F, Guna.UI2.AnimatorNS.DecorationType.None)
        Rb_Mensuel_F.Font = New Font("Microsoft Sans Serif", 11F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Rb_Mensuel_F.Location = New Point(534, 22)
        Rb_Mensuel_F.Margin = New Padding(4)
        Rb_Mensuel_F.Name = "Rb_Mensuel_F"
        Rb_Mensuel_F.Size = New Size(104, 28)
        Rb_Mensuel_F.TabIndex = 115
        Rb_Mensuel_F.TabStop = True
        Rb_Mensuel_F.Text = "Mensuel"
        Rb_Mensuel_F.UseVisualStyleBackColor = True
        '
        'Guna2GradientButton33
        '
        Guna2GradientButton33.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Guna2GradientButton33.BackColor = Color.Transparent
        Guna2GradientButton33.BorderColor = Color.DimGray
        Guna2GradientButton33.BorderRadius = 12
        Guna2Transition1.SetDecoration(Guna2GradientButton33, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2GradientButton33.DisabledState.BorderColor = Color.DarkGray
        Guna2GradientButton33.DisabledState.CustomBorderColor = Color.DarkGray
        Guna2GradientButton33.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        Guna2GradientButton33.DisabledState.FillColor2 = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        Guna2GradientButton33.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        Guna2GradientButton33.FillColor = Color.FromArgb(CByte(23), CByte(34), CByte(72))
        Guna2GradientButton33.FillColor2 = Color.FromArgb(CByte(33), CByte(42), CByte(57))
        Guna2GradientButton33.Font = New Font("Century Gothic", 9F)
        Guna2GradientButton33.ForeColor = Color.White
        Guna2GradientButton33.GradientMode = Drawing.Drawing2D.LinearGradientMode.Vertical
        Guna2GradientButton33.ImageAlign = HorizontalAlignment.Left
        Guna2GradientButton33.ImageOffset = New Point(10, 0)
        Guna2GradientButton33.Location = New Point(1031, 12)
        Guna2GradientButton33.Margin = New Padding(2)
        Guna2GradientButton33.Name = "Guna2GradientButton33"
        Guna2GradientButton33.PressedColor = Color.Peru
        Guna2GradientButton33.Size = New Size(162, 41)
        Guna2GradientButton33.TabIndex = 114
        Guna2GradientButton33.Text = "Afficher tout"
        Guna2GradientButton33.TextAlign = HorizontalAlignment.Left
        Guna2GradientButton33.TextOffset = New Point(10, 0)
        '
        'Guna2Separator15
        '
        Guna2Separator15.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Guna2Transition1.SetDecoration(Guna2Separator15, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2Separator15.FillColor = Color.SlateGray
        Guna2Separator15.FillStyle = Drawing.Drawing2D.DashStyle.Dot
        Guna2Separator15.Location = New Point(5, 52)
        Guna2Separator15.Margin = New Padding(2)
        Guna2Separator15.Name = "Guna2Separator15"
        Guna2Separator15.Size = New Size(1188, 12)
        Guna2Separator15.TabIndex = 75
        '
        'Date_S
        '
        Date_S.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Date_S.BorderRadius = 7
        Date_S.Checked = True
        Guna2Transition1.SetDecoration(Date_S, Guna.UI2.AnimatorNS.DecorationType.None)
        Date_S.Font = New Font("Segoe UI", 9F)
        Date_S.Format = DateTimePickerFormat.[Short]
        Date_S.Location = New Point(707, 12)
        Date_S.Margin = New Padding(2)
        Date_S.MaxDate = New DateTime(9998, 12, 31, 0, 0, 0, 0)
        Date_S.MinDate = New DateTime(1753, 1, 1, 0, 0, 0, 0)
        Date_S.Name = "Date_S"
        Date_S.Size = New Size(170, 36)
        Date_S.TabIndex = 71
        Date_S.Value = New Date(2025, 7, 2, 0, 0, 0, 0)
        '
        'Report_Caisse_1
        '
        Report_Caisse_1.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Report_Caisse_1.BorderStyle = BorderStyle.None
        Guna2Transition1.SetDecoration(Report_Caisse_1, Guna.UI2.AnimatorNS.DecorationType.None)
        Report_Caisse_1.Location = New Point(6, 75)
        Report_Caisse_1.Margin = New Padding(2)
        Report_Caisse_1.Name = "Report_Caisse_1"
        Report_Caisse_1.Size = New Size(1192, 634)
        Report_Caisse_1.TabIndex = 70
        '
        'Guna2ImageButton16
        '
        Guna2ImageButton16.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Guna2ImageButton16.CheckedState.ImageSize = New Size(64, 64)
        Guna2Transition1.SetDecoration(Guna2ImageButton16, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2ImageButton16.HoverState.Image = My.Resources.Resources.streamline_icon_interface_search_48x48
        Guna2ImageButton16.HoverState.ImageSize = New Size(30, 30)
        Guna2ImageButton16.Image = My.Resources.Resources.streamline_icon_interface_search_48x48
        Guna2ImageButton16.ImageOffset = New Point(0, 0)
        Guna2ImageButton16.ImageRotate = 0F
        Guna2ImageButton16.ImageSize = New Size(25, 25)
        Guna2ImageButton16.Location = New Point(907, 10)
        Guna2ImageButton16.Margin = New Padding(2)
        Guna2ImageButton16.Name = "Guna2ImageButton16"
        Guna2ImageButton16.PressedState.ImageSize = New Size(30, 30)
        Guna2ImageButton16.Size = New Size(62, 45)
        Guna2ImageButton16.TabIndex = 108
        Guna2ImageButton16.Visible = False
        '
        'TabPage7
        '
        TabPage7.Controls.Add(Guna2GradientButton36)
        TabPage7.Controls.Add(Guna2GroupBox13)
        TabPage7.Controls.Add(CoTranche_I)
        TabPage7.Controls.Add(Label107)
        TabPage7.Controls.Add(CoClasse_I)
        TabPage7.Controls.Add(Label108)
        TabPage7.Controls.Add(CoType_Frais_I)
        TabPage7.Controls.Add(Label99)
        TabPage7.Controls.Add(RB_Totalite_I)
        TabPage7.Controls.Add(RB_Par_Tranche_I)
        TabPage7.Controls.Add(Report_Insolv)
        TabPage7.Controls.Add(BtnRechercher_I)
        Guna2Transition1.SetDecoration(TabPage7, Guna.UI2.AnimatorNS.DecorationType.None)
        TabPage7.Location = New Point(4, 44)
        TabPage7.Margin = New Padding(4)
        TabPage7.Name = "TabPage7"
        TabPage7.Padding = New Padding(4)
        TabPage7.Size = New Size(1205, 739)
        TabPage7.TabIndex = 3
        TabPage7.Text = "Insolvabilité"
        TabPage7.UseVisualStyleBackColor = True
        '
        'Guna2GradientButton36
        '
        Guna2GradientButton36.BackColor = Color.Transparent
        Guna2GradientButton36.BorderColor = Color.FromArgb(CByte(33), CByte(42), CByte(57))
        Guna2GradientButton36.BorderRadius = 12
        Guna2GradientButton36.BorderThickness = 2
        Guna2Transition1.SetDecoration(Guna2GradientButton36, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2GradientButton36.DisabledState.BorderColor = Color.DarkGray
        Guna2GradientButton36.DisabledState.CustomBorderColor = Color.DarkGray
        Guna2GradientButton36.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        Guna2GradientButton36.DisabledState.FillColor2 = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        Guna2GradientButton36.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        Guna2GradientButton36.FillColor = Color.White
        Guna2GradientButton36.FillColor2 = Color.White
        Guna2GradientButton36.Font = New Font("Century Gothic", 9F)
        Guna2GradientButton36.ForeColor = Color.Black
        Guna2GradientButton36.GradientMode = Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Guna2GradientButton36.Image = My.Resources.Resources.back
        Guna2GradientButton36.Location = New Point(976, 125)
        Guna2GradientButton36.Margin = New Padding(2)
        Guna2GradientButton36.Name = "Guna2GradientButton36"
        Guna2GradientButton36.PressedColor = Color.Peru
        Guna2GradientButton36.Size = New Size(168, 41)
        Guna2GradientButton36.TabIndex = 260
        Guna2GradientButton36.Text = "Annuler"
        '
        'Guna2GroupBox13
        '
        Guna2GroupBox13.BorderColor = Color.SteelBlue
        Guna2GroupBox13.BorderRadius = 12
        Guna2GroupBox13.Controls.Add(RB_Tout_Ecole_I)
        Guna2GroupBox13.Controls.Add(RB_ParClasse_I)
        Guna2GroupBox13.CustomBorderColor = Color.SteelBlue
        Guna2GroupBox13.CustomBorderThickness = New Padding(0)
        Guna2Transition1.SetDecoration(Guna2GroupBox13, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2GroupBox13.FillColor = Color.Transparent
        Guna2GroupBox13.Font = New Font("Segoe UI", 12F)
        Guna2GroupBox13.ForeColor = Color.Black
        Guna2GroupBox13.Location = New Point(2, 9)
        Guna2GroupBox13.Margin = New Padding(2)
        Guna2GroupBox13.Name = "Guna2GroupBox13"
        Guna2GroupBox13.Size = New Size(259, 190)
        Guna2GroupBox13.TabIndex = 253
        Guna2GroupBox13.Text = "Critères d'insolvabilité"
        '
        'RB_Tout_Ecole_I
        '
        RB_Tout_Ecole_I.AutoSize = True
        Guna2Transition1.SetDecoration(RB_Tout_Ecole_I, Guna.UI2.AnimatorNS.DecorationType.None)
        RB_Tout_Ecole_I.Font = New Font("Microsoft Sans Serif", 11F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        RB_Tout_Ecole_I.Location = New Point(34, 130)
        RB_Tout_Ecole_I.Margin = New Padding(4)
        RB_Tout_Ecole_I.Name = "RB_Tout_Ecole_I"
        RB_Tout_Ecole_I.Size = New Size(140, 28)
        RB_Tout_Ecole_I.TabIndex = 116
        RB_Tout_Ecole_I.TabStop = True
        RB_Tout_Ecole_I.Text = "Toute l'école"
        RB_Tout_Ecole_I.UseVisualStyleBackColor = True
        '
        'RB_ParClasse_I
        '
        RB_ParClasse_I.AutoSize = True
        Guna2Transition1.SetDecoration(RB_ParClasse_I, Guna.UI2.AnimatorNS.DecorationType.None)
        RB_ParClasse_I.Font = New Font("Microsoft Sans Serif", 11F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        RB_ParClasse_I.Location = New Point(34, 82)
        RB_ParClasse_I.Margin = New Padding(4)
        RB_ParClasse_I.Name = "RB_ParClasse_I"
        RB_ParClasse_I.Size = New Size(117, 28)
        RB_ParClasse_I.TabIndex = 116
        RB_ParClasse_I.TabStop = True
        RB_ParClasse_I.Text = "Par classe"
        RB_ParClasse_I.UseVisualStyleBackColor = True
        '
        'CoTranche_I
        '
        CoTranche_I.BackColor = Color.Transparent
        CoTranche_I.BorderColor = Color.DarkGray
        CoTranche_I.BorderRadius = 8
        Guna2Transition1.SetDecoration(CoTranche_I, Guna.UI2.AnimatorNS.DecorationType.None)
        CoTranche_I.DrawMode = DrawMode.OwnerDrawFixed
        CoTranche_I.DropDownStyle = ComboBoxStyle.DropDownList
        CoTranche_I.Enabled = False
        CoTranche_I.FocusedColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        CoTranche_I.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        CoTranche_I.FocusedState.FillColor = Color.Transparent
        CoTranche_I.FocusedState.Font = New Font("Microsoft Sans Serif", 7.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        CoTranche_I.Font = New Font("Segoe UI", 10F)
        CoTranche_I.ForeColor = Color.Chocolate
        CoTranche_I.ItemHeight = 30
        CoTranche_I.ItemsAppearance.BackColor = Color.White
        CoTranche_I.ItemsAppearance.ForeColor = Color.Black
        CoTranche_I.Location = New Point(479, 125)
        CoTranche_I.Margin = New Padding(2)
        CoTranche_I.Name = "CoTranche_I"
        CoTranche_I.Size = New Size(248, 36)
        CoTranche_I.TabIndex = 139
        '
        'Label107
        '
        Label107.AutoSize = True
        Label107.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label107, Guna.UI2.AnimatorNS.DecorationType.None)
        Label107.Font = New Font("Century Gothic", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label107.ForeColor = Color.Black
        Label107.Location = New Point(479, 96)
        Label107.Margin = New Padding(2, 0, 2, 0)
        Label107.Name = "Label107"
        Label107.Size = New Size(67, 20)
        Label107.TabIndex = 138
        Label107.Text = "Tranche"
        '
        'CoClasse_I
        '
        CoClasse_I.BackColor = Color.Transparent
        CoClasse_I.BorderColor = Color.DarkGray
        CoClasse_I.BorderRadius = 8
        Guna2Transition1.SetDecoration(CoClasse_I, Guna.UI2.AnimatorNS.DecorationType.None)
        CoClasse_I.DrawMode = DrawMode.OwnerDrawFixed
        CoClasse_I.DropDownStyle = ComboBoxStyle.DropDownList
        CoClasse_I.Enabled = False
        CoClasse_I.FocusedColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        CoClasse_I.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        CoClasse_I.FocusedState.FillColor = Color.Transparent
        CoClasse_I.FocusedState.Font = New Font("Microsoft Sans Serif", 7.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        CoClasse_I.Font = New Font("Segoe UI", 10F)
        CoClasse_I.ForeColor = Color.Chocolate
        CoClasse_I.ItemHeight = 30
        CoClasse_I.ItemsAppearance.BackColor = Color.White
        CoClasse_I.ItemsAppearance.ForeColor = Color.Black
        CoClasse_I.Location = New Point(679, 32)
        CoClasse_I.Margin = New Padding(2)
        CoClasse_I.Name = "CoClasse_I"
        CoClasse_I.Size = New Size(343, 36)
        CoClasse_I.TabIndex = 139
        '
        'Label108
        '
        Label108.AutoSize = True
        Label108.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label108, Guna.UI2.AnimatorNS.DecorationType.None)
        Label108.Font = New Font("Century Gothic", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label108.ForeColor = Color.Black
        Label108.Location = New Point(679, 4)
        Label108.Margin = New Padding(2, 0, 2, 0)
        Label108.Name = "Label108"
        Label108.Size = New Size(56, 20)
        Label108.TabIndex = 138
        Label108.Text = "Classe"
        '
        'CoType_Frais_I
        '
        CoType_Frais_I.BackColor = Color.Transparent
        CoType_Frais_I.BorderColor = Color.DarkGray
        CoType_Frais_I.BorderRadius = 8
        Guna2Transition1.SetDecoration(CoType_Frais_I, Guna.UI2.AnimatorNS.DecorationType.None)
        CoType_Frais_I.DrawMode = DrawMode.OwnerDrawFixed
        CoType_Frais_I.DropDownStyle = ComboBoxStyle.DropDownList
        CoType_Frais_I.Enabled = False
        CoType_Frais_I.FocusedColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        CoType_Frais_I.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        CoType_Frais_I.FocusedState.FillColor = Color.Transparent
        CoType_Frais_I.FocusedState.Font = New Font("Microsoft Sans Serif", 7.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        CoType_Frais_I.Font = New Font("Segoe UI", 10F)
        CoType_Frais_I.ForeColor = Color.Chocolate
        CoType_Frais_I.ItemHeight = 30
        CoType_Frais_I.ItemsAppearance.BackColor = Color.White
        CoType_Frais_I.ItemsAppearance.ForeColor = Color.Black
        CoType_Frais_I.Location = New Point(272, 32)
        CoType_Frais_I.Margin = New Padding(2)
        CoType_Frais_I.Name = "CoType_Frais_I"
        CoType_Frais_I.Size = New Size(343, 36)
        CoType_Frais_I.TabIndex = 139
        '
        'Label99
        '
        Label99.AutoSize = True
        Label99.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label99, Guna.UI2.AnimatorNS.DecorationType.None)
        Label99.Font = New Font("Century Gothic", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label99.ForeColor = Color.Black
        Label99.Location = New Point(272, 4)
        Label99.Margin = New Padding(2, 0, 2, 0)
        Label99.Name = "Label99"
        Label99.Size = New Size(101, 20)
        Label99.TabIndex = 138
        Label99.Text = "Type de Frais"
        '
        'RB_Totalite_I
        '
        RB_Totalite_I.AutoSize = True
        Guna2Transition1.SetDecoration(RB_Totalite_I, Guna.UI2.AnimatorNS.DecorationType.None)
        RB_Totalite_I.Enabled = False
        RB_Totalite_I.Font = New Font("Microsoft Sans Serif", 11F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        RB_Totalite_I.Location = New Point(284, 91)
        RB_Totalite_I.Margin = New Padding(4)
        RB_Totalite_I.Name = "RB_Totalite_I"
        RB_Totalite_I.Size = New Size(91, 28)
        RB_Totalite_I.TabIndex = 116
        RB_Totalite_I.TabStop = True
        RB_Totalite_I.Text = "Totalité"
        RB_Totalite_I.UseVisualStyleBackColor = True
        '
        'RB_Par_Tranche_I
        '
        RB_Par_Tranche_I.AutoSize = True
        Guna2Transition1.SetDecoration(RB_Par_Tranche_I, Guna.UI2.AnimatorNS.DecorationType.None)
        RB_Par_Tranche_I.Enabled = False
        RB_Par_Tranche_I.Font = New Font("Microsoft Sans Serif", 11F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        RB_Par_Tranche_I.Location = New Point(284, 139)
        RB_Par_Tranche_I.Margin = New Padding(4)
        RB_Par_Tranche_I.Name = "RB_Par_Tranche_I"
        RB_Par_Tranche_I.Size = New Size(135, 28)
        RB_Par_Tranche_I.TabIndex = 117
        RB_Par_Tranche_I.TabStop = True
        RB_Par_Tranche_I.Text = "Par Tranche"
        RB_Par_Tranche_I.UseVisualStyleBackColor = True
        '
        'Report_Insolv
        '
        Report_Insolv.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Guna2Transition1.SetDecoration(Report_Insolv, Guna.UI2.AnimatorNS.DecorationType.None)
        Report_Insolv.Location = New Point(5, 204)
        Report_Insolv.Margin = New Padding(2)
        Report_Insolv.Name = "Report_Insolv"
        Report_Insolv.Size = New Size(1192, 520)
        Report_Insolv.TabIndex = 71
        '
        'BtnRechercher_I
        '
        BtnRechercher_I.BackColor = Color.Transparent
        BtnRechercher_I.BorderColor = Color.DimGray
        BtnRechercher_I.BorderRadius = 12
        Guna2Transition1.SetDecoration(BtnRechercher_I, Guna.UI2.AnimatorNS.DecorationType.None)
        BtnRechercher_I.DisabledState.BorderColor = Color.DarkGray
        BtnRechercher_I.DisabledState.CustomBorderColor = Color.DarkGray
        BtnRechercher_I.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        BtnRechercher_I.DisabledState.FillColor2 = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        BtnRechercher_I.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        BtnRechercher_I.Enabled = False
        BtnRechercher_I.FillColor = Color.FromArgb(CByte(23), CByte(34), CByte(72))
        BtnRechercher_I.FillColor2 = Color.FromArgb(CByte(33), CByte(42), CByte(57))
        BtnRechercher_I.Font = New Font("Century Gothic", 9F)
        BtnRechercher_I.ForeColor = Color.White
        BtnRechercher_I.GradientMode = Drawing.Drawing2D.LinearGradientMode.Vertical
        BtnRechercher_I.Image = My.Resources.Resources.Rech
        BtnRechercher_I.ImageAlign = HorizontalAlignment.Left
        BtnRechercher_I.ImageOffset = New Point(10, 0)
        BtnRechercher_I.Location = New Point(766, 125)
        BtnRechercher_I.Margin = New Padding(2)
        BtnRechercher_I.Name = "BtnRechercher_I"
        BtnRechercher_I.PressedColor = Color.Peru
        BtnRechercher_I.Size = New Size(196, 41)
        BtnRechercher_I.TabIndex = 140
        BtnRechercher_I.Text = "Rechercher"
        BtnRechercher_I.TextAlign = HorizontalAlignment.Left
        BtnRechercher_I.TextOffset = New Point(10, 0)
        '
        'T_communication
        '
        T_communication.BackColor = Color.WhiteSmoke
        T_communication.Controls.Add(Guna2VScrollBar8)
        T_communication.Controls.Add(txtObjet)
        T_communication.Controls.Add(txt_Objet_message)
        T_communication.Controls.Add(Guna2ProgressBar2)
        T_communication.Controls.Add(Lab_repoort_mail)
        T_communication.Controls.Add(panel_txtmessage)
        T_communication.Controls.Add(Check_notification)
        T_communication.Controls.Add(Check_Email)
        T_communication.Controls.Add(Guna2GradientButton29)
        T_communication.Controls.Add(btnenvoyer_msg)
        T_communication.Controls.Add(Guna2GroupBox9)
        T_communication.Controls.Add(Guna2GradientButton28)
        T_communication.Controls.Add(dtgv_comm)
        T_communication.Controls.Add(txtrechercher_comm)
        Guna2Transition1.SetDecoration(T_communication, Guna.UI2.AnimatorNS.DecorationType.None)
        T_communication.ImageIndex = WM_SETREDRAW
        T_communication.Location = New Point(254, 4)
        T_communication.Margin = New Padding(2)
        T_communication.Name = "T_communication"
        T_communication.Padding = New Padding(2)
        T_communication.Size = New Size(1264, 789)
        T_communication.TabIndex = 3
        T_communication.Text = "Communication"
        '
        'Guna2VScrollBar8
        '
        Guna2VScrollBar8.AutoRoundedCorners = True
        Guna2VScrollBar8.BindingContainer = dtgv_comm
        Guna2VScrollBar8.BorderRadius = 9
    End Sub

End Class
