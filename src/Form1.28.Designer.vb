Partial Class Form1
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart28()
        Dim Animation5 As Guna.UI2.AnimatorNS.Animation = New Guna.UI2.AnimatorNS.Animation()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(Form1))
        ' 
        ' Label168
        ' 
        Label168.Margin = New Padding(2, 0, 2, 0)
        Label168.Name = "Label168"
        Label168.Size = New Size(63, 20)
        Label168.TabIndex = 131
        Label168.Text = "Section"
        ' 
        ' Guna2GroupBox17
        ' 
        Guna2GroupBox17.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Guna2GroupBox17.BorderColor = Color.SteelBlue
        Guna2GroupBox17.BorderRadius = 12
        Guna2GroupBox17.Controls.Add(Label155)
        Guna2GroupBox17.Controls.Add(ListBox_Section_prog)
        Guna2GroupBox17.Controls.Add(Guna2GradientButton55)
        Guna2GroupBox17.Controls.Add(Guna2ImageButton23)
        Guna2GroupBox17.Controls.Add(txtdenom_section_program)
        Guna2GroupBox17.Controls.Add(btnValider_Section)
        Guna2GroupBox17.Controls.Add(txtidSection_)
        Guna2GroupBox17.Controls.Add(Label172)
        Guna2GroupBox17.CustomBorderColor = Color.SteelBlue
        Guna2GroupBox17.CustomBorderThickness = New Padding(0)
        Guna2Transition1.SetDecoration(Guna2GroupBox17, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2GroupBox17.FillColor = Color.Transparent
        Guna2GroupBox17.Font = New Font("Segoe UI", 12F)
        Guna2GroupBox17.ForeColor = Color.Black
        Guna2GroupBox17.Location = New Point(24, 22)
        Guna2GroupBox17.Margin = New Padding(2)
        Guna2GroupBox17.Name = "Guna2GroupBox17"
        Guna2GroupBox17.Size = New Size(471, 439)
        Guna2GroupBox17.TabIndex = 252
        Guna2GroupBox17.Text = "Création de Sections"
        ' 
        ' Label155
        ' 
        Label155.AutoSize = True
        Label155.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label155, Guna.UI2.AnimatorNS.DecorationType.None)
        Label155.Font = New Font("Century Gothic", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label155.ForeColor = Color.Red
        Label155.Location = New Point(66, 49)
        Label155.Margin = New Padding(2, 0, 2, 0)
        Label155.Name = "Label155"
        Label155.Size = New Size(0, 20)
        Label155.TabIndex = 258
        ' 
        ' ListBox_Section_prog
        ' 
        ListBox_Section_prog.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Guna2Transition1.SetDecoration(ListBox_Section_prog, Guna.UI2.AnimatorNS.DecorationType.None)
        ListBox_Section_prog.FormattingEnabled = True
        ListBox_Section_prog.ItemHeight = 28
        ListBox_Section_prog.Location = New Point(16, 238)
        ListBox_Section_prog.Margin = New Padding(4)
        ListBox_Section_prog.Name = "ListBox_Section_prog"
        ListBox_Section_prog.Size = New Size(438, 172)
        ListBox_Section_prog.TabIndex = 257
        ' 
        ' Guna2GradientButton55
        ' 
        Guna2GradientButton55.BackColor = Color.Transparent
        Guna2GradientButton55.BorderColor = Color.FromArgb(CByte(33), CByte(42), CByte(57))
        Guna2GradientButton55.BorderRadius = 12
        Guna2GradientButton55.BorderThickness = 2
        Guna2Transition1.SetDecoration(Guna2GradientButton55, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2GradientButton55.DisabledState.BorderColor = Color.DarkGray
        Guna2GradientButton55.DisabledState.CustomBorderColor = Color.DarkGray
        Guna2GradientButton55.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        Guna2GradientButton55.DisabledState.FillColor2 = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        Guna2GradientButton55.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        Guna2GradientButton55.FillColor = Color.White
        Guna2GradientButton55.FillColor2 = Color.White
        Guna2GradientButton55.Font = New Font("Century Gothic", 9F)
        Guna2GradientButton55.ForeColor = Color.Black
        Guna2GradientButton55.GradientMode = Drawing2D.LinearGradientMode.ForwardDiagonal
        Guna2GradientButton55.Location = New Point(230, 160)
        Guna2GradientButton55.Margin = New Padding(2)
        Guna2GradientButton55.Name = "Guna2GradientButton55"
        Guna2GradientButton55.PressedColor = Color.Peru
        Guna2GradientButton55.Size = New Size(178, 41)
        Guna2GradientButton55.TabIndex = 3
        Guna2GradientButton55.Text = "Annuler"
        ' 
        ' Guna2ImageButton23
        ' 
        Guna2ImageButton23.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Guna2ImageButton23.CheckedState.ImageSize = New Size(64, 64)
        Guna2Transition1.SetDecoration(Guna2ImageButton23, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2ImageButton23.HoverState.ImageSize = New Size(35, 35)
        Guna2ImageButton23.Image = My.Resources.Resources.add__3_
        Guna2ImageButton23.ImageOffset = New Point(0, 0)
        Guna2ImageButton23.ImageRotate = 0F
        Guna2ImageButton23.ImageSize = New Size(30, 30)
        Guna2ImageButton23.Location = New Point(414, 5)
        Guna2ImageButton23.Margin = New Padding(2)
        Guna2ImageButton23.Name = "Guna2ImageButton23"
        Guna2ImageButton23.PressedState.ImageSize = New Size(35, 35)
        Guna2ImageButton23.Size = New Size(50, 44)
        Guna2ImageButton23.TabIndex = 134
        ' 
        ' txtdenom_section_program
        ' 
        txtdenom_section_program.AcceptsTab = True
        txtdenom_section_program.BorderColor = Color.SlateGray
        txtdenom_section_program.BorderRadius = 6
        txtdenom_section_program.BorderStyle = Drawing2D.DashStyle.Dot
        txtdenom_section_program.Cursor = Cursors.IBeam
        Guna2Transition1.SetDecoration(txtdenom_section_program, Guna.UI2.AnimatorNS.DecorationType.None)
        txtdenom_section_program.DefaultText = ""
        txtdenom_section_program.DisabledState.BorderColor = Color.FromArgb(CByte(208), CByte(208), CByte(208))
        txtdenom_section_program.DisabledState.FillColor = Color.FromArgb(CByte(226), CByte(226), CByte(226))
        txtdenom_section_program.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtdenom_section_program.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtdenom_section_program.Enabled = False
        txtdenom_section_program.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtdenom_section_program.Font = New Font("Segoe UI", 13F)
        txtdenom_section_program.ForeColor = Color.Black
        txtdenom_section_program.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtdenom_section_program.Location = New Point(16, 102)
        txtdenom_section_program.Margin = New Padding(2, 4, 2, 4)
        txtdenom_section_program.Name = "txtdenom_section_program"
        txtdenom_section_program.PlaceholderText = ""
        txtdenom_section_program.SelectedText = ""
        txtdenom_section_program.Size = New Size(391, 39)
        txtdenom_section_program.TabIndex = 1
        ' 
        ' btnValider_Section
        ' 
        btnValider_Section.BackColor = Color.Transparent
        btnValider_Section.BorderColor = Color.DimGray
        btnValider_Section.BorderRadius = 12
        Guna2Transition1.SetDecoration(btnValider_Section, Guna.UI2.AnimatorNS.DecorationType.None)
        btnValider_Section.DisabledState.BorderColor = Color.DarkGray
        btnValider_Section.DisabledState.CustomBorderColor = Color.DarkGray
        btnValider_Section.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnValider_Section.DisabledState.FillColor2 = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnValider_Section.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        btnValider_Section.Enabled = False
        btnValider_Section.FillColor = Color.FromArgb(CByte(23), CByte(34), CByte(72))
        btnValider_Section.FillColor2 = Color.FromArgb(CByte(33), CByte(42), CByte(57))
        btnValider_Section.Font = New Font("Century Gothic", 9F)
        btnValider_Section.ForeColor = Color.White
        btnValider_Section.GradientMode = Drawing2D.LinearGradientMode.Vertical
        btnValider_Section.Location = New Point(16, 160)
        btnValider_Section.Margin = New Padding(2)
        btnValider_Section.Name = "btnValider_Section"
        btnValider_Section.PressedColor = Color.Peru
        btnValider_Section.Size = New Size(178, 41)
        btnValider_Section.TabIndex = 2
        btnValider_Section.Text = "Valider"
        ' 
        ' txtidSection_
        ' 
        txtidSection_.AutoSize = True
        txtidSection_.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(txtidSection_, Guna.UI2.AnimatorNS.DecorationType.None)
        txtidSection_.Font = New Font("Century Gothic", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtidSection_.ForeColor = Color.Black
        txtidSection_.Location = New Point(12, 49)
        txtidSection_.Margin = New Padding(2, 0, 2, 0)
        txtidSection_.Name = "txtidSection_"
        txtidSection_.Size = New Size(33, 20)
        txtidSection_.TabIndex = 128
        txtidSection_.Text = "Réf"
        txtidSection_.Visible = False
        ' 
        ' Label172
        ' 
        Label172.AutoSize = True
        Label172.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label172, Guna.UI2.AnimatorNS.DecorationType.None)
        Label172.Font = New Font("Century Gothic", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label172.ForeColor = Color.Black
        Label172.Location = New Point(12, 78)
        Label172.Margin = New Padding(2, 0, 2, 0)
        Label172.Name = "Label172"
        Label172.Size = New Size(223, 20)
        Label172.TabIndex = 131
        Label172.Text = "Dénommination de la Séction"
        ' 
        ' TabPage31
        ' 
        TabPage31.BackColor = Color.White
        TabPage31.Controls.Add(Guna2ImageButton19)
        TabPage31.Controls.Add(txtIdCours_prog)
        TabPage31.Controls.Add(txtCours_prog)
        TabPage31.Controls.Add(Label160)
        TabPage31.Controls.Add(Guna2ImageButton24)
        TabPage31.Controls.Add(btnAjouter_cours_prog)
        TabPage31.Controls.Add(ListBox_cours_prog)
        TabPage31.Controls.Add(btnSupprimer_cours_prog)
        TabPage31.Controls.Add(Guna2GradientButton51)
        TabPage31.Controls.Add(Label162)
        Guna2Transition1.SetDecoration(TabPage31, Guna.UI2.AnimatorNS.DecorationType.None)
        TabPage31.ImageIndex = 4
        TabPage31.Location = New Point(4, 44)
        TabPage31.Margin = New Padding(2)
        TabPage31.Name = "TabPage31"
        TabPage31.Padding = New Padding(2)
        TabPage31.Size = New Size(1016, 491)
        TabPage31.TabIndex = 1
        TabPage31.Text = "Creation des cours"
        ' 
        ' Guna2ImageButton19
        ' 
        Guna2ImageButton19.CheckedState.ImageSize = New Size(64, 64)
        Guna2Transition1.SetDecoration(Guna2ImageButton19, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2ImageButton19.HoverState.ImageSize = New Size(30, 30)
        Guna2ImageButton19.Image = My.Resources.Resources.sync
        Guna2ImageButton19.ImageOffset = New Point(0, 0)
        Guna2ImageButton19.ImageRotate = 0F
        Guna2ImageButton19.ImageSize = New Size(25, 25)
        Guna2ImageButton19.Location = New Point(912, 39)
        Guna2ImageButton19.Margin = New Padding(2)
        Guna2ImageButton19.Name = "Guna2ImageButton19"
        Guna2ImageButton19.PressedState.ImageSize = New Size(30, 30)
        Guna2ImageButton19.Size = New Size(62, 50)
        Guna2ImageButton19.TabIndex = 4
        ' 
        ' txtIdCours_prog
        ' 
        txtIdCours_prog.AutoSize = True
        txtIdCours_prog.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(txtIdCours_prog, Guna.UI2.AnimatorNS.DecorationType.None)
        txtIdCours_prog.Font = New Font("Century Gothic", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtIdCours_prog.ForeColor = Color.Black
        txtIdCours_prog.Location = New Point(136, 16)
        txtIdCours_prog.Margin = New Padding(2, 0, 2, 0)
        txtIdCours_prog.Name = "txtIdCours_prog"
        txtIdCours_prog.Size = New Size(33, 20)
        txtIdCours_prog.TabIndex = 250
        txtIdCours_prog.Text = "Réf"
        txtIdCours_prog.Visible = False
        ' 
        ' txtCours_prog
        ' 
        txtCours_prog.BackColor = Color.Transparent
        txtCours_prog.BorderColor = Color.Silver
        txtCours_prog.BorderRadius = 8
        txtCours_prog.Cursor = Cursors.IBeam
        Guna2Transition1.SetDecoration(txtCours_prog, Guna.UI2.AnimatorNS.DecorationType.None)
        txtCours_prog.DefaultText = ""
        txtCours_prog.DisabledState.BorderColor = Color.FromArgb(CByte(208), CByte(208), CByte(208))
        txtCours_prog.DisabledState.FillColor = Color.FromArgb(CByte(226), CByte(226), CByte(226))
        txtCours_prog.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtCours_prog.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtCours_prog.Enabled = False
        txtCours_prog.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtCours_prog.FocusedState.ForeColor = Color.Chocolate
        txtCours_prog.Font = New Font("Segoe UI", 10F)
        txtCours_prog.ForeColor = Color.Chocolate
        txtCours_prog.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtCours_prog.Location = New Point(26, 45)
        txtCours_prog.Margin = New Padding(5, 8, 5, 8)
        txtCours_prog.Name = "txtCours_prog"
        txtCours_prog.PlaceholderForeColor = Color.DarkGray
        txtCours_prog.PlaceholderText = ""
        txtCours_prog.SelectedText = ""
        txtCours_prog.Size = New Size(370, 41)
        txtCours_prog.TabIndex = 1
        ' 
        ' Label160
        ' 
        Label160.AutoSize = True
        Label160.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label160, Guna.UI2.AnimatorNS.DecorationType.None)
        Label160.Font = New Font("Century Gothic", 10.2F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label160.ForeColor = Color.Black
        Label160.Location = New Point(25, 16)
        Label160.Margin = New Padding(2, 0, 2, 0)
        Label160.Name = "Label160"
        Label160.Size = New Size(57, 21)
        Label160.TabIndex = 244
        Label160.Text = "Cours"
        ' 
        ' Guna2ImageButton24
        ' 
        Guna2ImageButton24.CheckedState.ImageSize = New Size(64, 64)
        Guna2Transition1.SetDecoration(Guna2ImageButton24, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2ImageButton24.HoverState.ImageSize = New Size(35, 35)
        Guna2ImageButton24.Image = My.Resources.Resources.add__3_
        Guna2ImageButton24.ImageOffset = New Point(0, 0)
        Guna2ImageButton24.ImageRotate = 0F
        Guna2ImageButton24.ImageSize = New Size(30, 30)
        Guna2ImageButton24.Location = New Point(404, 45)
        Guna2ImageButton24.Margin = New Padding(2)
        Guna2ImageButton24.Name = "Guna2ImageButton24"
        Guna2ImageButton24.PressedState.ImageSize = New Size(35, 35)
        Guna2ImageButton24.Size = New Size(50, 44)
        Guna2ImageButton24.TabIndex = 0
        ' 
        ' btnAjouter_cours_prog
        ' 
        btnAjouter_cours_prog.BackColor = Color.Transparent
        btnAjouter_cours_prog.BorderColor = Color.DimGray
        btnAjouter_cours_prog.BorderRadius = 12
        Guna2Transition1.SetDecoration(btnAjouter_cours_prog, Guna.UI2.AnimatorNS.DecorationType.None)
        btnAjouter_cours_prog.DisabledState.BorderColor = Color.DarkGray
        btnAjouter_cours_prog.DisabledState.CustomBorderColor = Color.DarkGray
        btnAjouter_cours_prog.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnAjouter_cours_prog.DisabledState.FillColor2 = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnAjouter_cours_prog.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        btnAjouter_cours_prog.Enabled = False
        btnAjouter_cours_prog.FillColor = Color.FromArgb(CByte(23), CByte(34), CByte(72))
        btnAjouter_cours_prog.FillColor2 = Color.FromArgb(CByte(90), CByte(81), CByte(190))
        btnAjouter_cours_prog.Font = New Font("Century Gothic", 9F)
        btnAjouter_cours_prog.ForeColor = Color.White
        btnAjouter_cours_prog.GradientMode = Drawing2D.LinearGradientMode.Vertical
        btnAjouter_cours_prog.Image = My.Resources.Resources.plus
        btnAjouter_cours_prog.ImageSize = New Size(15, 15)
        btnAjouter_cours_prog.Location = New Point(511, 45)
        btnAjouter_cours_prog.Margin = New Padding(2)
        btnAjouter_cours_prog.Name = "btnAjouter_cours_prog"
        btnAjouter_cours_prog.PressedColor = Color.Peru
        btnAjouter_cours_prog.Size = New Size(178, 41)
        btnAjouter_cours_prog.TabIndex = 2
        btnAjouter_cours_prog.Text = "    Ajouter"
        ' 
        ' ListBox_cours_prog
        ' 
        ListBox_cours_prog.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Guna2Transition1.SetDecoration(ListBox_cours_prog, Guna.UI2.AnimatorNS.DecorationType.None)
        ListBox_cours_prog.Font = New Font("Microsoft Sans Serif", 11F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        ListBox_cours_prog.FormattingEnabled = True
        ListBox_cours_prog.ItemHeight = 22
        ListBox_cours_prog.Items.AddRange(New Object() {"Francais", "Mathematique", "Histoire", "Géographie", "Educ. à la vie", "Civisme", "Informatique", "chimie", "Biologie", "Sociologie"})
        ListBox_cours_prog.Location = New Point(26, 140)
        ListBox_cours_prog.Margin = New Padding(4)
        ListBox_cours_prog.Name = "ListBox_cours_prog"
        ListBox_cours_prog.Size = New Size(954, 334)
        ListBox_cours_prog.TabIndex = 110
        ' 
        ' btnSupprimer_cours_prog
        ' 
        btnSupprimer_cours_prog.BackColor = Color.Transparent
        btnSupprimer_cours_prog.BorderColor = Color.FromArgb(CByte(90), CByte(81), CByte(190))
        btnSupprimer_cours_prog.BorderRadius = 12
        btnSupprimer_cours_prog.BorderThickness = 2
        Guna2Transition1.SetDecoration(btnSupprimer_cours_prog, Guna.UI2.AnimatorNS.DecorationType.None)
        btnSupprimer_cours_prog.DisabledState.BorderColor = Color.DarkGray
        btnSupprimer_cours_prog.DisabledState.CustomBorderColor = Color.DarkGray
        btnSupprimer_cours_prog.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnSupprimer_cours_prog.DisabledState.FillColor2 = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        btnSupprimer_cours_prog.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        btnSupprimer_cours_prog.Enabled = False
        btnSupprimer_cours_prog.FillColor = Color.White
        btnSupprimer_cours_prog.FillColor2 = Color.White
        btnSupprimer_cours_prog.Font = New Font("Century Gothic", 9F)
        btnSupprimer_cours_prog.ForeColor = Color.Red
        btnSupprimer_cours_prog.GradientMode = Drawing2D.LinearGradientMode.ForwardDiagonal
        btnSupprimer_cours_prog.Location = New Point(706, 45)
        btnSupprimer_cours_prog.Margin = New Padding(2)
        btnSupprimer_cours_prog.Name = "btnSupprimer_cours_prog"
        btnSupprimer_cours_prog.PressedColor = Color.Peru
        btnSupprimer_cours_prog.Size = New Size(178, 41)
        btnSupprimer_cours_prog.TabIndex = 3
        btnSupprimer_cours_prog.Text = "Supprimer"
        ' 
        ' Guna2GradientButton51
        ' 
        Guna2GradientButton51.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Guna2GradientButton51.BackColor = Color.Transparent
        Guna2GradientButton51.BorderColor = Color.DimGray
        Guna2GradientButton51.BorderRadius = 12
        Guna2Transition1.SetDecoration(Guna2GradientButton51, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2GradientButton51.DisabledState.BorderColor = Color.DarkGray
        Guna2GradientButton51.DisabledState.CustomBorderColor = Color.DarkGray
        Guna2GradientButton51.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        Guna2GradientButton51.DisabledState.FillColor2 = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        Guna2GradientButton51.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        Guna2GradientButton51.Enabled = False
        Guna2GradientButton51.FillColor = Color.FromArgb(CByte(23), CByte(34), CByte(72))
        Guna2GradientButton51.FillColor2 = Color.FromArgb(CByte(90), CByte(81), CByte(190))
        Guna2GradientButton51.Font = New Font("Century Gothic", 9F)
        Guna2GradientButton51.ForeColor = Color.White
        Guna2GradientButton51.GradientMode = Drawing2D.LinearGradientMode.Vertical
        Guna2GradientButton51.Location = New Point(738, 665)
        Guna2GradientButton51.Margin = New Padding(2)
        Guna2GradientButton51.Name = "Guna2GradientButton51"
        Guna2GradientButton51.PressedColor = Color.Peru
        Guna2GradientButton51.Size = New Size(178, 41)
        Guna2GradientButton51.TabIndex = 102
        Guna2GradientButton51.Text = "Valider"
        ' 
        ' Label162
        ' 
        Label162.AutoSize = True
        Label162.BackColor = Color.Transparent
        Guna2Transition1.SetDecoration(Label162, Guna.UI2.AnimatorNS.DecorationType.None)
        Label162.Font = New Font("Century Gothic", 14F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label162.ForeColor = Color.Black
        Label162.Location = New Point(25, 108)
        Label162.Margin = New Padding(2, 0, 2, 0)
        Label162.Name = "Label162"
        Label162.Size = New Size(234, 28)
        Label162.TabIndex = 98
        Label162.Text = "Cours Programmés"
        ' 
        ' Guna2Elipse1
        ' 
        Guna2Elipse1.BorderRadius = 25
        ' 
        ' Guna2AnimateWindow1
        ' 
        Guna2AnimateWindow1.AnimationType = Guna.UI2.WinForms.Guna2AnimateWindow.AnimateWindowType.AW_BLEND
        Guna2AnimateWindow1.Interval = 5000
        ' 
        ' OpenFileDialog1
        ' 
        OpenFileDialog1.FileName = "OpenFileDialog1"
        OpenFileDialog1.Title = "Choisir une photo"
        ' 
        ' OpenFileDialog2
        ' 
        OpenFileDialog2.FileName = "OpenFileDialog2"
        OpenFileDialog2.Title = "Choisir un fichier PDF"
        ' 
        ' Guna2GradientPanel3
        ' 
        Guna2GradientPanel3.Controls.Add(Panel2)
        Guna2Transition1.SetDecoration(Guna2GradientPanel3, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2GradientPanel3.Dock = DockStyle.Top
        Guna2GradientPanel3.FillColor = Color.FromArgb(CByte(33), CByte(42), CByte(57))
        Guna2GradientPanel3.FillColor2 = Color.FromArgb(CByte(33), CByte(42), CByte(65))
        Guna2GradientPanel3.Location = New Point(0, 0)
        Guna2GradientPanel3.Margin = New Padding(2)
        Guna2GradientPanel3.Name = "Guna2GradientPanel3"
        Guna2GradientPanel3.Size = New Size(1531, 60)
        Guna2GradientPanel3.TabIndex = 184
        ' 
        ' Guna2VScrollBar2
        ' 
        Guna2VScrollBar2.AutoRoundedCorners = True
        Guna2VScrollBar2.BindingContainer = dtgv_delib
        Guna2VScrollBar2.BorderRadius = 8
        Guna2Transition1.SetDecoration(Guna2VScrollBar2, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2VScrollBar2.FillColor = Color.White
        Guna2VScrollBar2.InUpdate = False
        Guna2VScrollBar2.LargeChange = 10
        Guna2VScrollBar2.Location = New Point(940, 71)
        Guna2VScrollBar2.Margin = New Padding(2)
        Guna2VScrollBar2.Minimum = 1
        Guna2VScrollBar2.Name = "Guna2VScrollBar2"
        Guna2VScrollBar2.ScrollbarSize = 18
        Guna2VScrollBar2.Size = New Size(18, 343)
        Guna2VScrollBar2.TabIndex = 256
        Guna2VScrollBar2.ThumbStyle = Guna.UI2.WinForms.Enums.ThumbStyle.Straight
        Guna2VScrollBar2.Value = 1
        ' 
        ' ContextMenuStrip1
        ' 
        Guna2Transition1.SetDecoration(ContextMenuStrip1, Guna.UI2.AnimatorNS.DecorationType.None)
        ContextMenuStrip1.ImageScalingSize = New Size(20, 20)
        ContextMenuStrip1.Items.AddRange(New ToolStripItem() {SeConnecterEntantQuAdminSeniorToolStripMenuItem})
        ContextMenuStrip1.Name = "ContextMenuStrip1"
        ContextMenuStrip1.Size = New Size(373, 28)
        ' 
        ' SeConnecterEntantQuAdminSeniorToolStripMenuItem
        ' 
        SeConnecterEntantQuAdminSeniorToolStripMenuItem.Name = "SeConnecterEntantQuAdminSeniorToolStripMenuItem"
        SeConnecterEntantQuAdminSeniorToolStripMenuItem.ShortcutKeys = CType((Keys.Alt Or Keys.S), Keys)
        SeConnecterEntantQuAdminSeniorToolStripMenuItem.Size = New Size(372, 24)
        SeConnecterEntantQuAdminSeniorToolStripMenuItem.Text = "Se Connecter entant qu''Admin senior"
        ' 
        ' Guna2ShadowForm1
        ' 
        Guna2ShadowForm1.TargetForm = Me
        ' 
        ' Guna2Transition1
        ' 
        Guna2Transition1.Cursor = Nothing
        Animation5.AnimateOnlyDifferences = True
        Animation5.BlindCoeff = CType(resources.GetObject("Animation5.BlindCoeff"), PointF)
        Animation5.LeafCoeff = 0F
        Animation5.MaxTime = 1F
        Animation5.MinTime = 0F
        Animation5.MosaicCoeff = CType(resources.GetObject("Animation5.MosaicCoeff"), PointF)
        Animation5.MosaicShift = CType(resources.GetObject("Animation5.MosaicShift"), PointF)
        Animation5.MosaicSize = 0
        Animation5.Padding = New Padding(0)
        Animation5.RotateCoeff = 0F
        Animation5.RotateLimit = 0F
        Animation5.ScaleCoeff = CType(resources.GetObject("Animation5.ScaleCoeff"), PointF)
        Animation5.SlideCoeff = CType(resources.GetObject("Animation5.SlideCoeff"), PointF)
        Animation5.TimeCoeff = 0F
        Animation5.TransparencyCoeff = 0F
        Guna2Transition1.DefaultAnimation = Animation5
        ' 
        ' Form1
        ' 
        AutoScaleDimensions = New SizeF(120F, 120F)
        AutoScaleMode = AutoScaleMode.Dpi
        BackColor = SystemColors.Control
        ClientSize = New Size(1531, 906)
        ContextMenuStrip = ContextMenuStrip1
        Controls.Add(Guna2GradientPanel3)
        Controls.Add(PanelchildreenForm)
        Guna2Transition1.SetDecoration(Me, Guna.UI2.AnimatorNS.DecorationType.None)
        FormBorderStyle = FormBorderStyle.None
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        Margin = New Padding(2)
        Name = "Form1"
        StartPosition = FormStartPosition.CenterScreen
        Text = " "
        Panel2.ResumeLayout(False)
        Panel2.PerformLayout()
        CType(PictureBox2, ComponentModel.ISupportInitialize).EndInit()
        PanelchildreenForm.ResumeLayout(False)
        PanelchildreenForm.PerformLayout()
        Menu_.ResumeLayout(False)
        T_Dashboard.ResumeLayout(False)
        PalnelHom.ResumeLayout(False)
        TableLayoutPanel3.ResumeLayout(False)
        Guna2CustomGradientPanel3.ResumeLayout(False)
        Guna2CustomGradientPanel3.PerformLayout()
        CType(PictureBox1, ComponentModel.ISupportInitialize).EndInit()
        Guna2CustomGradientPanel5.ResumeLayout(False)
        CType(Chart3, ComponentModel.ISupportInitialize).EndInit()
        Guna2CustomGradientPanel2.ResumeLayout(False)
        Guna2CustomGradientPanel2.PerformLayout()
        CType(PictureBox3, ComponentModel.ISupportInitialize).EndInit()
        Guna2CustomGradientPanel4.ResumeLayout(False)
        Guna2CustomGradientPanel4.PerformLayout()
        CType(PictureBox5, ComponentModel.ISupportInitialize).EndInit()
        panel_hom.ResumeLayout(False)
        Guna2CustomGradientPanel6.ResumeLayout(False)
        CType(Chart4, ComponentModel.ISupportInitialize).EndInit()
        Guna2Panel5.ResumeLayout(False)
        CType(Chart2, ComponentModel.ISupportInitialize).EndInit()
        Guna2GradientPanel1.ResumeLayout(False)
        CType(PictureBox4, ComponentModel.ISupportInitialize).EndInit()
        Guna2CustomGradientPanel1.ResumeLayout(False)
        Guna2CustomGradientPanel1.PerformLayout()
        CType(Photo_profil_user, ComponentModel.ISupportInitialize).EndInit()
        T_Administration.ResumeLayout(False)
        Panel1.ResumeLayout(False)
        Menu_S.ResumeLayout(False)
        T_Inscription.ResumeLayout(False)
        Guna2GroupBox1.ResumeLayout(False)
        Guna2Panel8.ResumeLayout(False)
        Guna2Panel8.PerformLayout()
        CType(Pic_QR_E, ComponentModel.ISupportInitialize).EndInit()
        Panel_identité_E_Ins.ResumeLayout(False)
        Panel_identité_E_Ins.PerformLayout()
        Panel3.ResumeLayout(False)
        Panel3.PerformLayout()
        CType(photo, ComponentModel.ISupportInitialize).EndInit()
        Panel_emprint.ResumeLayout(False)
        Panel_emprint.PerformLayout()
        T_Admission.ResumeLayout(False)
        Guna2GroupBox2.ResumeLayout(False)
        Guna2GroupBox2.PerformLayout()
        CType(PictureBox6, ComponentModel.ISupportInitialize).EndInit()
        Guna2Panel18.ResumeLayout(False)
        Panel6.ResumeLayout(False)
        Panel6.PerformLayout()
        Guna2Panel17.ResumeLayout(False)
        Guna2Panel17.PerformLayout()
        CType(PhotoE_Ad, ComponentModel.ISupportInitialize).EndInit()
        Guna2GroupBox3.ResumeLayout(False)
        Guna2GroupBox3.PerformLayout()
        T_Stat.ResumeLayout(False)
        T_Stat.PerformLayout()
        CType(Chart1, ComponentModel.ISupportInitialize).EndInit()
        T_Palmares.ResumeLayout(False)
        Guna2TabControl2.ResumeLayout(False)
        TabPage3.ResumeLayout(False)
        TabPage3.PerformLayout()
        CType(dtgv_P, ComponentModel.ISupportInitialize).EndInit()
        Panel7.ResumeLayout(False)
        Panel7.PerformLayout()
        TabPage4.ResumeLayout(False)
        TabPage4.PerformLayout()
        CType(dtgv_Ecole_p, ComponentModel.ISupportInitialize).EndInit()
        T_Discipline.ResumeLayout(False)
        T_Discipline.PerformLayout()
        CType(dtgv__disc, ComponentModel.ISupportInitialize).EndInit()
        T_Carte_E.ResumeLayout(False)
        Guna2Panel16.ResumeLayout(False)
        Panel10.ResumeLayout(False)
        Panel10.PerformLayout()
        Guna2Panel1.ResumeLayout(False)
        Guna2Panel1.PerformLayout()
        Guna2Panel3.ResumeLayout(False)
        tableLayoutPanel1.ResumeLayout(False)
        tableLayoutPanel1.PerformLayout()
        CType(picPhoto, ComponentModel.ISupportInitialize).EndInit()
        T_Finance.ResumeLayout(False)
        Guna2Panel2.ResumeLayout(False)
        Guna2TabControl1.ResumeLayout(False)
        TabPage22.ResumeLayout(False)
        Guna2Panel20.ResumeLayout(False)
        Guna2Panel20.PerformLayout()
        Guna2Panel19.ResumeLayout(False)
        Guna2Panel19.PerformLayout()
        Gb_paiement.ResumeLayout(False)
        Gb_paiement.PerformLayout()
        Guna2Panel7.ResumeLayout(False)
        Panel8.ResumeLayout(False)
        Panel8.PerformLayout()
        TabPage2.ResumeLayout(False)
        CType(dtgv_JRecu, ComponentModel.ISupportInitialize).EndInit()
        Guna2Panel6.ResumeLayout(False)
        Guna2Panel6.PerformLayout()
        TabPage23.ResumeLayout(False)
        TabPage23.PerformLayout()
        TabPage7.ResumeLayout(False)
        TabPage7.PerformLayout()
        Guna2GroupBox13.ResumeLayout(False)
        Guna2GroupBox13.PerformLayout()
        T_communication.ResumeLayout(False)
        T_communication.PerformLayout()
        CType(dtgv_comm, ComponentModel.ISupportInitialize).EndInit()
        panel_txtmessage.ResumeLayout(False)
        Guna2GroupBox9.ResumeLayout(False)
        Guna2GroupBox9.PerformLayout()
        T_cotation.ResumeLayout(False)
        Panel4.ResumeLayout(False)
        Guna2TabControl3.ResumeLayout(False)
        TabPage12.ResumeLayout(False)
        Guna2GroupBox14.ResumeLayout(False)
        CType(dtgv_cotation, ComponentModel.ISupportInitialize).EndInit()
        Guna2GroupBox4.ResumeLayout(False)
        Guna2GroupBox4.PerformLayout()
        MenuStrip3.ResumeLayout(False)
        MenuStrip3.PerformLayout()
        TabPage13.ResumeLayout(False)
        Guna2GroupBox20.ResumeLayout(False)
        CType(dtgv_cote, ComponentModel.ISupportInitialize).EndInit()
        Guna2Panel12.ResumeLayout(False)
        Guna2Panel12.PerformLayout()
        T_Deliberation.ResumeLayout(False)
        Panel5.ResumeLayout(False)
        Menu_Delib_Ind.ResumeLayout(False)
        T_Delib.ResumeLayout(False)
        Guna2GroupBox7.ResumeLayout(False)
        Guna2GroupBox7.PerformLayout()
        CType(dtgv_delib, ComponentModel.ISupportInitialize).EndInit()
        CType(dtgv_pourcent_delib, ComponentModel.ISupportInitialize).EndInit()
        MenuStrip4.ResumeLayout(False)
        MenuStrip4.PerformLayout()
        T_List_proclamation.ResumeLayout(False)
        Menu_Procl.ResumeLayout(False)
        T_Deliberation_Sec.ResumeLayout(False)
        T_Deliberation_Sec.PerformLayout()
        CType(dtgv_procl, ComponentModel.ISupportInitialize).EndInit()
        T_Deliberation_Prim.ResumeLayout(False)
        T_Deliberation_Prim.PerformLayout()
        CType(dtgv_procl_primaire, ComponentModel.ISupportInitialize).EndInit()
        TabPage6.ResumeLayout(False)
        TabPage6.PerformLayout()
        T_Bulletin_H.ResumeLayout(False)
        T_Bulletin_H.PerformLayout()
        T_Presence.ResumeLayout(False)
        Guna2TabControl8.ResumeLayout(False)
        TabPage8.ResumeLayout(False)
        TableLayoutPanel2.ResumeLayout(False)
        CType(dgvPresence, ComponentModel.ISupportInitialize).EndInit()
        TabPage9.ResumeLayout(False)
        TabPage9.PerformLayout()
        CType(dgvAlertes, ComponentModel.ISupportInitialize).EndInit()
        T_Parametres.ResumeLayout(False)
        Guna2GradientPanel2.ResumeLayout(False)
        tabcontole_.ResumeLayout(False)
        TabPage14.ResumeLayout(False)
        TabPage14.PerformLayout()
        CType(dtgv_User, ComponentModel.ISupportInitialize).EndInit()
        CType(Photo_user, ComponentModel.ISupportInitialize).EndInit()
        TabPage15.ResumeLayout(False)
        Guna2Panel15.ResumeLayout(False)
        Guna2Panel15.PerformLayout()
        GB_Admin.ResumeLayout(False)
        GB_Admin.PerformLayout()
        Guna2GroupBox6.ResumeLayout(False)
        Guna2GroupBox6.PerformLayout()
        TabPage16.ResumeLayout(False)
        Guna2GroupBox21.ResumeLayout(False)
        CType(dtgv_trace, ComponentModel.ISupportInitialize).EndInit()
        Guna2Panel14.ResumeLayout(False)
        Guna2Panel14.PerformLayout()
        TabPage17.ResumeLayout(False)
        Guna2TabControl4.ResumeLayout(False)
        TabPage18.ResumeLayout(False)
        TabPage18.PerformLayout()
        TabPage19.ResumeLayout(False)
        TabPage19.PerformLayout()
        TabPage20.ResumeLayout(False)
        TabPage20.PerformLayout()
        Guna2GroupBox8.ResumeLayout(False)
        Guna2GroupBox8.PerformLayout()
        Guna2GroupBox5.ResumeLayout(False)
        Guna2GroupBox5.PerformLayout()
        TabPage21.ResumeLayout(False)
        Guna2Panel13.ResumeLayout(False)
        Panel9.ResumeLayout(False)
        Panel9.PerformLayout()
        Guna2GroupBox18.ResumeLayout(False)
        Guna2GroupBox18.PerformLayout()
        CType(Photo_E_Reor, ComponentModel.ISupportInitialize).EndInit()
        Guna2GroupBox19.ResumeLayout(False)
        Guna2GroupBox19.PerformLayout()
        T_agent.ResumeLayout(False)
        T_agent.PerformLayout()
        Panel_fp_agent.ResumeLayout(False)
        CType(pbPhoto, ComponentModel.ISupportInitialize).EndInit()
        T_Carte_agent.ResumeLayout(False)
        Guna2Panel11.ResumeLayout(False)
        Panel11.ResumeLayout(False)
        Panel11.PerformLayout()
        Guna2Panel9.ResumeLayout(False)
        Guna2Panel9.PerformLayout()
        Guna2Panel10.ResumeLayout(False)
        TableLayoutPanel4.ResumeLayout(False)
        TableLayoutPanel4.PerformLayout()
        CType(Photo_agent_C, ComponentModel.ISupportInitialize).EndInit()
        TabPage1.ResumeLayout(False)
        InfoEcole_panel.ResumeLayout(False)
        InfoEcole_panel.PerformLayout()
        Guna2GroupBox23.ResumeLayout(False)
        CType(PCouverture, ComponentModel.ISupportInitialize).EndInit()
        Guna2GroupBox22.ResumeLayout(False)
        CType(PLogo, ComponentModel.ISupportInitialize).EndInit()
        T_Rapport.ResumeLayout(False)
        Guna2Panel4.ResumeLayout(False)
        Guna2TabControl6.ResumeLayout(False)
        TabPage26.ResumeLayout(False)
        Guna2GroupBox10.ResumeLayout(False)
        Guna2GroupBox10.PerformLayout()
        GB_Raison_.ResumeLayout(False)
        GB_Raison_.PerformLayout()
        GB_Choix_Caisse.ResumeLayout(False)
        GB_Choix_Caisse.PerformLayout()
        TabPage27.ResumeLayout(False)
        Guna2GroupBox11.ResumeLayout(False)
        Guna2GroupBox11.PerformLayout()
        GB_Specifier_Caisse.ResumeLayout(False)
        GB_Specifier_Caisse.PerformLayout()
        Guna2GroupBox12.ResumeLayout(False)
        Guna2GroupBox12.PerformLayout()
        T_Configuration.ResumeLayout(False)
        Menu_Config_beltarix.ResumeLayout(False)
        T_Recensement.ResumeLayout(False)
        T_Recensement.PerformLayout()
        CType(dtgv_Ecole_, ComponentModel.ISupportInitialize).EndInit()
        CType(logo, ComponentModel.ISupportInitialize).EndInit()
        T_First_User.ResumeLayout(False)
        T_First_User.PerformLayout()
        CType(dtgv_User_conf, ComponentModel.ISupportInitialize).EndInit()
        CType(photo_user_conf, ComponentModel.ISupportInitialize).EndInit()
        T_Reab.ResumeLayout(False)
        T_Reab.PerformLayout()
        CType(dtgv_GH, ComponentModel.ISupportInitialize).EndInit()
        T_Reglage_beltarix.ResumeLayout(False)
        Menu_Reglage_beltarix.ResumeLayout(False)
        T_Utilisateur_beltarix.ResumeLayout(False)
        T_Utilisateur_beltarix.PerformLayout()
        CType(dtgv_user_beltarix, ComponentModel.ISupportInitialize).EndInit()
        CType(photo_user_beltarix, ComponentModel.ISupportInitialize).EndInit()
        T_Acces_beltarix.ResumeLayout(False)
        T_Acces_beltarix.PerformLayout()
        Gb_reglage.ResumeLayout(False)
        Gb_reglage.PerformLayout()
        Guna2GroupBox15.ResumeLayout(False)
        Guna2GroupBox15.PerformLayout()
        T_historique_beltarix.ResumeLayout(False)
        T_historique_beltarix.PerformLayout()
        CType(dtgv_users_beltarix, ComponentModel.ISupportInitialize).EndInit()
        T_Programmes_beltarix.ResumeLayout(False)
        Guna2TabControl10.ResumeLayout(False)
        TabPage30.ResumeLayout(False)
        Guna2GroupBox16.ResumeLayout(False)
        Guna2GroupBox16.PerformLayout()
        Guna2GroupBox17.ResumeLayout(False)
        Guna2GroupBox17.PerformLayout()
        TabPage31.ResumeLayout(False)
        TabPage31.PerformLayout()
        Guna2GradientPanel3.ResumeLayout(False)
        ContextMenuStrip1.ResumeLayout(False)
        ResumeLayout(False)
    End Sub
End Class
