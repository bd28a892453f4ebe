Partial Class Form1
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Forms
    'Elle peut être modifiée à l'aide du Concepteur Windows Forms.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart22()
        Dim ReportDataSource8 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim DataGridViewCellStyle23 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Guna2Transition1.SetDecoration(Guna2GradientButton30, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2GradientButton30.DisabledState.BorderColor = Color.DarkGray
        Guna2GradientButton30.DisabledState.CustomBorderColor = Color.DarkGray
        Guna2GradientButton30.DisabledState.FillColor = Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Guna2GradientButton30.DisabledState.FillColor2 = Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Guna2GradientButton30.DisabledState.ForeColor = Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Guna2GradientButton30.FillColor = Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Guna2GradientButton30.FillColor2 = Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Guna2GradientButton30.Font = New Font("Century Gothic", 9.0!)
        Guna2GradientButton30.ForeColor = Color.White
        Guna2GradientButton30.GradientMode = Drawing2D.LinearGradientMode.Vertical
        Guna2GradientButton30.ImageAlign = HorizontalAlignment.Left
        Guna2GradientButton30.ImageOffset = New Point(10, 0)
        Guna2GradientButton30.Location = New Point(449, 54)
        Guna2GradientButton30.Margin = New Padding(2)
        Guna2GradientButton30.Name = "Guna2GradientButton30"
        Guna2GradientButton30.PressedColor = Color.Peru
        Guna2GradientButton30.Size = New Size(162, 41)
        Guna2GradientButton30.TabIndex = 59
        Guna2GradientButton30.Text = "Actualiser"
        Guna2GradientButton30.TextAlign = HorizontalAlignment.Left
        Guna2GradientButton30.TextOffset = New Point(10, 0)
        ' 
        ' BtbRecerch_rapport
        ' 
        BtbRecerch_rapport.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        BtbRecerch_rapport.BackColor = Color.Transparent
        BtbRecerch_rapport.BorderColor = Color.DimGray
        BtbRecerch_rapport.BorderRadius = 12
        Guna2Transition1.SetDecoration(BtbRecerch_rapport, Guna.UI2.AnimatorNS.DecorationType.None)
        BtbRecerch_rapport.DisabledState.BorderColor = Color.DarkGray
        BtbRecerch_rapport.DisabledState.CustomBorderColor = Color.DarkGray
        BtbRecerch_rapport.DisabledState.FillColor = Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        BtbRecerch_rapport.DisabledState.FillColor2 = Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        BtbRecerch_rapport.DisabledState.ForeColor = Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        BtbRecerch_rapport.Enabled = False
        BtbRecerch_rapport.FillColor = Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        BtbRecerch_rapport.FillColor2 = Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        BtbRecerch_rapport.Font = New Font("Century Gothic", 9.0!)
        BtbRecerch_rapport.ForeColor = Color.White
        BtbRecerch_rapport.GradientMode = Drawing2D.LinearGradientMode.Vertical
        BtbRecerch_rapport.ImageAlign = HorizontalAlignment.Left
        BtbRecerch_rapport.ImageOffset = New Point(10, 0)
        BtbRecerch_rapport.Location = New Point(449, 120)
        BtbRecerch_rapport.Margin = New Padding(2)
        BtbRecerch_rapport.Name = "BtbRecerch_rapport"
        BtbRecerch_rapport.PressedColor = Color.Peru
        BtbRecerch_rapport.Size = New Size(162, 41)
        BtbRecerch_rapport.TabIndex = 59
        BtbRecerch_rapport.Text = "Rechercher"
        BtbRecerch_rapport.TextAlign = HorizontalAlignment.Left
        BtbRecerch_rapport.TextOffset = New Point(10, 0)
        ' 
        ' GB_Choix_Caisse
        ' 
        GB_Choix_Caisse.Anchor = AnchorStyles.Top
        GB_Choix_Caisse.BorderColor = Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        GB_Choix_Caisse.BorderRadius = 10
        GB_Choix_Caisse.Controls.Add(Check_Tout)
        GB_Choix_Caisse.Controls.Add(Check_Annuel)
        GB_Choix_Caisse.Controls.Add(Check_Mensuel)
        GB_Choix_Caisse.Controls.Add(Rb_par_classe)
        GB_Choix_Caisse.CustomBorderColor = Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        GB_Choix_Caisse.CustomBorderThickness = New Padding(0, 30, 0, 0)
        Guna2Transition1.SetDecoration(GB_Choix_Caisse, Guna.UI2.AnimatorNS.DecorationType.None)
        GB_Choix_Caisse.Enabled = False
        GB_Choix_Caisse.FillColor = Color.Transparent
        GB_Choix_Caisse.Font = New Font("Segoe UI", 9.0!)
        GB_Choix_Caisse.ForeColor = Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        GB_Choix_Caisse.Location = New Point(252, 21)
        GB_Choix_Caisse.Margin = New Padding(2)
        GB_Choix_Caisse.Name = "GB_Choix_Caisse"
        GB_Choix_Caisse.Size = New Size(245, 200)
        GB_Choix_Caisse.TabIndex = 3
        GB_Choix_Caisse.Text = "Choix du rapport"
        GB_Choix_Caisse.TextOffset = New Point(0, -4)
        ' 
        ' Check_Tout
        ' 
        Check_Tout.AutoSize = True
        Check_Tout.CheckedState.BorderColor = Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Check_Tout.CheckedState.BorderThickness = 0
        Check_Tout.CheckedState.FillColor = Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Check_Tout.CheckedState.InnerColor = Color.White
        Check_Tout.CheckedState.InnerOffset = -4
        Guna2Transition1.SetDecoration(Check_Tout, Guna.UI2.AnimatorNS.DecorationType.None)
        Check_Tout.Font = New Font("Segoe UI", 10.0!)
        Check_Tout.ForeColor = Color.Black
        Check_Tout.Location = New Point(32, 159)
        Check_Tout.Margin = New Padding(2)
        Check_Tout.Name = "Check_Tout"
        Check_Tout.Size = New Size(126, 27)
        Check_Tout.TabIndex = 163
        Check_Tout.Text = "Afficher tout"
        Check_Tout.UncheckedState.BorderColor = Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Check_Tout.UncheckedState.BorderThickness = 2
        Check_Tout.UncheckedState.FillColor = Color.Transparent
        Check_Tout.UncheckedState.InnerColor = Color.Transparent
        ' 
        ' Check_Annuel
        ' 
        Check_Annuel.AutoSize = True
        Check_Annuel.CheckedState.BorderColor = Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Check_Annuel.CheckedState.BorderThickness = 0
        Check_Annuel.CheckedState.FillColor = Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Check_Annuel.CheckedState.InnerColor = Color.White
        Check_Annuel.CheckedState.InnerOffset = -4
        Guna2Transition1.SetDecoration(Check_Annuel, Guna.UI2.AnimatorNS.DecorationType.None)
        Check_Annuel.Font = New Font("Segoe UI", 10.0!)
        Check_Annuel.ForeColor = Color.Black
        Check_Annuel.Location = New Point(32, 114)
        Check_Annuel.Margin = New Padding(2)
        Check_Annuel.Name = "Check_Annuel"
        Check_Annuel.Size = New Size(114, 27)
        Check_Annuel.TabIndex = 163
        Check_Annuel.Text = "Par section"
        Check_Annuel.UncheckedState.BorderColor = Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Check_Annuel.UncheckedState.BorderThickness = 2
        Check_Annuel.UncheckedState.FillColor = Color.Transparent
        Check_Annuel.UncheckedState.InnerColor = Color.Transparent
        ' 
        ' Check_Mensuel
        ' 
        Check_Mensuel.AutoSize = True
        Check_Mensuel.CheckedState.BorderColor = Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Check_Mensuel.CheckedState.BorderThickness = 0
        Check_Mensuel.CheckedState.FillColor = Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Check_Mensuel.CheckedState.InnerColor = Color.White
        Check_Mensuel.CheckedState.InnerOffset = -4
        Guna2Transition1.SetDecoration(Check_Mensuel, Guna.UI2.AnimatorNS.DecorationType.None)
        Check_Mensuel.Font = New Font("Segoe UI", 10.0!)
        Check_Mensuel.ForeColor = Color.Black
        Check_Mensuel.Location = New Point(32, 78)
        Check_Mensuel.Margin = New Padding(2)
        Check_Mensuel.Name = "Check_Mensuel"
        Check_Mensuel.Size = New Size(110, 27)
        Check_Mensuel.TabIndex = 163
        Check_Mensuel.Text = "Par option"
        Check_Mensuel.UncheckedState.BorderColor = Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Check_Mensuel.UncheckedState.BorderThickness = 2
        Check_Mensuel.UncheckedState.FillColor = Color.Transparent
        Check_Mensuel.UncheckedState.InnerColor = Color.Transparent
        ' 
        ' Rb_par_classe
        ' 
        Rb_par_classe.AutoSize = True
        Rb_par_classe.CheckedState.BorderColor = Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Rb_par_classe.CheckedState.BorderThickness = 0
        Rb_par_classe.CheckedState.FillColor = Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Rb_par_classe.CheckedState.InnerColor = Color.White
        Rb_par_classe.CheckedState.InnerOffset = -4
        Guna2Transition1.SetDecoration(Rb_par_classe, Guna.UI2.AnimatorNS.DecorationType.None)
        Rb_par_classe.Font = New Font("Segoe UI", 10.0!)
        Rb_par_classe.ForeColor = Color.Black
        Rb_par_classe.Location = New Point(32, 36)
        Rb_par_classe.Margin = New Padding(2)
        Rb_par_classe.Name = "Rb_par_classe"
        Rb_par_classe.Size = New Size(112, 27)
        Rb_par_classe.TabIndex = 163
        Rb_par_classe.Text = "Par  Classe"
        Rb_par_classe.UncheckedState.BorderColor = Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Rb_par_classe.UncheckedState.BorderThickness = 2
        Rb_par_classe.UncheckedState.FillColor = Color.Transparent
        Rb_par_classe.UncheckedState.InnerColor = Color.Transparent
        ' 
        ' TabPage27
        ' 
        TabPage27.BackColor = Color.White
        TabPage27.Controls.Add(Guna2GroupBox11)
        TabPage27.Controls.Add(Report_caisse_R)
        Guna2Transition1.SetDecoration(TabPage27, Guna.UI2.AnimatorNS.DecorationType.None)
        TabPage27.Location = New Point(4, 44)
        TabPage27.Margin = New Padding(2)
        TabPage27.Name = "TabPage27"
        TabPage27.Padding = New Padding(2)
        TabPage27.Size = New Size(1207, 717)
        TabPage27.TabIndex = 1
        TabPage27.Text = "Rapport de Caisse"
        ' 
        ' Guna2GroupBox11
        ' 
        Guna2GroupBox11.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Guna2GroupBox11.BorderColor = Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Guna2GroupBox11.BorderRadius = 12
        Guna2GroupBox11.Controls.Add(Label82)
        Guna2GroupBox11.Controls.Add(R_Tout_caisse)
        Guna2GroupBox11.Controls.Add(GB_Specifier_Caisse)
        Guna2GroupBox11.Controls.Add(Guna2GroupBox12)
        Guna2GroupBox11.CustomBorderColor = Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Guna2GroupBox11.CustomBorderThickness = New Padding(0)
        Guna2Transition1.SetDecoration(Guna2GroupBox11, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2GroupBox11.FillColor = Color.Transparent
        Guna2GroupBox11.Font = New Font("Segoe UI", 9.0!)
        Guna2GroupBox11.ForeColor = Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Guna2GroupBox11.Location = New Point(5, 14)
        Guna2GroupBox11.Margin = New Padding(2)
        Guna2GroupBox11.Name = "Guna2GroupBox11"
        Guna2GroupBox11.Size = New Size(1198, 221)
        Guna2GroupBox11.TabIndex = 164
        Guna2GroupBox11.Text = "Critères"
        ' 
        ' Label82
        ' 
        Label82.Anchor = AnchorStyles.Top
        Label82.AutoSize = True
        Guna2Transition1.SetDecoration(Label82, Guna.UI2.AnimatorNS.DecorationType.None)
        Label82.Font = New Font("Century Gothic", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label82.ForeColor = Color.Black
        Label82.Location = New Point(51, 108)
        Label82.Margin = New Padding(2, 0, 2, 0)
        Label82.Name = "Label82"
        Label82.Size = New Size(141, 20)
        Label82.TabIndex = 163
        Label82.Text = "Rapport de caisse"
        ' 
        ' R_Tout_caisse
        ' 
        R_Tout_caisse.Anchor = AnchorStyles.Top
        R_Tout_caisse.BackColor = Color.Transparent
        R_Tout_caisse.CheckedState.BorderColor = Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        R_Tout_caisse.CheckedState.BorderThickness = 0
        R_Tout_caisse.CheckedState.FillColor = Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        R_Tout_caisse.CheckedState.InnerColor = Color.White
        Guna2Transition1.SetDecoration(R_Tout_caisse, Guna.UI2.AnimatorNS.DecorationType.None)
        R_Tout_caisse.ForeColor = Color.Black
        R_Tout_caisse.Location = New Point(17, 105)
        R_Tout_caisse.Margin = New Padding(2)
        R_Tout_caisse.Name = "R_Tout_caisse"
        R_Tout_caisse.Size = New Size(32, 24)
        R_Tout_caisse.TabIndex = 162
        R_Tout_caisse.Text = "Rapport de caisse"
        R_Tout_caisse.UncheckedState.BorderColor = Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        R_Tout_caisse.UncheckedState.BorderThickness = 2
        R_Tout_caisse.UncheckedState.FillColor = Color.Transparent
        R_Tout_caisse.UncheckedState.InnerColor = Color.Transparent
        ' 
        ' GB_Specifier_Caisse
        ' 
        GB_Specifier_Caisse.Anchor = AnchorStyles.Top
        GB_Specifier_Caisse.BorderColor = Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        GB_Specifier_Caisse.BorderRadius = 10
        GB_Specifier_Caisse.Controls.Add(Guna2GradientButton31)
        GB_Specifier_Caisse.Controls.Add(BtnRechercher_Rapport_caisse)
        GB_Specifier_Caisse.Controls.Add(date_du)
        GB_Specifier_Caisse.Controls.Add(date_au)
        GB_Specifier_Caisse.Controls.Add(Date_caisse)
        GB_Specifier_Caisse.Controls.Add(Label100)
        GB_Specifier_Caisse.Controls.Add(Label101)
        GB_Specifier_Caisse.Controls.Add(Label102)
        GB_Specifier_Caisse.CustomBorderColor = Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        GB_Specifier_Caisse.CustomBorderThickness = New Padding(0, 30, 0, 0)
        Guna2Transition1.SetDecoration(GB_Specifier_Caisse, Guna.UI2.AnimatorNS.DecorationType.None)
        GB_Specifier_Caisse.Enabled = False
        GB_Specifier_Caisse.FillColor = Color.Transparent
        GB_Specifier_Caisse.Font = New Font("Segoe UI", 9.0!)
        GB_Specifier_Caisse.ForeColor = Color.White
        GB_Specifier_Caisse.Location = New Point(604, 12)
        GB_Specifier_Caisse.Margin = New Padding(2)
        GB_Specifier_Caisse.Name = "GB_Specifier_Caisse"
        GB_Specifier_Caisse.Size = New Size(559, 196)
        GB_Specifier_Caisse.TabIndex = 157
        GB_Specifier_Caisse.Text = " "
        GB_Specifier_Caisse.TextOffset = New Point(0, -4)
        ' 
        ' Guna2GradientButton31
        ' 
        Guna2GradientButton31.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Guna2GradientButton31.BackColor = Color.Transparent
        Guna2GradientButton31.BorderColor = Color.DimGray
        Guna2GradientButton31.BorderRadius = 12
        Guna2Transition1.SetDecoration(Guna2GradientButton31, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2GradientButton31.DisabledState.BorderColor = Color.DarkGray
        Guna2GradientButton31.DisabledState.CustomBorderColor = Color.DarkGray
        Guna2GradientButton31.DisabledState.FillColor = Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Guna2GradientButton31.DisabledState.FillColor2 = Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Guna2GradientButton31.DisabledState.ForeColor = Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Guna2GradientButton31.FillColor = Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Guna2GradientButton31.FillColor2 = Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Guna2GradientButton31.Font = New Font("Century Gothic", 9.0!)
        Guna2GradientButton31.ForeColor = Color.White
        Guna2GradientButton31.GradientMode = Drawing2D.LinearGradientMode.Vertical
        Guna2GradientButton31.ImageAlign = HorizontalAlignment.Left
        Guna2GradientButton31.ImageOffset = New Point(10, 0)
        Guna2GradientButton31.Location = New Point(380, 61)
        Guna2GradientButton31.Margin = New Padding(2)
        Guna2GradientButton31.Name = "Guna2GradientButton31"
        Guna2GradientButton31.PressedColor = Color.Peru
        Guna2GradientButton31.Size = New Size(162, 41)
        Guna2GradientButton31.TabIndex = 59
        Guna2GradientButton31.Text = "Actualiser"
        Guna2GradientButton31.TextAlign = HorizontalAlignment.Left
        Guna2GradientButton31.TextOffset = New Point(10, 0)
        ' 
        ' BtnRechercher_Rapport_caisse
        ' 
        BtnRechercher_Rapport_caisse.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        BtnRechercher_Rapport_caisse.BackColor = Color.Transparent
        BtnRechercher_Rapport_caisse.BorderColor = Color.DimGray
        BtnRechercher_Rapport_caisse.BorderRadius = 12
        Guna2Transition1.SetDecoration(BtnRechercher_Rapport_caisse, Guna.UI2.AnimatorNS.DecorationType.None)
        BtnRechercher_Rapport_caisse.DisabledState.BorderColor = Color.DarkGray
        BtnRechercher_Rapport_caisse.DisabledState.CustomBorderColor = Color.DarkGray
        BtnRechercher_Rapport_caisse.DisabledState.FillColor = Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        BtnRechercher_Rapport_caisse.DisabledState.FillColor2 = Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        BtnRechercher_Rapport_caisse.DisabledState.ForeColor = Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        BtnRechercher_Rapport_caisse.Enabled = False
        BtnRechercher_Rapport_caisse.FillColor = Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        BtnRechercher_Rapport_caisse.FillColor2 = Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        BtnRechercher_Rapport_caisse.Font = New Font("Century Gothic", 9.0!)
        BtnRechercher_Rapport_caisse.ForeColor = Color.White
        BtnRechercher_Rapport_caisse.GradientMode = Drawing2D.LinearGradientMode.Vertical
        BtnRechercher_Rapport_caisse.ImageAlign = HorizontalAlignment.Left
        BtnRechercher_Rapport_caisse.ImageOffset = New Point(10, 0)
        BtnRechercher_Rapport_caisse.Location = New Point(380, 132)
        BtnRechercher_Rapport_caisse.Margin = New Padding(2)
        BtnRechercher_Rapport_caisse.Name = "BtnRechercher_Rapport_caisse"
        BtnRechercher_Rapport_caisse.PressedColor = Color.Peru
        BtnRechercher_Rapport_caisse.Size = New Size(162, 41)
        BtnRechercher_Rapport_caisse.TabIndex = 59
        BtnRechercher_Rapport_caisse.Text = "Rechercher"
        BtnRechercher_Rapport_caisse.TextAlign = HorizontalAlignment.Left
        BtnRechercher_Rapport_caisse.TextOffset = New Point(10, 0)
        ' 
        ' date_du
        ' 
        date_du.BorderRadius = 7
        date_du.Checked = True
        Guna2Transition1.SetDecoration(date_du, Guna.UI2.AnimatorNS.DecorationType.None)
        date_du.FillColor = Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(223, Byte), Integer))
        date_du.Font = New Font("Segoe UI", 9.0!)
        date_du.ForeColor = Color.Black
        date_du.Format = DateTimePickerFormat.[Short]
        date_du.Location = New Point(21, 138)
        date_du.Margin = New Padding(2)
        date_du.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        date_du.MinDate = New Date(1753, 1, 1, 0, 0, 0, 0)
        date_du.Name = "date_du"
        date_du.Size = New Size(160, 36)
        date_du.TabIndex = 156
        date_du.Value = New Date(2025, 7, 2, 14, 52, 48, 0)
        ' 
        ' date_au
        ' 
        date_au.BorderRadius = 7
        date_au.Checked = True
        Guna2Transition1.SetDecoration(date_au, Guna.UI2.AnimatorNS.DecorationType.None)
        date_au.FillColor = Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(223, Byte), Integer))
        date_au.Font = New Font("Segoe UI", 9.0!)
        date_au.ForeColor = Color.Black
        date_au.Format = DateTimePickerFormat.[Short]
        date_au.Location = New Point(198, 138)
        date_au.Margin = New Padding(2)
        date_au.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        date_au.MinDate = New Date(1753, 1, 1, 0, 0, 0, 0)
        date_au.Name = "date_au"
        date_au.Size = New Size(150, 36)
        date_au.TabIndex = 156
        date_au.Value = New Date(2025, 7, 2, 14, 52, 48, 0)
        ' 
        ' Date_caisse
        ' 
        Date_caisse.BorderRadius = 7
        Date_caisse.Checked = True
        Guna2Transition1.SetDecoration(Date_caisse, Guna.UI2.AnimatorNS.DecorationType.None)
        Date_caisse.FillColor = Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(223, Byte), Integer))
        Date_caisse.Font = New Font("Segoe UI", 9.0!)
        Date_caisse.ForeColor = Color.Black
        Date_caisse.Format = DateTimePickerFormat.[Short]
        Date_caisse.Location = New Point(21, 66)
        Date_caisse.Margin = New Padding(2)
        Date_caisse.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Date_caisse.MinDate = New Date(1753, 1, 1, 0, 0, 0, 0)
        Date_caisse.Name = "Date_caisse"
        Date_caisse.Size = New Size(160, 36)
        Date_caisse.TabIndex = 156
        Date_caisse.Value = New Date(2025, 7, 2, 14, 52, 48, 0)
        ' 
        ' Label100
        ' 
        Label100.AutoSize = True
        Guna2Transition1.SetDecoration(Label100, Guna.UI2.AnimatorNS.DecorationType.None)
        Label100.Font = New Font("Century Gothic", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label100.ForeColor = Color.Black
        Label100.Location = New Point(20, 42)
        Label100.Margin = New Padding(2, 0, 2, 0)
        Label100.Name = "Label100"
        Label100.Size = New Size(45, 20)
        Label100.TabIndex = 154
        Label100.Text = "Date"
        ' 
        ' Label101
        ' 
        Label101.AutoSize = True
        Guna2Transition1.SetDecoration(Label101, Guna.UI2.AnimatorNS.DecorationType.None)
        Label101.Font = New Font("Century Gothic", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label101.ForeColor = Color.Black
        Label101.Location = New Point(192, 112)
        Label101.Margin = New Padding(2, 0, 2, 0)
        Label101.Name = "Label101"
        Label101.Size = New Size(29, 20)
        Label101.TabIndex = 154
        Label101.Text = "Au"
        ' 
        ' Label102
        ' 
        Label102.AutoSize = True
        Guna2Transition1.SetDecoration(Label102, Guna.UI2.AnimatorNS.DecorationType.None)
        Label102.Font = New Font("Century Gothic", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label102.ForeColor = Color.Black
        Label102.Location = New Point(20, 114)
        Label102.Margin = New Padding(2, 0, 2, 0)
        Label102.Name = "Label102"
        Label102.Size = New Size(29, 20)
        Label102.TabIndex = 154
        Label102.Text = "Du"
        ' 
        ' Guna2GroupBox12
        ' 
        Guna2GroupBox12.Anchor = AnchorStyles.Top
        Guna2GroupBox12.BorderColor = Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Guna2GroupBox12.BorderRadius = 10
        Guna2GroupBox12.Controls.Add(Check_Tout_R)
        Guna2GroupBox12.Controls.Add(Check_periodique)
        Guna2GroupBox12.Controls.Add(Check_mensuel_R)
        Guna2GroupBox12.Controls.Add(Check_journalier)
        Guna2GroupBox12.CustomBorderColor = Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Guna2GroupBox12.CustomBorderThickness = New Padding(0, 30, 0, 0)
        Guna2Transition1.SetDecoration(Guna2GroupBox12, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2GroupBox12.Enabled = False
        Guna2GroupBox12.FillColor = Color.Transparent
        Guna2GroupBox12.Font = New Font("Segoe UI", 9.0!)
        Guna2GroupBox12.ForeColor = Color.White
        Guna2GroupBox12.Location = New Point(224, 12)
        Guna2GroupBox12.Margin = New Padding(2)
        Guna2GroupBox12.Name = "Guna2GroupBox12"
        Guna2GroupBox12.Size = New Size(331, 196)
        Guna2GroupBox12.TabIndex = 3
        Guna2GroupBox12.Text = "Choix du rapport"
        Guna2GroupBox12.TextOffset = New Point(0, -4)
        ' 
        ' Check_Tout_R
        ' 
        Check_Tout_R.AutoSize = True
        Check_Tout_R.CheckedState.BorderColor = Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Check_Tout_R.CheckedState.BorderThickness = 0
        Check_Tout_R.CheckedState.FillColor = Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Check_Tout_R.CheckedState.InnerColor = Color.White
        Check_Tout_R.CheckedState.InnerOffset = -4
        Guna2Transition1.SetDecoration(Check_Tout_R, Guna.UI2.AnimatorNS.DecorationType.None)
        Check_Tout_R.Font = New Font("Segoe UI", 10.0!)
        Check_Tout_R.ForeColor = Color.Black
        Check_Tout_R.Location = New Point(32, 159)
        Check_Tout_R.Margin = New Padding(2)
        Check_Tout_R.Name = "Check_Tout_R"
        Check_Tout_R.Size = New Size(126, 27)
        Check_Tout_R.TabIndex = 163
        Check_Tout_R.Text = "Afficher tout"
        Check_Tout_R.UncheckedState.BorderColor = Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Check_Tout_R.UncheckedState.BorderThickness = 2
        Check_Tout_R.UncheckedState.FillColor = Color.Transparent
        Check_Tout_R.UncheckedState.InnerColor = Color.Transparent
        ' 
        ' Check_periodique
        ' 
        Check_periodique.AutoSize = True
        Check_periodique.CheckedState.BorderColor = Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Check_periodique.CheckedState.BorderThickness = 0
        Check_periodique.CheckedState.FillColor = Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Check_periodique.CheckedState.InnerColor = Color.White
        Check_periodique.CheckedState.InnerOffset = -4
        Guna2Transition1.SetDecoration(Check_periodique, Guna.UI2.AnimatorNS.DecorationType.None)
        Check_periodique.Font = New Font("Segoe UI", 10.0!)
        Check_periodique.ForeColor = Color.Black
        Check_periodique.Location = New Point(32, 76)
        Check_periodique.Margin = New Padding(2)
        Check_periodique.Name = "Check_periodique"
        Check_periodique.Size = New Size(112, 27)
        Check_periodique.TabIndex = 163
        Check_periodique.Text = "Périodique"
        Check_periodique.UncheckedState.BorderColor = Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Check_periodique.UncheckedState.BorderThickness = 2
        Check_periodique.UncheckedState.FillColor = Color.Transparent
        Check_periodique.UncheckedState.InnerColor = Color.Transparent
        ' 
        ' Check_mensuel_R
        ' 
        Check_mensuel_R.AutoSize = True
        Check_mensuel_R.CheckedState.BorderColor = Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Check_mensuel_R.CheckedState.BorderThickness = 0
        Check_mensuel_R.CheckedState.FillColor = Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Check_mensuel_R.CheckedState.InnerColor = Color.White
        Check_mensuel_R.CheckedState.InnerOffset = -4
        Guna2Transition1.SetDecoration(Check_mensuel_R, Guna.UI2.AnimatorNS.DecorationType.None)
        Check_mensuel_R.Font = New Font("Segoe UI", 10.0!)
        Check_mensuel_R.ForeColor = Color.Black
        Check_mensuel_R.Location = New Point(32, 116)
        Check_mensuel_R.Margin = New Padding(2)
        Check_mensuel_R.Name = "Check_mensuel_R"
        Check_mensuel_R.Size = New Size(95, 27)
        Check_mensuel_R.TabIndex = 163
        Check_mensuel_R.Text = "Mensuel"
        Check_mensuel_R.UncheckedState.BorderColor = Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Check_mensuel_R.UncheckedState.BorderThickness = 2
        Check_mensuel_R.UncheckedState.FillColor = Color.Transparent
        Check_mensuel_R.UncheckedState.InnerColor = Color.Transparent
        ' 
        ' Check_journalier
        ' 
        Check_journalier.AutoSize = True
        Check_journalier.CheckedState.BorderColor = Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Check_journalier.CheckedState.BorderThickness = 0
        Check_journalier.CheckedState.FillColor = Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Check_journalier.CheckedState.InnerColor = Color.White
        Check_journalier.CheckedState.InnerOffset = -4
        Guna2Transition1.SetDecoration(Check_journalier, Guna.UI2.AnimatorNS.DecorationType.None)
        Check_journalier.Font = New Font("Segoe UI", 10.0!)
        Check_journalier.ForeColor = Color.Black
        Check_journalier.Location = New Point(32, 36)
        Check_journalier.Margin = New Padding(2)
        Check_journalier.Name = "Check_journalier"
        Check_journalier.Size = New Size(105, 27)
        Check_journalier.TabIndex = 163
        Check_journalier.Text = "Journalier"
        Check_journalier.UncheckedState.BorderColor = Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Check_journalier.UncheckedState.BorderThickness = 2
        Check_journalier.UncheckedState.FillColor = Color.Transparent
        Check_journalier.UncheckedState.InnerColor = Color.Transparent
        ' 
        ' Report_caisse_R
        ' 
        Report_caisse_R.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Guna2Transition1.SetDecoration(Report_caisse_R, Guna.UI2.AnimatorNS.DecorationType.None)
        Report_caisse_R.DocumentMapWidth = 1
        Report_caisse_R.ForeColor = Color.Black
        ReportDataSource8.Name = "DataSet1"
        ReportDataSource8.Value = Nothing
        Report_caisse_R.LocalReport.DataSources.Add(ReportDataSource8)
        Report_caisse_R.LocalReport.ReportEmbeddedResource = "G_Stock.ReportVente.rdlc"
        Report_caisse_R.Location = New Point(0, 251)
        Report_caisse_R.Margin = New Padding(2)
        Report_caisse_R.Name = "Report_caisse_R"
        Report_caisse_R.Size = New Size(1204, 447)
        Report_caisse_R.TabIndex = 163
        ' 
        ' T_Configuration
        ' 
        T_Configuration.Controls.Add(Menu_Config_beltarix)
        Guna2Transition1.SetDecoration(T_Configuration, Guna.UI2.AnimatorNS.DecorationType.None)
        T_Configuration.ImageKey = "parametres.png"
        T_Configuration.Location = New Point(254, 4)
        T_Configuration.Margin = New Padding(4)
        T_Configuration.Name = "T_Configuration"
        T_Configuration.Padding = New Padding(4)
        T_Configuration.Size = New Size(1264, 789)
        T_Configuration.TabIndex = 8
        T_Configuration.Text = "Configuration"
        T_Configuration.UseVisualStyleBackColor = True
        ' 
        ' Menu_Config_beltarix
        ' 
        Menu_Config_beltarix.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Menu_Config_beltarix.Controls.Add(T_Recensement)
        Menu_Config_beltarix.Controls.Add(T_First_User)
        Menu_Config_beltarix.Controls.Add(T_Reab)
        Menu_Config_beltarix.Controls.Add(T_Reglage_beltarix)
        Guna2Transition1.SetDecoration(Menu_Config_beltarix, Guna.UI2.AnimatorNS.DecorationType.None)
        Menu_Config_beltarix.ImageList = ImageList3
        Menu_Config_beltarix.ItemSize = New Size(180, 40)
        Menu_Config_beltarix.Location = New Point(24, -2)
        Menu_Config_beltarix.Margin = New Padding(2)
        Menu_Config_beltarix.Name = "Menu_Config_beltarix"
        Menu_Config_beltarix.SelectedIndex = 0
        Menu_Config_beltarix.Size = New Size(1236, 749)
        Menu_Config_beltarix.TabButtonHoverState.BorderColor = Color.Empty
        Menu_Config_beltarix.TabButtonHoverState.FillColor = Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(70, Byte), Integer))
        Menu_Config_beltarix.TabButtonHoverState.Font = New Font("Segoe UI Semibold", 10.0!)
        Menu_Config_beltarix.TabButtonHoverState.ForeColor = Color.White
        Menu_Config_beltarix.TabButtonHoverState.InnerColor = Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(70, Byte), Integer))
        Menu_Config_beltarix.TabButtonIdleState.BorderColor = Color.Empty
        Menu_Config_beltarix.TabButtonIdleState.FillColor = Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Menu_Config_beltarix.TabButtonIdleState.Font = New Font("Segoe UI Semibold", 10.0!)
        Menu_Config_beltarix.TabButtonIdleState.ForeColor = Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(167, Byte), Integer))
        Menu_Config_beltarix.TabButtonIdleState.InnerColor = Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Menu_Config_beltarix.TabButtonSelectedState.BorderColor = Color.Empty
        Menu_Config_beltarix.TabButtonSelectedState.FillColor = Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(49, Byte), Integer))
        Menu_Config_beltarix.TabButtonSelectedState.Font = New Font("Segoe UI Semibold", 10.0!)
        Menu_Config_beltarix.TabButtonSelectedState.ForeColor = Color.White
        Menu_Config_beltarix.TabButtonSelectedState.InnerColor = Color.SteelBlue
        Menu_Config_beltarix.TabButtonSize = New Size(180, 40)
        Menu_Config_beltarix.TabIndex = 3
        Menu_Config_beltarix.TabMenuBackColor = Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Menu_Config_beltarix.TabMenuOrientation = Guna.UI2.WinForms.TabMenuOrientation.HorizontalTop
        ' 
        ' T_Recensement
        ' 
        T_Recensement.BackColor = Color.White
        T_Recensement.Controls.Add(Guna2VScrollBar12)
        T_Recensement.Controls.Add(Guna2GradientButton39)
        T_Recensement.Controls.Add(Guna2ImageButton25)
        T_Recensement.Controls.Add(Label81)
        T_Recensement.Controls.Add(Label110)
        T_Recensement.Controls.Add(Guna2GradientButton32)
        T_Recensement.Controls.Add(CheckBox5)
        T_Recensement.Controls.Add(logo)
        T_Recensement.Controls.Add(dtgv_Ecole_)
        T_Recensement.Controls.Add(btnValide_shop)
        T_Recensement.Controls.Add(Guna2Separator9)
        T_Recensement.Controls.Add(Guna2Separator10)
        T_Recensement.Controls.Add(Label112)
        T_Recensement.Controls.Add(Label113)
        T_Recensement.Controls.Add(Label114)
        T_Recensement.Controls.Add(Label147)
        T_Recensement.Controls.Add(Label146)
        T_Recensement.Controls.Add(Label115)
        T_Recensement.Controls.Add(Label116)
        T_Recensement.Controls.Add(Label118)
        T_Recensement.Controls.Add(Label119)
        T_Recensement.Controls.Add(Label120)
        T_Recensement.Controls.Add(Label121)
        T_Recensement.Controls.Add(Label122)
        T_Recensement.Controls.Add(Label123)
        T_Recensement.Controls.Add(TxtAgrement_Ecole)
        T_Recensement.Controls.Add(txtProvince_Ecole)
        T_Recensement.Controls.Add(txtcode_P_Ecole)
        T_Recensement.Controls.Add(txtNum_Perm_Ecole)
        T_Recensement.Controls.Add(txtCommune_Ecole)
        T_Recensement.Controls.Add(txtVille_Ecole)
        T_Recensement.Controls.Add(txtIDNAT)
        T_Recensement.Controls.Add(txtRCCM)
        T_Recensement.Controls.Add(txtemail_Ecole)
        T_Recensement.Controls.Add(txtadresse_shop)
        T_Recensement.Controls.Add(txtcontact_Ecole)
        T_Recensement.Controls.Add(txtnomGeran_Ecole)
        T_Recensement.Controls.Add(txtnomEcole)
        T_Recensement.Controls.Add(txtrecherche_Shop)
        T_Recensement.Controls.Add(txtid_Ecole)
        Guna2Transition1.SetDecoration(T_Recensement, Guna.UI2.AnimatorNS.DecorationType.None)
        T_Recensement.ImageIndex = 9
        T_Recensement.Location = New Point(4, 44)
        T_Recensement.Margin = New Padding(2)
        T_Recensement.Name = "T_Recensement"
        T_Recensement.Padding = New Padding(2)
        T_Recensement.Size = New Size(1228, 701)
        T_Recensement.TabIndex = 0
        T_Recensement.Text = "Recenser Ecole"
        ' 
        ' Guna2VScrollBar12
        ' 
        Guna2VScrollBar12.AutoRoundedCorners = True
        Guna2VScrollBar12.BindingContainer = dtgv_Ecole_
        Guna2VScrollBar12.BorderColor = Color.Gray
        Guna2VScrollBar12.BorderRadius = 9
        Guna2Transition1.SetDecoration(Guna2VScrollBar12, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2VScrollBar12.FillColor = Color.White
        Guna2VScrollBar12.InUpdate = False
        Guna2VScrollBar12.LargeChange = 10
        Guna2VScrollBar12.Location = New Point(1205, 461)
        Guna2VScrollBar12.Margin = New Padding(2)
        Guna2VScrollBar12.Minimum = 1
        Guna2VScrollBar12.Name = "Guna2VScrollBar12"
        Guna2VScrollBar12.ScrollbarSize = 21
        Guna2VScrollBar12.Size = New Size(21, 217)
        Guna2VScrollBar12.TabIndex = 105
        Guna2VScrollBar12.ThumbStyle = Guna.UI2.WinForms.Enums.ThumbStyle.AlwaysVisible
        Guna2VScrollBar12.Value = 1
        ' 
        ' dtgv_Ecole_
        ' 
        dtgv_Ecole_.AllowUserToAddRows = False
        dtgv_Ecole_.AllowUserToDeleteRows = False
        DataGridViewCellStyle23.BackColor = Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle23.ForeColor = Color.DarkGray
        DataGridViewCellStyle23.SelectionBackColor = Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle23.SelectionForeColor = Color.LightGray
        dtgv_Ecole_.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle23
        dtgv_Ecole_.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        DataGridViewCellStyle24.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        DataGridViewCellStyle24.Font = New Font("Microsoft Sans Serif", 9.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        DataGridViewCellStyle24.ForeColor = Color.White
        DataGridViewCellStyle24.Padding = New Padding(15, 0, 0, 0)
        DataGridViewCellStyle24.SelectionBackColor = Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        DataGridViewCellStyle24.SelectionForeColor = Color.White
        DataGridViewCellStyle24.WrapMode = DataGridViewTriState.[True]
        dtgv_Ecole_.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle24
        dtgv_Ecole_.ColumnHeadersHeight = 50
        dtgv_Ecole_.Columns.AddRange(New DataGridViewColumn() {DataGridViewTextBoxColumn54, DataGridViewTextBoxColumn61, DataGridViewTextBoxColumn62, DataGridViewTextBoxColumn63, DataGridViewTextBoxColumn64, DataGridViewTextBoxColumn65})
        Guna2Transition1.SetDecoration(dtgv_Ecole_, Guna.UI2.AnimatorNS.DecorationType.None)
        DataGridViewCellStyle25.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle25.BackColor = Color.White
        DataGridViewCellStyle25.Font = New Font("Microsoft Sans Serif", 9.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        DataGridViewCellStyle25.ForeColor = Color.Black
        DataGridViewCellStyle25.SelectionBackColor = Color.Gray
        DataGridViewCellStyle25.SelectionForeColor = Color.White
        DataGridViewCellStyle25.WrapMode = DataGridViewTriState.[False]
        dtgv_Ecole_.DefaultCellStyle = DataGridViewCellStyle25
        dtgv_Ecole_.GridColor = Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        dtgv_Ecole_.Location = New Point(2, 461)
        dtgv_Ecole_.Margin = New Padding(2)
        dtgv_Ecole_.Name = "dtgv_Ecole_"
        dtgv_Ecole_.ReadOnly = True
        dtgv_Ecole_.RowHeadersVisible = False
        dtgv_Ecole_.RowHeadersWidth = 21
        DataGridViewCellStyle26.BackColor = Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle26.ForeColor = Color.DarkGray
        DataGridViewCellStyle26.SelectionBackColor = Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle26.SelectionForeColor = Color.LightGray
        dtgv_Ecole_.RowsDefaultCellStyle = DataGridViewCellStyle26
        dtgv_Ecole_.RowTemplate.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        dtgv_Ecole_.RowTemplate.DefaultCellStyle.BackColor = Color.White
        dtgv_Ecole_.RowTemplate.DefaultCellStyle.Font = New Font("Segoe UI Symbol", 9.0!)
        dtgv_Ecole_.RowTemplate.DefaultCellStyle.ForeColor = Color.Black
        dtgv_Ecole_.RowTemplate.DefaultCellStyle.Padding = New Padding(15, 0, 0, 0)
        dtgv_Ecole_.RowTemplate.DefaultCellStyle.SelectionBackColor = Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        dtgv_Ecole_.RowTemplate.DefaultCellStyle.SelectionForeColor = Color.Black
        dtgv_Ecole_.RowTemplate.Height = 40
    End Sub

End Class
