Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut etre modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart19()
        Guna2Transition1.SetDecoration(txtSolde_Frais, Guna.UI2.AnimatorNS.DecorationType.None)
        txtSolde_Frais.DefaultText = ""
        txtSolde_Frais.DisabledState.BorderColor = Color.FromArgb(CByte(208), CByte(208), CByte(208))
        txtSolde_Frais.DisabledState.FillColor = Color.FromArgb(CByte(226), CByte(226), CByte(226))
        txtSolde_Frais.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtSolde_Frais.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtSolde_Frais.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtSolde_Frais.Font = New Font("Segoe UI", 13F)
        txtSolde_Frais.ForeColor = Color.Black
        txtSolde_Frais.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtSolde_Frais.Location = New Point(16, 289)
        txtSolde_Frais.Margin = New Padding(2, 4, 2, 4)
        txtSolde_Frais.Name = "txtSolde_Frais"
        txtSolde_Frais.PlaceholderText = ""
        txtSolde_Frais.SelectedText = ""
        txtSolde_Frais.Size = New Size(464, 39)
        txtSolde_Frais.TabIndex = 4
        Guna2GradientButton15.BackColor = Color.Transparent
        Guna2GradientButton15.BorderColor = Color.FromArgb(CByte(90), CByte(81), CByte(190))
        Guna2GradientButton15.BorderRadius = 12
        Guna2GradientButton15.BorderThickness = 2
        Guna2Transition1.SetDecoration(Guna2GradientButton15, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2GradientButton15.DisabledState.BorderColor = Color.DarkGray
        Guna2GradientButton15.DisabledState.CustomBorderColor = Color.DarkGray
        Guna2GradientButton15.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        Guna2GradientButton15.DisabledState.FillColor2 = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        Guna2GradientButton15.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        Guna2GradientButton15.FillColor = Color.White
        Guna2GradientButton15.FillColor2 = Color.White
        Guna2GradientButton15.Font = New Font("Century Gothic", 9F)
        Guna2GradientButton15.ForeColor = Color.Black
        Guna2GradientButton15.GradientMode = Drawing2D.LinearGradientMode.ForwardDiagonal
        Guna2GradientButton15.Location = New Point(230, 341)
        Guna2GradientButton15.Margin = New Padding(2)
        Guna2GradientButton15.Name = "Guna2GradientButton15"
        Guna2GradientButton15.PressedColor = Color.Peru
        Guna2GradientButton15.Size = New Size(178, 41)
        Guna2GradientButton15.TabIndex = 6
        Guna2GradientButton15.Text = "Annuler"
        Guna2ImageButton9.BackColor = Color.Transparent
        Guna2ImageButton9.CheckedState.ImageSize = New Size(64, 64)
        Guna2Transition1.SetDecoration(Guna2ImageButton9, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2ImageButton9.HoverState.ImageSize = New Size(35, 35)
        Guna2ImageButton9.Image = My.Resources.Resources.add__3_
        Guna2ImageButton9.ImageOffset = New Point(0, 0)
        Guna2ImageButton9.ImageRotate = 0F
        Guna2ImageButton9.ImageSize = New Size(30, 30)
        Guna2ImageButton9.Location = New Point(324, 69)
        Guna2ImageButton9.Margin = New Padding(2)
        Guna2ImageButton9.Name = "Guna2ImageButton9"
        Guna2ImageButton9.PressedState.ImageSize = New Size(35, 35)
        Guna2ImageButton9.Size = New Size(50, 44)
        Guna2ImageButton9.TabIndex = 0
        TxtRef_frais.BorderColor = Color.SlateGray
        TxtRef_frais.BorderRadius = 6
        TxtRef_frais.BorderStyle = Drawing2D.DashStyle.Dot
        TxtRef_frais.CharacterCasing = CharacterCasing.Upper
        TxtRef_frais.Cursor = Cursors.IBeam
        Guna2Transition1.SetDecoration(TxtRef_frais, Guna.UI2.AnimatorNS.DecorationType.None)
        TxtRef_frais.DefaultText = ""
        TxtRef_frais.DisabledState.BorderColor = Color.FromArgb(CByte(208), CByte(208), CByte(208))
        TxtRef_frais.DisabledState.FillColor = Color.FromArgb(CByte(226), CByte(226), CByte(226))
        TxtRef_frais.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        TxtRef_frais.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        TxtRef_frais.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        TxtRef_frais.Font = New Font("Segoe UI", 13F)
        TxtRef_frais.ForeColor = Color.Black
        TxtRef_frais.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        TxtRef_frais.Location = New Point(16, 74)
        TxtRef_frais.Margin = New Padding(2, 4, 2, 4)
        TxtRef_frais.Name = "TxtRef_frais"
        TxtRef_frais.PlaceholderText = ""
        TxtRef_frais.ReadOnly = True
        TxtRef_frais.SelectedText = ""
        TxtRef_frais.Size = New Size(282, 39)
        TxtRef_frais.TabIndex = 1
        txtDenom_frais.AcceptsTab = True
        txtDenom_frais.BorderColor = Color.SlateGray
        txtDenom_frais.BorderRadius = 6
        txtDenom_frais.BorderStyle = Drawing2D.DashStyle.Dot
        txtDenom_frais.Cursor = Cursors.IBeam
        Guna2Transition1.SetDecoration(txtDenom_frais, Guna.UI2.AnimatorNS.DecorationType.None)
        txtDenom_frais.DefaultText = ""
        txtDenom_frais.DisabledState.BorderColor = Color.FromArgb(CByte(208), CByte(208), CByte(208))
        txtDenom_frais.DisabledState.FillColor = Color.FromArgb(CByte(226), CByte(226), CByte(226))
        txtDenom_frais.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtDenom_frais.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtDenom_frais.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtDenom_frais.Font = New Font("Segoe UI", 13F)
        txtDenom_frais.ForeColor = Color.Black
        txtDenom_frais.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtDenom_frais.Location = New Point(16, 141)
        txtDenom_frais.Margin = New Padding(2, 4, 2, 4)
        txtDenom_frais.Name = "txtDenom_frais"
        txtDenom_frais.PlaceholderText = ""
        txtDenom_frais.SelectedText = ""
        txtDenom_frais.Size = New Size(464, 39)
        txtDenom_frais.TabIndex = 2
        btnValider_Param_frais.BackColor = Color.Transparent
        btnValider_Param_frais.BorderColor = Color.DimGray
        btnValider_Param_frais.BorderRadius = 12
        Guna2Transition1.SetDecoration(btnValider_Param_frais, Guna.UI2.AnimatorNS.DecorationType.None)
        btnValider_Param_frais.DisabledState.BorderColor = Color.DarkGray
        btnValider_Param_frais.DisabledState.CustomBorderColor = Color.DarkGray
        btnValider_Param_frais.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnValider_Param_frais.DisabledState.FillColor2 = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnValider_Param_frais.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        btnValider_Param_frais.Enabled = False
        btnValider_Param_frais.FillColor = Color.FromArgb(CByte(23), CByte(34), CByte(72))
        btnValider_Param_frais.FillColor2 = Color.FromArgb(CByte(29), CByte(37), CByte(49))
        btnValider_Param_frais.Font = New Font("Century Gothic", 9F)
        btnValider_Param_frais.ForeColor = Color.White
        btnValider_Param_frais.GradientMode = Drawing2D.LinearGradientMode.Vertical
        btnValider_Param_frais.Location = New Point(16, 344)
        btnValider_Param_frais.Margin = New Padding(2)
        btnValider_Param_frais.Name = "btnValider_Param_frais"
        btnValider_Param_frais.PressedColor = Color.Peru
        btnValider_Param_frais.Size = New Size(178, 41)
        btnValider_Param_frais.TabIndex = 5
        btnValider_Param_frais.Text = "Valider"
        Label15.AutoSize = True
        Label15.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label15, Guna.UI2.AnimatorNS.DecorationType.None)
        Label15.Font = New Font("Century Gothic", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label15.ForeColor = Color.Black
        Label15.Location = New Point(16, 263)
        Label15.Margin = New Padding(2, 0, 2, 0)
        Label15.Name = "Label15"
        Label15.Size = New Size(49, 20)
        Label15.TabIndex = 129
        Label15.Text = "Solde"
        Label66.AutoSize = True
        Label66.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label66, Guna.UI2.AnimatorNS.DecorationType.None)
        Label66.Font = New Font("Century Gothic", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label66.ForeColor = Color.Black
        Label66.Location = New Point(12, 48)
        Label66.Margin = New Padding(2, 0, 2, 0)
        Label66.Name = "Label66"
        Label66.Size = New Size(33, 20)
        Label66.TabIndex = 128
        Label66.Text = "Réf"
        Label21.AutoSize = True
        Label21.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label21, Guna.UI2.AnimatorNS.DecorationType.None)
        Label21.Font = New Font("Century Gothic", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label21.ForeColor = Color.Black
        Label21.Location = New Point(12, 187)
        Label21.Margin = New Padding(2, 0, 2, 0)
        Label21.Name = "Label21"
        Label21.Size = New Size(59, 20)
        Label21.TabIndex = 130
        Label21.Text = "Dévise"
        Label65.AutoSize = True
        Label65.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label65, Guna.UI2.AnimatorNS.DecorationType.None)
        Label65.Font = New Font("Century Gothic", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label65.ForeColor = Color.Black
        Label65.Location = New Point(12, 115)
        Label65.Margin = New Padding(2, 0, 2, 0)
        Label65.Name = "Label65"
        Label65.Size = New Size(124, 20)
        Label65.TabIndex = 131
        Label65.Text = "Dénommination"
        TabPage21.BackColor = SystemColors.Control
        TabPage21.Controls.Add(Guna2Panel13)
        TabPage21.Controls.Add(Guna2GroupBox18)
        TabPage21.Controls.Add(Guna2GroupBox19)
        TabPage21.Controls.Add(Guna2GradientButton57)
        TabPage21.Controls.Add(Guna2GradientButton47)
        Guna2Transition1.SetDecoration(TabPage21, Guna.UI2.AnimatorNS.DecorationType.None)
        TabPage21.ImageIndex = 1
        TabPage21.Location = New Point(4, 44)
        TabPage21.Margin = New Padding(2)
        TabPage21.Name = "TabPage21"
        TabPage21.Size = New Size(1139, 683)
        TabPage21.TabIndex = 3
        TabPage21.Text = "Réorientation"
        Guna2Panel13.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Guna2Panel13.BackColor = Color.Transparent
        Guna2Panel13.BorderRadius = 12
        Guna2Panel13.Controls.Add(Panel9)
        Guna2Panel13.Controls.Add(txtRchercher_E_Ad_Reor)
        Guna2Transition1.SetDecoration(Guna2Panel13, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2Panel13.FillColor = Color.White
        Guna2Panel13.Location = New Point(28, 16)
        Guna2Panel13.Name = "Guna2Panel13"
        Guna2Panel13.Size = New Size(1082, 96)
        Guna2Panel13.TabIndex = 259
        Panel9.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Panel9.Controls.Add(Check_fp3)
        Panel9.Controls.Add(VerificationControl4)
        Guna2Transition1.SetDecoration(Panel9, Guna.UI2.AnimatorNS.DecorationType.None)
        Panel9.Location = New Point(948, 15)
        Panel9.Margin = New Padding(4)
        Panel9.Name = "Panel9"
        Panel9.Size = New Size(109, 75)
        Panel9.TabIndex = 258
        Check_fp3.AutoSize = True
        Guna2Transition1.SetDecoration(Check_fp3, Guna.UI2.AnimatorNS.DecorationType.None)
        Check_fp3.Font = New Font("Microsoft Sans Serif", 10F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Check_fp3.Location = New Point(10, 22)
        Check_fp3.Margin = New Padding(4)
        Check_fp3.Name = "Check_fp3"
        Check_fp3.Size = New Size(18, 17)
        Check_fp3.TabIndex = 2
        Check_fp3.UseVisualStyleBackColor = True
        VerificationControl4.Active = True
        VerificationControl4.AutoSizeMode = AutoSizeMode.GrowAndShrink
        Guna2Transition1.SetDecoration(VerificationControl4, Guna.UI2.AnimatorNS.DecorationType.None)
        VerificationControl4.Location = New Point(40, 9)
        VerificationControl4.Margin = New Padding(460, 372, 460, 372)
        VerificationControl4.Name = "VerificationControl4"
        VerificationControl4.ReaderSerialNumber = "00000000-0000-0000-0000-000000000000"
        VerificationControl4.Size = New Size(74, 70)
        VerificationControl4.TabIndex = 125
        txtRchercher_E_Ad_Reor.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        txtRchercher_E_Ad_Reor.BackColor = Color.Transparent
        txtRchercher_E_Ad_Reor.BorderColor = Color.Gray
        txtRchercher_E_Ad_Reor.BorderRadius = 8
        txtRchercher_E_Ad_Reor.Cursor = Cursors.IBeam
        Guna2Transition1.SetDecoration(txtRchercher_E_Ad_Reor, Guna.UI2.AnimatorNS.DecorationType.None)
        txtRchercher_E_Ad_Reor.DefaultText = ""
        txtRchercher_E_Ad_Reor.DisabledState.BorderColor = Color.FromArgb(CByte(208), CByte(208), CByte(208))
        txtRchercher_E_Ad_Reor.DisabledState.FillColor = Color.FromArgb(CByte(226), CByte(226), CByte(226))
        txtRchercher_E_Ad_Reor.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtRchercher_E_Ad_Reor.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtRchercher_E_Ad_Reor.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtRchercher_E_Ad_Reor.FocusedState.ForeColor = Color.Chocolate
        txtRchercher_E_Ad_Reor.Font = New Font("Segoe UI", 10F)
        txtRchercher_E_Ad_Reor.ForeColor = Color.Chocolate
        txtRchercher_E_Ad_Reor.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtRchercher_E_Ad_Reor.IconLeft = My.Resources.Resources.streamline_icon_interface_search_48x48
        txtRchercher_E_Ad_Reor.IconLeftOffset = New Point(10, 0)
        txtRchercher_E_Ad_Reor.IconLeftSize = New Size(15, 15)
        txtRchercher_E_Ad_Reor.Location = New Point(16, 26)
        txtRchercher_E_Ad_Reor.Margin = New Padding(5, 8, 5, 8)
        txtRchercher_E_Ad_Reor.Name = "txtRchercher_E_Ad_Reor"
        txtRchercher_E_Ad_Reor.PlaceholderForeColor = Color.DarkGray
        txtRchercher_E_Ad_Reor.PlaceholderText = "Rechercher un nom, postnom, prénom ou un id de l'eleve ici"
        txtRchercher_E_Ad_Reor.SelectedText = ""
        txtRchercher_E_Ad_Reor.Size = New Size(913, 41)
        txtRchercher_E_Ad_Reor.TabIndex = 0
        Guna2GroupBox18.AccessibleRole = AccessibleRole.None
        Guna2GroupBox18.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left
        Guna2GroupBox18.BackColor = Color.Transparent
        Guna2GroupBox18.BorderColor = Color.Gainsboro
        Guna2GroupBox18.BorderRadius = 15
        Guna2GroupBox18.Controls.Add(Photo_E_Reor)
        Guna2GroupBox18.Controls.Add(Label163)
        Guna2GroupBox18.Controls.Add(Label167)
        Guna2GroupBox18.Controls.Add(Label169)
        Guna2GroupBox18.Controls.Add(Label171)
        Guna2GroupBox18.Controls.Add(Label173)
        Guna2GroupBox18.Controls.Add(coSexe_Ad_Reor)
        Guna2GroupBox18.Controls.Add(txtPrenom_Ad_Reor)
        Guna2GroupBox18.Controls.Add(txtPostnom_Ad_Reor)
        Guna2GroupBox18.Controls.Add(txtNom_Ad_Reor)
        Guna2GroupBox18.Controls.Add(txtidEleve_Ad_reor)
        Guna2GroupBox18.CustomBorderThickness = New Padding(0)
        Guna2Transition1.SetDecoration(Guna2GroupBox18, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2GroupBox18.Font = New Font("Segoe UI", 10F, FontStyle.Bold)
        Guna2GroupBox18.ForeColor = Color.Black
        Guna2GroupBox18.Location = New Point(28, 130)
        Guna2GroupBox18.Margin = New Padding(2)
        Guna2GroupBox18.Name = "Guna2GroupBox18"
        Guna2GroupBox18.Size = New Size(550, 529)
        Guna2GroupBox18.TabIndex = 48
        Guna2GroupBox18.Text = " "
        Guna2GroupBox18.TextOffset = New Point(0, -28)
        Photo_E_Reor.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Photo_E_Reor, Guna.UI2.AnimatorNS.DecorationType.None)
        Photo_E_Reor.Image = My.Resources.Resources.graduating_student
        Photo_E_Reor.Location = New Point(327, 36)
        Photo_E_Reor.Margin = New Padding(2)
        Photo_E_Reor.Name = "Photo_E_Reor"
        Photo_E_Reor.Size = New Size(185, 229)
        Photo_E_Reor.SizeMode = PictureBoxSizeMode.Zoom
        Photo_E_Reor.TabIndex = 121
        Photo_E_Reor.TabStop = False
        Label163.AutoSize = True
        Label163.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label163, Guna.UI2.AnimatorNS.DecorationType.None)
        Label163.Font = New Font("Century Gothic", 10.2F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label163.ForeColor = Color.Black
        Label163.Location = New Point(27, 291)
        Label163.Margin = New Padding(2, 0, 2, 0)
        Label163.Name = "Label163"
        Label163.Size = New Size(58, 21)
        Label163.TabIndex = 28
        Label163.Text = "Sexe :"
        Label167.AutoSize = True
        Label167.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label167, Guna.UI2.AnimatorNS.DecorationType.None)
        Label167.Font = New Font("Century Gothic", 10.2F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label167.ForeColor = Color.Black
        Label167.Location = New Point(27, 220)
        Label167.Margin = New Padding(2, 0, 2, 0)
        Label167.Name = "Label167"
        Label167.Size = New Size(82, 21)
        Label167.TabIndex = 34
        Label167.Text = "Prénom :"
        Label169.AutoSize = True
        Label169.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label169, Guna.UI2.AnimatorNS.DecorationType.None)
        Label169.Font = New Font("Century Gothic", 10.2F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label169.ForeColor = Color.Black
        Label169.Location = New Point(27, 149)
        Label169.Margin = New Padding(2, 0, 2, 0)
        Label169.Name = "Label169"
        Label169.Size = New Size(97, 21)
        Label169.TabIndex = 27
        Label169.Text = "Post-nom :"
        Label171.AutoSize = True
        Label171.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label171, Guna.UI2.AnimatorNS.DecorationType.None)
        Label171.Font = New Font("Century Gothic", 10.2F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label171.ForeColor = Color.Black
        Label171.Location = New Point(27, 80)
        Label171.Margin = New Padding(2, 0, 2, 0)
        Label171.Name = "Label171"
        Label171.Size = New Size(59, 21)
        Label171.TabIndex = 26
        Label171.Text = "Nom :"
        Label173.AutoSize = True
        Label173.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label173, Guna.UI2.AnimatorNS.DecorationType.None)
        Label173.Font = New Font("Century Gothic", 10.2F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label173.ForeColor = Color.Black
        Label173.Location = New Point(27, WM_SETREDRAW)
        Label173.Margin = New Padding(2, 0, 2, 0)
        Label173.Name = "Label173"
        Label173.Size = New Size(37, 21)
        Label173.TabIndex = 25
        Label173.Text = "Id :"
        coSexe_Ad_Reor.BackColor = Color.Transparent
        coSexe_Ad_Reor.BorderColor = Color.Silver
        coSexe_Ad_Reor.BorderRadius = 8
        Guna2Transition1.SetDecoration(coSexe_Ad_Reor, Guna.UI2.AnimatorNS.DecorationType.None)
        coSexe_Ad_Reor.DisabledState.BorderColor = Color.Silver
        coSexe_Ad_Reor.DisabledState.FillColor = Color.WhiteSmoke
        coSexe_Ad_Reor.DisabledState.ForeColor = Color.Black
        coSexe_Ad_Reor.DrawMode = DrawMode.OwnerDrawFixed
        coSexe_Ad_Reor.DropDownStyle = ComboBoxStyle.DropDownList
        coSexe_Ad_Reor.Enabled = False
        coSexe_Ad_Reor.FocusedColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        coSexe_Ad_Reor.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        coSexe_Ad_Reor.FocusedState.FillColor = Color.Transparent
        coSexe_Ad_Reor.FocusedState.Font = New Font("Microsoft Sans Serif", 7.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        coSexe_Ad_Reor.Font = New Font("Segoe UI", 10F)
        coSexe_Ad_Reor.ForeColor = Color.Chocolate
        coSexe_Ad_Reor.ItemHeight = 30
        coSexe_Ad_Reor.Items.AddRange(New Object() {"M", "F"})
        coSexe_Ad_Reor.ItemsAppearance.BackColor = Color.SteelBlue
        coSexe_Ad_Reor.ItemsAppearance.ForeColor = Color.Gainsboro
        coSexe_Ad_Reor.Location = New Point(28, 315)
        coSexe_Ad_Reor.Margin = New Padding(2)
        coSexe_Ad_Reor.Name = "coSexe_Ad_Reor"
        coSexe_Ad_Reor.Size = New Size(152, 36)
        coSexe_Ad_Reor.TabIndex = 7
        txtPrenom_Ad_Reor.BackColor = Color.Transparent
        txtPrenom_Ad_Reor.BorderColor = Color.Silver
        txtPrenom_Ad_Reor.BorderRadius = 8
        txtPrenom_Ad_Reor.CharacterCasing = CharacterCasing.Upper
        txtPrenom_Ad_Reor.Cursor = Cursors.IBeam
        Guna2Transition1.SetDecoration(txtPrenom_Ad_Reor, Guna.UI2.AnimatorNS.DecorationType.None)
        txtPrenom_Ad_Reor.DefaultText = ""
        txtPrenom_Ad_Reor.DisabledState.BorderColor = Color.Silver
        txtPrenom_Ad_Reor.DisabledState.FillColor = Color.WhiteSmoke
        txtPrenom_Ad_Reor.DisabledState.ForeColor = Color.Black
        txtPrenom_Ad_Reor.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtPrenom_Ad_Reor.Enabled = False
        txtPrenom_Ad_Reor.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtPrenom_Ad_Reor.FocusedState.ForeColor = Color.Chocolate
        txtPrenom_Ad_Reor.Font = New Font("Segoe UI", 10F)
        txtPrenom_Ad_Reor.ForeColor = Color.Chocolate
        txtPrenom_Ad_Reor.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtPrenom_Ad_Reor.Location = New Point(28, 245)
        txtPrenom_Ad_Reor.Margin = New Padding(5, 8, 5, 8)
        txtPrenom_Ad_Reor.Name = "txtPrenom_Ad_Reor"
        txtPrenom_Ad_Reor.PlaceholderForeColor = Color.DarkGray
        txtPrenom_Ad_Reor.PlaceholderText = ""
        txtPrenom_Ad_Reor.SelectedText = ""
        txtPrenom_Ad_Reor.Size = New Size(282, 41)
        txtPrenom_Ad_Reor.TabIndex = 6
        txtPostnom_Ad_Reor.BackColor = Color.Transparent
        txtPostnom_Ad_Reor.BorderColor = Color.Silver
        txtPostnom_Ad_Reor.BorderRadius = 8
        txtPostnom_Ad_Reor.CharacterCasing = CharacterCasing.Upper
        txtPostnom_Ad_Reor.Cursor = Cursors.IBeam
        Guna2Transition1.SetDecoration(txtPostnom_Ad_Reor, Guna.UI2.AnimatorNS.DecorationType.None)
        txtPostnom_Ad_Reor.DefaultText = ""
        txtPostnom_Ad_Reor.DisabledState.BorderColor = Color.Silver
        txtPostnom_Ad_Reor.DisabledState.FillColor = Color.WhiteSmoke
        txtPostnom_Ad_Reor.DisabledState.ForeColor = Color.Black
        txtPostnom_Ad_Reor.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtPostnom_Ad_Reor.Enabled = False
        txtPostnom_Ad_Reor.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtPostnom_Ad_Reor.FocusedState.ForeColor = Color.Chocolate
        txtPostnom_Ad_Reor.Font = New Font("Segoe UI", 10F)
        txtPostnom_Ad_Reor.ForeColor = Color.Chocolate
        txtPostnom_Ad_Reor.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtPostnom_Ad_Reor.Location = New Point(28, 174)
        txtPostnom_Ad_Reor.Margin = New Padding(5, 8, 5, 8)
        txtPostnom_Ad_Reor.Name = "txtPostnom_Ad_Reor"
        txtPostnom_Ad_Reor.PlaceholderForeColor = Color.DarkGray
        txtPostnom_Ad_Reor.PlaceholderText = ""
        txtPostnom_Ad_Reor.SelectedText = ""
        txtPostnom_Ad_Reor.Size = New Size(282, 41)
        txtPostnom_Ad_Reor.TabIndex = 5
        txtNom_Ad_Reor.BackColor = Color.Transparent
        txtNom_Ad_Reor.BorderColor = Color.Silver
        txtNom_Ad_Reor.BorderRadius = 8
        txtNom_Ad_Reor.CharacterCasing = CharacterCasing.Upper
        txtNom_Ad_Reor.Cursor = Cursors.IBeam
        Guna2Transition1.SetDecoration(txtNom_Ad_Reor, Guna.UI2.AnimatorNS.DecorationType.None)
        txtNom_Ad_Reor.DefaultText = ""
        txtNom_Ad_Reor.DisabledState.BorderColor = Color.Silver
        txtNom_Ad_Reor.DisabledState.FillColor = Color.WhiteSmoke
        txtNom_Ad_Reor.DisabledState.ForeColor = Color.Black
        txtNom_Ad_Reor.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtNom_Ad_Reor.Enabled = False
        txtNom_Ad_Reor.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtNom_Ad_Reor.FocusedState.ForeColor = Color.Chocolate
        txtNom_Ad_Reor.Font = New Font("Segoe UI", 10F)
        txtNom_Ad_Reor.ForeColor = Color.Chocolate
        txtNom_Ad_Reor.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtNom_Ad_Reor.Location = New Point(28, 106)
        txtNom_Ad_Reor.Margin = New Padding(5, 8, 5, 8)
        txtNom_Ad_Reor.Name = "txtNom_Ad_Reor"
        txtNom_Ad_Reor.PlaceholderForeColor = Color.DarkGray
        txtNom_Ad_Reor.PlaceholderText = ""
        txtNom_Ad_Reor.SelectedText = ""
        txtNom_Ad_Reor.Size = New Size(282, 41)
        txtNom_Ad_Reor.TabIndex = 4
        txtidEleve_Ad_reor.BackColor = Color.Transparent
        txtidEleve_Ad_reor.BorderColor = Color.Silver
        txtidEleve_Ad_reor.BorderRadius = 8
        txtidEleve_Ad_reor.CharacterCasing = CharacterCasing.Upper
        txtidEleve_Ad_reor.Cursor = Cursors.IBeam
        Guna2Transition1.SetDecoration(txtidEleve_Ad_reor, Guna.UI2.AnimatorNS.DecorationType.None)
        txtidEleve_Ad_reor.DefaultText = ""
        txtidEleve_Ad_reor.DisabledState.BorderColor = Color.Silver
        txtidEleve_Ad_reor.DisabledState.FillColor = Color.WhiteSmoke
        txtidEleve_Ad_reor.DisabledState.ForeColor = Color.Black
        txtidEleve_Ad_reor.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtidEleve_Ad_reor.Enabled = False
        txtidEleve_Ad_reor.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtidEleve_Ad_reor.Font = New Font("Segoe UI", 10F)
        txtidEleve_Ad_reor.ForeColor = Color.Black
        txtidEleve_Ad_reor.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtidEleve_Ad_reor.Location = New Point(28, 36)
        txtidEleve_Ad_reor.Margin = New Padding(5, 8, 5, 8)
        txtidEleve_Ad_reor.Name = "txtidEleve_Ad_reor"
        txtidEleve_Ad_reor.PlaceholderForeColor = Color.DarkGray
        txtidEleve_Ad_reor.PlaceholderText = ""
        txtidEleve_Ad_reor.ReadOnly = True
        txtidEleve_Ad_reor.SelectedText = ""
        txtidEleve_Ad_reor.Size = New Size(282, 41)
        txtidEleve_Ad_reor.TabIndex = 3
        Guna2GroupBox19.BorderRadius = 10
        Guna2GroupBox19.Controls.Add(TxtIdAd_Reor)
        Guna2GroupBox19.Controls.Add(Label54)
        Guna2GroupBox19.Controls.Add(Label55)
        Guna2GroupBox19.Controls.Add(txtPromotion_Ad_Reor)
        Guna2GroupBox19.Controls.Add(CoPromotion_Ad_Reor)
        Guna2Transition1.SetDecoration(Guna2GroupBox19, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2GroupBox19.Font = New Font("Segoe UI", 9F)
        Guna2GroupBox19.ForeColor = Color.FromArgb(CByte(125), CByte(137), CByte(149))
        Guna2GroupBox19.Location = New Point(594, 130)
        Guna2GroupBox19.Margin = New Padding(4)
        Guna2GroupBox19.Name = "Guna2GroupBox19"
        Guna2GroupBox19.Size = New Size(516, 229)
        Guna2GroupBox19.TabIndex = 124
        Guna2GroupBox19.Text = "Admission"
        TxtIdAd_Reor.AutoSize = True
        TxtIdAd_Reor.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(TxtIdAd_Reor, Guna.UI2.AnimatorNS.DecorationType.None)
        TxtIdAd_Reor.Font = New Font("Century Gothic", 10.2F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        TxtIdAd_Reor.ForeColor = Color.Black
        TxtIdAd_Reor.Location = New Point(249, 60)
        TxtIdAd_Reor.Margin = New Padding(2, 0, 2, 0)
        TxtIdAd_Reor.Name = "TxtIdAd_Reor"
        TxtIdAd_Reor.Size = New Size(46, 21)
        TxtIdAd_Reor.TabIndex = 266
        TxtIdAd_Reor.Text = "Réf :"
        TxtIdAd_Reor.Visible = False
        Label54.AutoSize = True
        Label54.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label54, Guna.UI2.AnimatorNS.DecorationType.None)
        Label54.Font = New Font("Century Gothic", 10.2F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label54.ForeColor = Color.Black
        Label54.Location = New Point(31, 60)
        Label54.Margin = New Padding(2, 0, 2, 0)
        Label54.Name = "Label54"
        Label54.Size = New Size(158, 21)
        Label54.TabIndex = 265
        Label54.Text = "Ancienne Classe :"
        Label55.AutoSize = True
        Label55.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label55, Guna.UI2.AnimatorNS.DecorationType.None)
        Label55.Font = New Font("Century Gothic", 10.2F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label55.ForeColor = Color.Black
        Label55.Location = New Point(31, 141)
        Label55.Margin = New Padding(2, 0, 2, 0)
        Label55.Name = "Label55"
        Label55.Size = New Size(152, 21)
        Label55.TabIndex = 120
        Label55.Text = "Nouvelle Classe :"
        txtPromotion_Ad_Reor.BackColor = Color.Transparent
        txtPromotion_Ad_Reor.BorderColor = Color.Silver
        txtPromotion_Ad_Reor.BorderRadius = 8
        txtPromotion_Ad_Reor.Cursor = Cursors.IBeam
        Guna2Transition1.SetDecoration(txtPromotion_Ad_Reor, Guna.UI2.AnimatorNS.DecorationType.None)
        txtPromotion_Ad_Reor.DefaultText = ""
        txtPromotion_Ad_Reor.DisabledState.BorderColor = Color.Gray
        txtPromotion_Ad_Reor.DisabledState.FillColor = Color.White
        txtPromotion_Ad_Reor.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtPromotion_Ad_Reor.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtPromotion_Ad_Reor.Enabled = False
        txtPromotion_Ad_Reor.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtPromotion_Ad_Reor.Font = New Font("Segoe UI", 10F)
        txtPromotion_Ad_Reor.ForeColor = Color.Black
        txtPromotion_Ad_Reor.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtPromotion_Ad_Reor.Location = New Point(34, 90)
        txtPromotion_Ad_Reor.Margin = New Padding(5, 8, 5, 8)
        txtPromotion_Ad_Reor.Name = "txtPromotion_Ad_Reor"
        txtPromotion_Ad_Reor.PlaceholderForeColor = Color.DarkGray
        txtPromotion_Ad_Reor.PlaceholderText = "Numero automatique"
        txtPromotion_Ad_Reor.SelectedText = ""
        txtPromotion_Ad_Reor.Size = New Size(360, 41)
        txtPromotion_Ad_Reor.TabIndex = 8
        CoPromotion_Ad_Reor.BackColor = Color.Transparent
        CoPromotion_Ad_Reor.BorderColor = Color.Silver
        CoPromotion_Ad_Reor.BorderRadius = 8
        Guna2Transition1.SetDecoration(CoPromotion_Ad_Reor, Guna.UI2.AnimatorNS.DecorationType.None)
        CoPromotion_Ad_Reor.DrawMode = DrawMode.OwnerDrawFixed
        CoPromotion_Ad_Reor.DropDownStyle = ComboBoxStyle.DropDownList
        CoPromotion_Ad_Reor.FocusedColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        CoPromotion_Ad_Reor.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        CoPromotion_Ad_Reor.FocusedState.FillColor = Color.Transparent
        CoPromotion_Ad_Reor.FocusedState.Font = New Font("Microsoft Sans Serif", 7.8F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        CoPromotion_Ad_Reor.Font = New Font("Segoe UI", 10F)
        CoPromotion_Ad_Reor.ForeColor = Color.Chocolate
        CoPromotion_Ad_Reor.ItemHeight = 30
        CoPromotion_Ad_Reor.Items.AddRange(New Object() {"3è Scientifique", "3è CAD", "4è CAD", "4è Scientifique"})
        CoPromotion_Ad_Reor.ItemsAppearance.BackColor = Color.White
        CoPromotion_Ad_Reor.ItemsAppearance.ForeColor = Color.Black
        CoPromotion_Ad_Reor.Location = New Point(32, 166)
        CoPromotion_Ad_Reor.Margin = New Padding(2)
        CoPromotion_Ad_Reor.Name = "CoPromotion_Ad_Reor"
        CoPromotion_Ad_Reor.Size = New Size(438, 36)
        CoPromotion_Ad_Reor.TabIndex = 9
        Guna2GradientButton57.BackColor = Color.Transparent
        Guna2GradientButton57.BorderColor = Color.DimGray
        Guna2GradientButton57.BorderRadius = 12
        Guna2Transition1.SetDecoration(Guna2GradientButton57, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2GradientButton57.DisabledState.BorderColor = Color.DarkGray
        Guna2GradientButton57.DisabledState.CustomBorderColor = Color.DarkGray
        Guna2GradientButton57.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        Guna2GradientButton57.DisabledState.FillColor2 = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        Guna2GradientButton57.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        Guna2GradientButton57.Enabled = False
        Guna2GradientButton57.FillColor = Color.FromArgb(CByte(23), CByte(34), CByte(72))
        Guna2GradientButton57.FillColor2 = Color.Chocolate
        Guna2GradientButton57.Font = New Font("Segoe UI", 9F)
        Guna2GradientButton57.ForeColor = Color.White
        Guna2GradientButton57.GradientMode = Drawing2D.LinearGradientMode.Vertical
        Guna2GradientButton57.Location = New Point(705, 385)
        Guna2GradientButton57.Margin = New Padding(2)
        Guna2GradientButton57.Name = "Guna2GradientButton57"
        Guna2GradientButton57.PressedColor = Color.Peru
        Guna2GradientButton57.Size = New Size(186, 41)
        Guna2GradientButton57.TabIndex = 10
        Guna2GradientButton57.Text = "Enregistrer"
        Guna2GradientButton47.BackColor = Color.Transparent
        Guna2GradientButton47.BorderColor = Color.FromArgb(CByte(90), CByte(81), CByte(190))
        Guna2GradientButton47.BorderRadius = 12
        Guna2GradientButton47.BorderThickness = 2
        Guna2Transition1.SetDecoration(Guna2GradientButton47, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2GradientButton47.DisabledState.BorderColor = Color.DarkGray
        Guna2GradientButton47.DisabledState.CustomBorderColor = Color.DarkGray
        Guna2GradientButton47.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        Guna2GradientButton47.DisabledState.FillColor2 = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        Guna2GradientButton47.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        Guna2GradientButton47.FillColor = Color.White
        Guna2GradientButton47.FillColor2 = Color.White
        Guna2GradientButton47.Font = New Font("Century Gothic", 9F)
        Guna2GradientButton47.ForeColor = Color.Black
        Guna2GradientButton47.GradientMode = Drawing2D.LinearGradientMode.ForwardDiagonal
        Guna2GradientButton47.Image = My.Resources.Resources.back
        Guna2GradientButton47.Location = New Point(923, 387)
        Guna2GradientButton47.Margin = New Padding(2)
        Guna2GradientButton47.Name = "Guna2GradientButton47"
        Guna2GradientButton47.PressedColor = Color.Peru
        Guna2GradientButton47.Size = New Size(168, 41)
        Guna2GradientButton47.TabIndex = WM_SETREDRAW
        Guna2GradientButton47.Text = "Annuler"
        T_agent.BackColor = Color.White
        T_agent.Controls.Add(Guna2ImageButton27)
        T_agent.Controls.Add(Guna2GradientButton48)
        T_agent.Controls.Add(btnEnregistrerAgent)
        T_agent.Controls.Add(Panel_fp_agent)
        T_agent.Controls.Add(lblStatusEmpreinte)
        T_agent.Controls.Add(btn_Active_Fp)
        T_agent.Controls.Add(Label13)
        T_agent.Controls.Add(Label178)
        T_agent.Controls.Add(Label175)
        T_agent.Controls.Add(Label157)
        T_agent.Controls.Add(Label177)
        T_agent.Controls.Add(Label174)
        T_agent.Controls.Add(Label159)
        T_agent.Controls.Add(Label161)
        T_agent.Controls.Add(cmbGradeAgent)
        T_agent.Controls.Add(Label170)
        T_agent.Controls.Add(CoSexeAgent)
        T_agent.Controls.Add(txtEmailAgent)
        T_agent.Controls.Add(txtPrenomAgent)
        T_agent.Controls.Add(txtFonctionAgent)
        T_agent.Controls.Add(txtContactAgent)
        T_agent.Controls.Add(txtPostnomAgent)
        T_agent.Controls.Add(txtNomAgent)
        T_agent.Controls.Add(txtIdAgent)
        T_agent.Controls.Add(pbPhoto)
        Guna2Transition1.SetDecoration(T_agent, Guna.UI2.AnimatorNS.DecorationType.None)
        T_agent.Location = New Point(4, 44)
        T_agent.Name = "T_agent"
        T_agent.Padding = New Padding(3)
        T_agent.Size = New Size(1139, 683)
        T_agent.TabIndex = 4
        T_agent.Text = "Agent"
        Guna2ImageButton27.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Guna2ImageButton27.CheckedState.ImageSize = New Size(64, 64)
        Guna2Transition1.SetDecoration(Guna2ImageButton27, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2ImageButton27.HoverState.ImageSize = New Size(35, 35)
        Guna2ImageButton27.Image = My.Resources.Resources.add__3_
        Guna2ImageButton27.ImageOffset = New Point(0, 0)
        Guna2ImageButton27.ImageRotate = 0F
        Guna2ImageButton27.ImageSize = New Size(30, 30)
        Guna2ImageButton27.Location = New Point(348, 36)
        Guna2ImageButton27.Margin = New Padding(2)
        Guna2ImageButton27.Name = "Guna2ImageButton27"
        Guna2ImageButton27.PressedState.ImageSize = New Size(35, 35)
        Guna2ImageButton27.Size = New Size(50, 44)
        Guna2ImageButton27.TabIndex = 138
        Guna2GradientButton48.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Guna2GradientButton48.BackColor = Color.Transparent
        Guna2GradientButton48.BorderColor = Color.DimGray
        Guna2GradientButton48.BorderRadius = 12
        Guna2Transition1.SetDecoration(Guna2GradientButton48, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2GradientButton48.DisabledState.BorderColor = Color.DarkGray
        Guna2GradientButton48.DisabledState.CustomBorderColor = Color.DarkGray
        Guna2GradientButton48.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        Guna2GradientButton48.DisabledState.FillColor2 = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        Guna2GradientButton48.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        Guna2GradientButton48.FillColor = Color.FromArgb(CByte(23), CByte(34), CByte(72))
        Guna2GradientButton48.FillColor2 = Color.SteelBlue
        Guna2GradientButton48.Font = New Font("Segoe UI", 9F)
        Guna2GradientButton48.ForeColor = Color.White
        Guna2GradientButton48.GradientMode = Drawing2D.LinearGradientMode.Vertical
    End Sub
End Class
