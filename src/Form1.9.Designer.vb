Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Me.Guna2TabControl1.Controls.Add(Me.TabPage7)
        Me.Guna2Transition1.SetDecoration(Me.Guna2TabControl1, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2TabControl1.ItemSize = New System.Drawing.Size(180, 40)
        Me.Guna2TabControl1.Location = New System.Drawing.Point(0, 2)
        Me.Guna2TabControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2TabControl1.Name = "Guna2TabControl1"
        Me.Guna2TabControl1.SelectedIndex = 0
        Me.Guna2TabControl1.Size = New System.Drawing.Size(1213, 787)
        Me.Guna2TabControl1.TabButtonHoverState.BorderColor = System.Drawing.Color.Empty
        Me.Guna2TabControl1.TabButtonHoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.Guna2TabControl1.TabButtonHoverState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.Guna2TabControl1.TabButtonHoverState.ForeColor = System.Drawing.Color.White
        Me.Guna2TabControl1.TabButtonHoverState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.Guna2TabControl1.TabButtonIdleState.BorderColor = System.Drawing.Color.Empty
        Me.Guna2TabControl1.TabButtonIdleState.FillColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Guna2TabControl1.TabButtonIdleState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.Guna2TabControl1.TabButtonIdleState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.Guna2TabControl1.TabButtonIdleState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Guna2TabControl1.TabButtonSelectedState.BorderColor = System.Drawing.Color.Empty
        Me.Guna2TabControl1.TabButtonSelectedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.Guna2TabControl1.TabButtonSelectedState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.Guna2TabControl1.TabButtonSelectedState.ForeColor = System.Drawing.Color.White
        Me.Guna2TabControl1.TabButtonSelectedState.InnerColor = System.Drawing.Color.SteelBlue
        Me.Guna2TabControl1.TabButtonSize = New System.Drawing.Size(180, 40)
        Me.Guna2TabControl1.TabIndex = 0
        Me.Guna2TabControl1.TabMenuBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Guna2TabControl1.TabMenuOrientation = Guna.UI2.WinForms.TabMenuOrientation.HorizontalTop
        'TabPage22
        Me.TabPage22.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage22.Controls.Add(Me.Guna2Panel20)
        Me.TabPage22.Controls.Add(Me.Guna2Panel19)
        Me.TabPage22.Controls.Add(Me.Guna2Panel7)
        Me.Guna2Transition1.SetDecoration(Me.TabPage22, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.TabPage22.Location = New System.Drawing.Point(4, 44)
        Me.TabPage22.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage22.Name = "TabPage22"
        Me.TabPage22.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage22.Size = New System.Drawing.Size(1205, 739)
        Me.TabPage22.TabIndex = 0
        Me.TabPage22.Text = "Paiement Frais"
        'Guna2Panel20
        Me.Guna2Panel20.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Panel20.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Panel20.BorderRadius = 12
        Me.Guna2Panel20.Controls.Add(Me.Label188)
        Me.Guna2Panel20.Controls.Add(Me.Report_Recu)
        Me.Guna2Transition1.SetDecoration(Me.Guna2Panel20, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2Panel20.FillColor = System.Drawing.Color.White
        Me.Guna2Panel20.Location = New System.Drawing.Point(9, 117)
        Me.Guna2Panel20.Name = "Guna2Panel20"
        Me.Guna2Panel20.Size = New System.Drawing.Size(643, 607)
        Me.Guna2Panel20.TabIndex = 260
        'Label188
        Me.Label188.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label188.AutoSize = True
        Me.Label188.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label188, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label188.Font = New System.Drawing.Font("Century Gothic", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label188.ForeColor = System.Drawing.Color.Black
        Me.Label188.Location = New System.Drawing.Point(248, 8)
        Me.Label188.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(131, 37)
        Me.Label188.TabIndex = 257
        Me.Label188.Text = "APERCU"
        'Report_Recu
        Me.Report_Recu.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Report_Recu.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Guna2Transition1.SetDecoration(Me.Report_Recu, Guna.UI2.AnimatorNS.DecorationType.None)
        ReportDataSource1.Name = "DataSet1"
        ReportDataSource1.Value = Nothing
        Me.Report_Recu.LocalReport.DataSources.Add(ReportDataSource1)
        Me.Report_Recu.LocalReport.ReportEmbeddedResource = "G_Stock.ReportSortie.rdlc"
        Me.Report_Recu.Location = New System.Drawing.Point(0, 64)
        Me.Report_Recu.Margin = New System.Windows.Forms.Padding(2)
        Me.Report_Recu.Name = "Report_Recu"
        Me.Report_Recu.Size = New System.Drawing.Size(641, 526)
        Me.Report_Recu.TabIndex = 69
        'Guna2Panel19
        Me.Guna2Panel19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Panel19.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Panel19.BorderRadius = 12
        Me.Guna2Panel19.Controls.Add(Me.Gb_paiement)
        Me.Guna2Panel19.Controls.Add(Me.Label88)
        Me.Guna2Panel19.Controls.Add(Me.txtSommePayer)
        Me.Guna2Panel19.Controls.Add(Me.CoTypefrais_F)
        Me.Guna2Panel19.Controls.Add(Me.Label87)
        Me.Guna2Panel19.Controls.Add(Me.Label74)
        Me.Guna2Panel19.Controls.Add(Me.Label83)
        Me.Guna2Panel19.Controls.Add(Me.Label84)
        Me.Guna2Panel19.Controls.Add(Me.Label85)
        Me.Guna2Panel19.Controls.Add(Me.Label86)
        Me.Guna2Panel19.Controls.Add(Me.txtPromotionE_F)
        Me.Guna2Panel19.Controls.Add(Me.txtprenomE_F)
        Me.Guna2Panel19.Controls.Add(Me.txtpostnomE_F)
        Me.Guna2Panel19.Controls.Add(Me.txtnomE_F)
        Me.Guna2Panel19.Controls.Add(Me.txtIdE_F)
        Me.Guna2Transition1.SetDecoration(Me.Guna2Panel19, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2Panel19.FillColor = System.Drawing.Color.White
        Me.Guna2Panel19.Location = New System.Drawing.Point(681, 117)
        Me.Guna2Panel19.Name = "Guna2Panel19"
        Me.Guna2Panel19.Size = New System.Drawing.Size(510, 613)
        Me.Guna2Panel19.TabIndex = 259
        'Gb_paiement
        Me.Gb_paiement.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Gb_paiement.BorderColor = System.Drawing.Color.SteelBlue
        Me.Gb_paiement.BorderRadius = 12
        Me.Gb_paiement.Controls.Add(Me.Label90)
        Me.Gb_paiement.Controls.Add(Me.Label89)
        Me.Gb_paiement.Controls.Add(Me.txtMontantPaye_F)
        Me.Gb_paiement.Controls.Add(Me.Label73)
        Me.Gb_paiement.Controls.Add(Me.cotranche_F)
        Me.Gb_paiement.Controls.Add(Me.Guna2GradientButton17)
        Me.Gb_paiement.Controls.Add(Me.Guna2GradientButton20)
        Me.Gb_paiement.Controls.Add(Me.Guna2ImageButton14)
        Me.Gb_paiement.Controls.Add(Me.txtdevise_F)
        Me.Gb_paiement.Controls.Add(Me.txtReste_A_Payer_F)
        Me.Gb_paiement.Controls.Add(Me.Label91)
        Me.Gb_paiement.Controls.Add(Me.txtTotal_A_Payer_F)
        Me.Gb_paiement.Controls.Add(Me.Label79)
        Me.Gb_paiement.Controls.Add(Me.txtIdPaiement_F)
        Me.Gb_paiement.Controls.Add(Me.BtnValider_Paiement)
        Me.Gb_paiement.Controls.Add(Me.Label78)
        Me.Gb_paiement.Controls.Add(Me.Label80)
        Me.Gb_paiement.CustomBorderColor = System.Drawing.Color.SteelBlue
        Me.Gb_paiement.CustomBorderThickness = New System.Windows.Forms.Padding(0)
        Me.Guna2Transition1.SetDecoration(Me.Gb_paiement, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Gb_paiement.FillColor = System.Drawing.Color.Transparent
        Me.Gb_paiement.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Gb_paiement.ForeColor = System.Drawing.Color.Black
        Me.Gb_paiement.Location = New System.Drawing.Point(19, 300)
        Me.Gb_paiement.Margin = New System.Windows.Forms.Padding(2)
        Me.Gb_paiement.Name = "Gb_paiement"
        Me.Gb_paiement.Size = New System.Drawing.Size(479, 304)
        Me.Gb_paiement.TabIndex = 253
        Me.Gb_paiement.TextOffset = New System.Drawing.Point(0, -7)
        'Label90
        Me.Label90.AutoSize = True
        Me.Label90.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label90, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label90.Font = New System.Drawing.Font("Century Gothic", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.ForeColor = System.Drawing.Color.Black
        Me.Label90.Location = New System.Drawing.Point(182, 0)
        Me.Label90.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(86, 19)
        Me.Label90.TabIndex = 258
        Me.Label90.Text = "Paiement"
        'Label89
        Me.Label89.AutoSize = True
        Me.Label89.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label89, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label89.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.Black
        Me.Label89.Location = New System.Drawing.Point(16, 29)
        Me.Label89.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(67, 20)
        Me.Label89.TabIndex = 258
        Me.Label89.Text = "Tranche"
        'txtMontantPaye_F
        Me.txtMontantPaye_F.AcceptsTab = True
        Me.txtMontantPaye_F.BorderColor = System.Drawing.Color.SlateGray
        Me.txtMontantPaye_F.BorderRadius = 6
        Me.txtMontantPaye_F.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtMontantPaye_F.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtMontantPaye_F, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtMontantPaye_F.DefaultText = ""
        Me.txtMontantPaye_F.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtMontantPaye_F.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtMontantPaye_F.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtMontantPaye_F.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtMontantPaye_F.Enabled = False
        Me.txtMontantPaye_F.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtMontantPaye_F.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtMontantPaye_F.ForeColor = System.Drawing.Color.Black
        Me.txtMontantPaye_F.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtMontantPaye_F.Location = New System.Drawing.Point(16, 200)
        Me.txtMontantPaye_F.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtMontantPaye_F.Name = "txtMontantPaye_F"
        Me.txtMontantPaye_F.PlaceholderText = ""
        Me.txtMontantPaye_F.SelectedText = ""
        Me.txtMontantPaye_F.Size = New System.Drawing.Size(299, 39)
        Me.txtMontantPaye_F.TabIndex = 12
        'Label73
        Me.Label73.AutoSize = True
        Me.Label73.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label73, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label73.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.Black
        Me.Label73.Location = New System.Drawing.Point(16, 172)
        Me.Label73.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(109, 20)
        Me.Label73.TabIndex = 257
        Me.Label73.Text = "Monant payé"
        'cotranche_F
        Me.cotranche_F.BackColor = System.Drawing.Color.Transparent
        Me.cotranche_F.BorderColor = System.Drawing.Color.DarkGray
        Me.cotranche_F.BorderRadius = 8
        Me.Guna2Transition1.SetDecoration(Me.cotranche_F, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.cotranche_F.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cotranche_F.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cotranche_F.Enabled = False
        Me.cotranche_F.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cotranche_F.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cotranche_F.FocusedState.FillColor = System.Drawing.Color.Transparent
        Me.cotranche_F.FocusedState.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cotranche_F.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cotranche_F.ForeColor = System.Drawing.Color.Chocolate
        Me.cotranche_F.ItemHeight = 30
        Me.cotranche_F.Items.AddRange(New Object() {"1ère Tranche", "2è Tranche", "3è Tranche", "4è Tranche", "5è Tranche", "6è Tranche", "Solde", "Accompte", "Autres"})
        Me.cotranche_F.ItemsAppearance.BackColor = System.Drawing.Color.White
        Me.cotranche_F.ItemsAppearance.ForeColor = System.Drawing.Color.Black
        Me.cotranche_F.Location = New System.Drawing.Point(16, 52)
        Me.cotranche_F.Margin = New System.Windows.Forms.Padding(2)
        Me.cotranche_F.Name = "cotranche_F"
        Me.cotranche_F.Size = New System.Drawing.Size(433, 36)
        Me.cotranche_F.TabIndex = 9
        'Guna2GradientButton17
        Me.Guna2GradientButton17.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Guna2GradientButton17.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton17.BorderRadius = 12
        Me.Guna2GradientButton17.BorderThickness = 2
        Me.Guna2Transition1.SetDecoration(Me.Guna2GradientButton17, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2GradientButton17.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton17.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton17.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton17.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton17.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton17.FillColor = System.Drawing.Color.White
        Me.Guna2GradientButton17.FillColor2 = System.Drawing.Color.White
        Me.Guna2GradientButton17.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton17.ForeColor = System.Drawing.Color.Black
        Me.Guna2GradientButton17.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.Guna2GradientButton17.Location = New System.Drawing.Point(72, 480)
        Me.Guna2GradientButton17.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton17.Name = "Guna2GradientButton17"
        Me.Guna2GradientButton17.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton17.Size = New System.Drawing.Size(328, 46)
        Me.Guna2GradientButton17.TabIndex = 254
        Me.Guna2GradientButton17.Text = "Quitter"
        'Guna2GradientButton20
        Me.Guna2GradientButton20.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton20.BorderColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Guna2GradientButton20.BorderRadius = 12
        Me.Guna2GradientButton20.BorderThickness = 2
        Me.Guna2Transition1.SetDecoration(Me.Guna2GradientButton20, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2GradientButton20.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton20.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton20.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton20.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton20.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton20.FillColor = System.Drawing.Color.White
        Me.Guna2GradientButton20.FillColor2 = System.Drawing.Color.White
        Me.Guna2GradientButton20.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton20.ForeColor = System.Drawing.Color.Black
        Me.Guna2GradientButton20.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.Guna2GradientButton20.Location = New System.Drawing.Point(220, 249)
        Me.Guna2GradientButton20.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton20.Name = "Guna2GradientButton20"
        Me.Guna2GradientButton20.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton20.Size = New System.Drawing.Size(178, 41)
        Me.Guna2GradientButton20.TabIndex = 15
        Me.Guna2GradientButton20.Text = "Annuler"
        'Guna2ImageButton14
        Me.Guna2ImageButton14.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2Transition1.SetDecoration(Me.Guna2ImageButton14, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2ImageButton14.HoverState.ImageSize = New System.Drawing.Size(35, 35)
        Me.Guna2ImageButton14.Image = My.Resources.Resources.add__3_
        Me.Guna2ImageButton14.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton14.ImageRotate = 0!
        Me.Guna2ImageButton14.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton14.Location = New System.Drawing.Point(419, 2)
        Me.Guna2ImageButton14.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ImageButton14.Name = "Guna2ImageButton14"
        Me.Guna2ImageButton14.PressedState.ImageSize = New System.Drawing.Size(35, 35)
        Me.Guna2ImageButton14.Size = New System.Drawing.Size(50, 44)
        Me.Guna2ImageButton14.TabIndex = 8
        'txtdevise_F
        Me.txtdevise_F.AcceptsTab = True
        Me.txtdevise_F.BorderColor = System.Drawing.Color.SlateGray
        Me.txtdevise_F.BorderRadius = 6
        Me.txtdevise_F.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtdevise_F.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtdevise_F, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtdevise_F.DefaultText = ""
        Me.txtdevise_F.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtdevise_F.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtdevise_F.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtdevise_F.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtdevise_F.Enabled = False
        Me.txtdevise_F.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtdevise_F.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtdevise_F.ForeColor = System.Drawing.Color.Black
        Me.txtdevise_F.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtdevise_F.Location = New System.Drawing.Point(335, 199)
        Me.txtdevise_F.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtdevise_F.Name = "txtdevise_F"
        Me.txtdevise_F.PlaceholderText = ""
        Me.txtdevise_F.SelectedText = ""
        Me.txtdevise_F.Size = New System.Drawing.Size(115, 39)
        Me.txtdevise_F.TabIndex = 13
        'txtReste_A_Payer_F
        Me.txtReste_A_Payer_F.AcceptsTab = True
        Me.txtReste_A_Payer_F.BorderColor = System.Drawing.Color.SlateGray
        Me.txtReste_A_Payer_F.BorderRadius = 6
        Me.txtReste_A_Payer_F.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtReste_A_Payer_F.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtReste_A_Payer_F, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtReste_A_Payer_F.DefaultText = ""
        Me.txtReste_A_Payer_F.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtReste_A_Payer_F.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtReste_A_Payer_F.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtReste_A_Payer_F.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtReste_A_Payer_F.Enabled = False
        Me.txtReste_A_Payer_F.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtReste_A_Payer_F.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtReste_A_Payer_F.ForeColor = System.Drawing.Color.Black
        Me.txtReste_A_Payer_F.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtReste_A_Payer_F.Location = New System.Drawing.Point(246, 128)
        Me.txtReste_A_Payer_F.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtReste_A_Payer_F.Name = "txtReste_A_Payer_F"
        Me.txtReste_A_Payer_F.PlaceholderText = ""
        Me.txtReste_A_Payer_F.SelectedText = ""
        Me.txtReste_A_Payer_F.Size = New System.Drawing.Size(204, 39)
        Me.txtReste_A_Payer_F.TabIndex = 11
        'Label91
        Me.Label91.AutoSize = True
        Me.Label91.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label91, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label91.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.ForeColor = System.Drawing.Color.Black
        Me.Label91.Location = New System.Drawing.Point(335, 172)
        Me.Label91.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(59, 20)
        Me.Label91.TabIndex = 129
        Me.Label91.Text = "Devise"
        'txtTotal_A_Payer_F
        Me.txtTotal_A_Payer_F.AcceptsTab = True
        Me.txtTotal_A_Payer_F.BorderColor = System.Drawing.Color.SlateGray
        Me.txtTotal_A_Payer_F.BorderRadius = 6
        Me.txtTotal_A_Payer_F.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtTotal_A_Payer_F.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtTotal_A_Payer_F, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtTotal_A_Payer_F.DefaultText = ""
        Me.txtTotal_A_Payer_F.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtTotal_A_Payer_F.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtTotal_A_Payer_F.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtTotal_A_Payer_F.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtTotal_A_Payer_F.Enabled = False
        Me.txtTotal_A_Payer_F.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtTotal_A_Payer_F.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtTotal_A_Payer_F.ForeColor = System.Drawing.Color.Black
        Me.txtTotal_A_Payer_F.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtTotal_A_Payer_F.Location = New System.Drawing.Point(16, 128)
        Me.txtTotal_A_Payer_F.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtTotal_A_Payer_F.Name = "txtTotal_A_Payer_F"
        Me.txtTotal_A_Payer_F.PlaceholderText = ""
        Me.txtTotal_A_Payer_F.SelectedText = ""
        Me.txtTotal_A_Payer_F.Size = New System.Drawing.Size(204, 39)
        Me.txtTotal_A_Payer_F.TabIndex = 10
        'Label79
        Me.Label79.AutoSize = True
        Me.Label79.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label79, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label79.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.Black
        Me.Label79.Location = New System.Drawing.Point(246, 101)
        Me.Label79.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(110, 20)
        Me.Label79.TabIndex = 129
        Me.Label79.Text = "Reste à payer"
        'txtIdPaiement_F
        Me.txtIdPaiement_F.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIdPaiement_F.AutoSize = True
        Me.txtIdPaiement_F.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.txtIdPaiement_F, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtIdPaiement_F.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIdPaiement_F.ForeColor = System.Drawing.Color.Black
        Me.txtIdPaiement_F.Location = New System.Drawing.Point(302, 15)
        Me.txtIdPaiement_F.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.txtIdPaiement_F.Name = "txtIdPaiement_F"
        Me.txtIdPaiement_F.Size = New System.Drawing.Size(37, 21)
        Me.txtIdPaiement_F.TabIndex = 119
        Me.txtIdPaiement_F.Text = "Id :"
        Me.txtIdPaiement_F.Visible = False
        'BtnValider_Paiement
        Me.BtnValider_Paiement.BackColor = System.Drawing.Color.Transparent
        Me.BtnValider_Paiement.BorderColor = System.Drawing.Color.DimGray
        Me.BtnValider_Paiement.BorderRadius = 12
        Me.Guna2Transition1.SetDecoration(Me.BtnValider_Paiement, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.BtnValider_Paiement.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnValider_Paiement.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.BtnValider_Paiement.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnValider_Paiement.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnValider_Paiement.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.BtnValider_Paiement.Enabled = False
        Me.BtnValider_Paiement.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.BtnValider_Paiement.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.BtnValider_Paiement.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.BtnValider_Paiement.ForeColor = System.Drawing.Color.White
        Me.BtnValider_Paiement.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.BtnValider_Paiement.Location = New System.Drawing.Point(16, 249)
        Me.BtnValider_Paiement.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnValider_Paiement.Name = "BtnValider_Paiement"
        Me.BtnValider_Paiement.PressedColor = System.Drawing.Color.Peru
        Me.BtnValider_Paiement.Size = New System.Drawing.Size(178, 41)
        Me.BtnValider_Paiement.TabIndex = 14
        Me.BtnValider_Paiement.Text = "Valider"
        'Label78
        Me.Label78.AutoSize = True
        Me.Label78.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label78, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label78.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.Black
        Me.Label78.Location = New System.Drawing.Point(16, 102)
        Me.Label78.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(103, 20)
        Me.Label78.TabIndex = 129
        Me.Label78.Text = "Total à payer"
        'Label80
        Me.Label80.AutoSize = True
        Me.Label80.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label80, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label80.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.Red
        Me.Label80.Location = New System.Drawing.Point(304, 179)
        Me.Label80.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(0, 20)
        Me.Label80.TabIndex = 130
        'Label88
        Me.Label88.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label88.AutoSize = True
        Me.Label88.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label88, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label88.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.Black
        Me.Label88.Location = New System.Drawing.Point(263, 219)
        Me.Label88.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(182, 21)
        Me.Label88.TabIndex = 139
        Me.Label88.Text = "Somme déjà payée :"
        'txtSommePayer
        Me.txtSommePayer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSommePayer.BackColor = System.Drawing.Color.Transparent
        Me.txtSommePayer.BorderColor = System.Drawing.Color.Silver
        Me.txtSommePayer.BorderRadius = 8
        Me.txtSommePayer.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSommePayer.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtSommePayer, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtSommePayer.DefaultText = ""
        Me.txtSommePayer.DisabledState.BorderColor = System.Drawing.Color.Silver
        Me.txtSommePayer.DisabledState.FillColor = System.Drawing.Color.WhiteSmoke
        Me.txtSommePayer.DisabledState.ForeColor = System.Drawing.Color.Black
        Me.txtSommePayer.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtSommePayer.Enabled = False
        Me.txtSommePayer.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSommePayer.FocusedState.ForeColor = System.Drawing.Color.Chocolate
        Me.txtSommePayer.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtSommePayer.ForeColor = System.Drawing.Color.Chocolate
        Me.txtSommePayer.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSommePayer.Location = New System.Drawing.Point(269, 243)
        Me.txtSommePayer.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        Me.txtSommePayer.Name = "txtSommePayer"
        Me.txtSommePayer.PlaceholderForeColor = System.Drawing.Color.DarkGray
        Me.txtSommePayer.PlaceholderText = ""
        Me.txtSommePayer.SelectedText = ""
        Me.txtSommePayer.Size = New System.Drawing.Size(229, 41)
        Me.txtSommePayer.TabIndex = 7
        'CoTypefrais_F
        Me.CoTypefrais_F.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CoTypefrais_F.BackColor = System.Drawing.Color.Transparent
        Me.CoTypefrais_F.BorderColor = System.Drawing.Color.DarkGray
        Me.CoTypefrais_F.BorderRadius = 8
        Me.Guna2Transition1.SetDecoration(Me.CoTypefrais_F, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.CoTypefrais_F.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CoTypefrais_F.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CoTypefrais_F.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CoTypefrais_F.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CoTypefrais_F.FocusedState.FillColor = System.Drawing.Color.Transparent
        Me.CoTypefrais_F.FocusedState.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoTypefrais_F.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.CoTypefrais_F.ForeColor = System.Drawing.Color.Chocolate
        Me.CoTypefrais_F.ItemHeight = 30
        Me.CoTypefrais_F.ItemsAppearance.BackColor = System.Drawing.Color.White
        Me.CoTypefrais_F.ItemsAppearance.ForeColor = System.Drawing.Color.Black
        Me.CoTypefrais_F.Location = New System.Drawing.Point(19, 243)
        Me.CoTypefrais_F.Margin = New System.Windows.Forms.Padding(2)
        Me.CoTypefrais_F.Name = "CoTypefrais_F"
        Me.CoTypefrais_F.Size = New System.Drawing.Size(219, 36)
        Me.CoTypefrais_F.TabIndex = 6
        'Label87
        Me.Label87.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label87.AutoSize = True
        Me.Label87.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label87, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label87.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.ForeColor = System.Drawing.Color.Black
        Me.Label87.Location = New System.Drawing.Point(19, 214)
        Me.Label87.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(101, 20)
        Me.Label87.TabIndex = 136
        Me.Label87.Text = "Type de Frais"
        'Label74
        Me.Label74.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label74.AutoSize = True
        Me.Label74.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label74, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label74.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.Black
        Me.Label74.Location = New System.Drawing.Point(263, 146)
        Me.Label74.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(74, 21)
        Me.Label74.TabIndex = 122
        Me.Label74.Text = "Classe :"
        'Label83
        Me.Label83.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label83.AutoSize = True
        Me.Label83.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label83, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label83.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.Black
        Me.Label83.Location = New System.Drawing.Point(17, 146)
        Me.Label83.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(82, 21)
        Me.Label83.TabIndex = 122
        Me.Label83.Text = "Prénom :"
        'Label84
        Me.Label84.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label84.AutoSize = True
        Me.Label84.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label84, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label84.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.Black
        Me.Label84.Location = New System.Drawing.Point(263, 76)
        Me.Label84.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(97, 21)
        Me.Label84.TabIndex = 121
        Me.Label84.Text = "Post-nom :"
        'Label85
        Me.Label85.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label85.AutoSize = True
        Me.Label85.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label85, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label85.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.Black
        Me.Label85.Location = New System.Drawing.Point(17, 76)
        Me.Label85.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(59, 21)
        Me.Label85.TabIndex = 120
        Me.Label85.Text = "Nom :"
        'Label86
        Me.Label86.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label86.AutoSize = True
        Me.Label86.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label86, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label86.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.Black
        Me.Label86.Location = New System.Drawing.Point(17, 8)
        Me.Label86.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(37, 21)
        Me.Label86.TabIndex = 119
        Me.Label86.Text = "Id :"
        'txtPromotionE_F
        Me.txtPromotionE_F.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPromotionE_F.BackColor = System.Drawing.Color.Transparent
        Me.txtPromotionE_F.BorderColor = System.Drawing.Color.Silver
        Me.txtPromotionE_F.BorderRadius = 8
        Me.txtPromotionE_F.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtPromotionE_F, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtPromotionE_F.DefaultText = ""
        Me.txtPromotionE_F.DisabledState.BorderColor = System.Drawing.Color.Silver
        Me.txtPromotionE_F.DisabledState.FillColor = System.Drawing.Color.WhiteSmoke
        Me.txtPromotionE_F.DisabledState.ForeColor = System.Drawing.Color.Black
        Me.txtPromotionE_F.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtPromotionE_F.Enabled = False
        Me.txtPromotionE_F.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPromotionE_F.FocusedState.ForeColor = System.Drawing.Color.Chocolate
        Me.txtPromotionE_F.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtPromotionE_F.ForeColor = System.Drawing.Color.Chocolate
        Me.txtPromotionE_F.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPromotionE_F.Location = New System.Drawing.Point(269, 170)
        Me.txtPromotionE_F.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        Me.txtPromotionE_F.Name = "txtPromotionE_F"
        Me.txtPromotionE_F.PlaceholderForeColor = System.Drawing.Color.DarkGray
        Me.txtPromotionE_F.PlaceholderText = ""
        Me.txtPromotionE_F.SelectedText = ""
        Me.txtPromotionE_F.Size = New System.Drawing.Size(229, 41)
        Me.txtPromotionE_F.TabIndex = 5
        'txtprenomE_F
        Me.txtprenomE_F.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtprenomE_F.BackColor = System.Drawing.Color.Transparent
        Me.txtprenomE_F.BorderColor = System.Drawing.Color.Silver
        Me.txtprenomE_F.BorderRadius = 8
        Me.txtprenomE_F.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtprenomE_F.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtprenomE_F, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtprenomE_F.DefaultText = ""
        Me.txtprenomE_F.DisabledState.BorderColor = System.Drawing.Color.Silver
        Me.txtprenomE_F.DisabledState.FillColor = System.Drawing.Color.WhiteSmoke
        Me.txtprenomE_F.DisabledState.ForeColor = System.Drawing.Color.Black
        Me.txtprenomE_F.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtprenomE_F.Enabled = False
        Me.txtprenomE_F.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtprenomE_F.FocusedState.ForeColor = System.Drawing.Color.Chocolate
        Me.txtprenomE_F.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtprenomE_F.ForeColor = System.Drawing.Color.Chocolate
        Me.txtprenomE_F.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtprenomE_F.Location = New System.Drawing.Point(19, 170)
        Me.txtprenomE_F.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        Me.txtprenomE_F.Name = "txtprenomE_F"
        Me.txtprenomE_F.PlaceholderForeColor = System.Drawing.Color.DarkGray
        Me.txtprenomE_F.PlaceholderText = ""
        Me.txtprenomE_F.SelectedText = ""
        Me.txtprenomE_F.Size = New System.Drawing.Size(220, 41)
        Me.txtprenomE_F.TabIndex = 4
        'txtpostnomE_F
        Me.txtpostnomE_F.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtpostnomE_F.BackColor = System.Drawing.Color.Transparent
        Me.txtpostnomE_F.BorderColor = System.Drawing.Color.Silver
        Me.txtpostnomE_F.BorderRadius = 8
        Me.txtpostnomE_F.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtpostnomE_F.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtpostnomE_F, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtpostnomE_F.DefaultText = ""
        Me.txtpostnomE_F.DisabledState.BorderColor = System.Drawing.Color.Silver
        Me.txtpostnomE_F.DisabledState.FillColor = System.Drawing.Color.WhiteSmoke
        Me.txtpostnomE_F.DisabledState.ForeColor = System.Drawing.Color.Black
        Me.txtpostnomE_F.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtpostnomE_F.Enabled = False
        Me.txtpostnomE_F.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtpostnomE_F.FocusedState.ForeColor = System.Drawing.Color.Chocolate
        Me.txtpostnomE_F.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtpostnomE_F.ForeColor = System.Drawing.Color.Chocolate
        Me.txtpostnomE_F.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtpostnomE_F.Location = New System.Drawing.Point(269, 102)
        Me.txtpostnomE_F.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        Me.txtpostnomE_F.Name = "txtpostnomE_F"
        Me.txtpostnomE_F.PlaceholderForeColor = System.Drawing.Color.DarkGray
        Me.txtpostnomE_F.PlaceholderText = ""
        Me.txtpostnomE_F.SelectedText = ""
        Me.txtpostnomE_F.Size = New System.Drawing.Size(229, 41)
        Me.txtpostnomE_F.TabIndex = 3
        'txtnomE_F
        Me.txtnomE_F.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtnomE_F.BackColor = System.Drawing.Color.Transparent
        Me.txtnomE_F.BorderColor = System.Drawing.Color.Silver
        Me.txtnomE_F.BorderRadius = 8
        Me.txtnomE_F.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnomE_F.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtnomE_F, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtnomE_F.DefaultText = ""
        Me.txtnomE_F.DisabledState.BorderColor = System.Drawing.Color.Silver
        Me.txtnomE_F.DisabledState.FillColor = System.Drawing.Color.WhiteSmoke
        Me.txtnomE_F.DisabledState.ForeColor = System.Drawing.Color.Black
        Me.txtnomE_F.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtnomE_F.Enabled = False
        Me.txtnomE_F.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtnomE_F.FocusedState.ForeColor = System.Drawing.Color.Chocolate
        Me.txtnomE_F.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtnomE_F.ForeColor = System.Drawing.Color.Chocolate
        Me.txtnomE_F.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtnomE_F.Location = New System.Drawing.Point(19, 102)
        Me.txtnomE_F.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        Me.txtnomE_F.Name = "txtnomE_F"
        Me.txtnomE_F.PlaceholderForeColor = System.Drawing.Color.DarkGray
        Me.txtnomE_F.PlaceholderText = ""
        Me.txtnomE_F.SelectedText = ""
        Me.txtnomE_F.Size = New System.Drawing.Size(220, 41)
        Me.txtnomE_F.TabIndex = 2
        'txtIdE_F
        Me.txtIdE_F.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIdE_F.BackColor = System.Drawing.Color.Transparent
        Me.txtIdE_F.BorderColor = System.Drawing.Color.Silver
        Me.txtIdE_F.BorderRadius = 8
        Me.txtIdE_F.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIdE_F.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtIdE_F, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtIdE_F.DefaultText = ""
        Me.txtIdE_F.DisabledState.BorderColor = System.Drawing.Color.Silver
        Me.txtIdE_F.DisabledState.FillColor = System.Drawing.Color.WhiteSmoke
        Me.txtIdE_F.DisabledState.ForeColor = System.Drawing.Color.Black
        Me.txtIdE_F.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtIdE_F.Enabled = False
        Me.txtIdE_F.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtIdE_F.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtIdE_F.ForeColor = System.Drawing.Color.Black
        Me.txtIdE_F.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtIdE_F.Location = New System.Drawing.Point(19, 32)
        Me.txtIdE_F.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        Me.txtIdE_F.Name = "txtIdE_F"
        Me.txtIdE_F.PlaceholderForeColor = System.Drawing.Color.DarkGray
        Me.txtIdE_F.PlaceholderText = ""
        Me.txtIdE_F.SelectedText = ""
        Me.txtIdE_F.Size = New System.Drawing.Size(479, 41)
        Me.txtIdE_F.TabIndex = 1
    End Sub
End Class
