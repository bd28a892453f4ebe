<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmChoix_Ecole
    Inherits System.Windows.Forms.Form

    'Form surcharge la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmChoix_Ecole))
        Me.GB_Admin = New Guna.UI2.WinForms.Guna2GroupBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Guna2ImageButton8 = New Guna.UI2.WinForms.Guna2ImageButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CoCycle = New Guna.UI2.WinForms.Guna2ComboBox()
        Me.coEcole = New Guna.UI2.WinForms.Guna2TextBox()
        Me.Progress_B = New Guna.UI2.WinForms.Guna2ProgressBar()
        Me.btnModifier_user = New Guna.UI2.WinForms.Guna2GradientButton()
        Me.btnValider_user = New Guna.UI2.WinForms.Guna2GradientButton()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.coannee_scolaire = New Guna.UI2.WinForms.Guna2ComboBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Guna2ShadowPanel1 = New Guna.UI2.WinForms.Guna2ShadowPanel()
        Me.GB_Admin.SuspendLayout()
        Me.Guna2ShadowPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GB_Admin
        '
        Me.GB_Admin.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GB_Admin.BorderColor = System.Drawing.Color.White
        Me.GB_Admin.BorderRadius = 12
        Me.GB_Admin.Controls.Add(Me.CheckBox1)
        Me.GB_Admin.Controls.Add(Me.Guna2ImageButton8)
        Me.GB_Admin.Controls.Add(Me.Label2)
        Me.GB_Admin.Controls.Add(Me.CoCycle)
        Me.GB_Admin.Controls.Add(Me.coEcole)
        Me.GB_Admin.Controls.Add(Me.Progress_B)
        Me.GB_Admin.Controls.Add(Me.btnModifier_user)
        Me.GB_Admin.Controls.Add(Me.btnValider_user)
        Me.GB_Admin.Controls.Add(Me.Label35)
        Me.GB_Admin.Controls.Add(Me.Label1)
        Me.GB_Admin.Controls.Add(Me.Label34)
        Me.GB_Admin.Controls.Add(Me.coannee_scolaire)
        Me.GB_Admin.CustomBorderColor = System.Drawing.Color.SteelBlue
        Me.GB_Admin.CustomBorderThickness = New System.Windows.Forms.Padding(0)
        Me.GB_Admin.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.GB_Admin.ForeColor = System.Drawing.Color.White
        Me.GB_Admin.Location = New System.Drawing.Point(26, 37)
        Me.GB_Admin.Margin = New System.Windows.Forms.Padding(2)
        Me.GB_Admin.Name = "GB_Admin"
        Me.GB_Admin.Size = New System.Drawing.Size(759, 612)
        Me.GB_Admin.TabIndex = 249
        Me.GB_Admin.Text = "Administration"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.CheckBox1.ForeColor = System.Drawing.Color.Black
        Me.CheckBox1.Location = New System.Drawing.Point(109, 416)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(186, 29)
        Me.CheckBox1.TabIndex = 260
        Me.CheckBox1.Text = "Retenir mon choix"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Guna2ImageButton8
        '
        Me.Guna2ImageButton8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2ImageButton8.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2ImageButton8.HoverState.ImageSize = New System.Drawing.Size(35, 35)
        Me.Guna2ImageButton8.Image = My.Resources.Resources.reload
        Me.Guna2ImageButton8.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton8.ImageRotate = 0!
        Me.Guna2ImageButton8.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton8.Location = New System.Drawing.Point(690, 11)
        Me.Guna2ImageButton8.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ImageButton8.Name = "Guna2ImageButton8"
        Me.Guna2ImageButton8.PressedState.ImageSize = New System.Drawing.Size(35, 35)
        Me.Guna2ImageButton8.Size = New System.Drawing.Size(50, 44)
        Me.Guna2ImageButton8.TabIndex = 259
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(108, 246)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 21)
        Me.Label2.TabIndex = 258
        Me.Label2.Text = "Cycle "
        '
        'CoCycle
        '
        Me.CoCycle.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CoCycle.BackColor = System.Drawing.Color.Transparent
        Me.CoCycle.BorderColor = System.Drawing.Color.DarkGray
        Me.CoCycle.BorderRadius = 8
        Me.CoCycle.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CoCycle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CoCycle.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CoCycle.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CoCycle.FocusedState.FillColor = System.Drawing.Color.Transparent
        Me.CoCycle.FocusedState.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoCycle.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold)
        Me.CoCycle.ForeColor = System.Drawing.Color.Chocolate
        Me.CoCycle.ItemHeight = 30
        Me.CoCycle.Items.AddRange(New Object() {"Primaire", "Sécondaire"})
        Me.CoCycle.ItemsAppearance.BackColor = System.Drawing.Color.White
        Me.CoCycle.ItemsAppearance.ForeColor = System.Drawing.Color.Black
        Me.CoCycle.Location = New System.Drawing.Point(106, 273)
        Me.CoCycle.Margin = New System.Windows.Forms.Padding(2)
        Me.CoCycle.Name = "CoCycle"
        Me.CoCycle.Size = New System.Drawing.Size(553, 36)
        Me.CoCycle.TabIndex = 2
        '
        'coEcole
        '
        Me.coEcole.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.coEcole.BackColor = System.Drawing.Color.Transparent
        Me.coEcole.BorderColor = System.Drawing.Color.Gray
        Me.coEcole.BorderRadius = 8
        Me.coEcole.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.coEcole.DefaultText = ""
        Me.coEcole.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.coEcole.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.coEcole.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.coEcole.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.coEcole.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coEcole.FocusedState.ForeColor = System.Drawing.Color.Chocolate
        Me.coEcole.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold)
        Me.coEcole.ForeColor = System.Drawing.Color.Chocolate
        Me.coEcole.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coEcole.IconLeft = My.Resources.Resources.streamline_icon_interface_search_48x48
        Me.coEcole.IconLeftOffset = New System.Drawing.Point(10, 0)
        Me.coEcole.IconLeftSize = New System.Drawing.Size(15, 15)
        Me.coEcole.Location = New System.Drawing.Point(106, 364)
        Me.coEcole.Margin = New System.Windows.Forms.Padding(4, 7, 4, 7)
        Me.coEcole.Name = "coEcole"
        Me.coEcole.PlaceholderForeColor = System.Drawing.Color.DarkGray
        Me.coEcole.PlaceholderText = "Rechercher une école ici"
        Me.coEcole.SelectedText = ""
        Me.coEcole.Size = New System.Drawing.Size(553, 42)
        Me.coEcole.TabIndex = 3
        '
        'Progress_B
        '
        Me.Progress_B.BackColor = System.Drawing.Color.Transparent
        Me.Progress_B.BorderColor = System.Drawing.Color.White
        Me.Progress_B.BorderRadius = 4
        Me.Progress_B.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Progress_B.FillColor = System.Drawing.Color.Gainsboro
        Me.Progress_B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Progress_B.ForeColor = System.Drawing.Color.Black
        Me.Progress_B.Location = New System.Drawing.Point(0, 597)
        Me.Progress_B.Margin = New System.Windows.Forms.Padding(2)
        Me.Progress_B.Name = "Progress_B"
        Me.Progress_B.ProgressColor = System.Drawing.Color.MediumTurquoise
        Me.Progress_B.ProgressColor2 = System.Drawing.Color.DodgerBlue
        Me.Progress_B.ShowText = True
        Me.Progress_B.Size = New System.Drawing.Size(759, 15)
        Me.Progress_B.TabIndex = 255
        Me.Progress_B.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
        Me.Progress_B.UseTransparentBackground = True
        Me.Progress_B.Visible = False
        '
        'btnModifier_user
        '
        Me.btnModifier_user.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnModifier_user.BackColor = System.Drawing.Color.Transparent
        Me.btnModifier_user.BorderRadius = 12
        Me.btnModifier_user.BorderThickness = 2
        Me.btnModifier_user.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnModifier_user.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnModifier_user.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnModifier_user.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnModifier_user.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnModifier_user.FillColor = System.Drawing.Color.White
        Me.btnModifier_user.FillColor2 = System.Drawing.Color.White
        Me.btnModifier_user.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.btnModifier_user.ForeColor = System.Drawing.Color.Black
        Me.btnModifier_user.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.btnModifier_user.Location = New System.Drawing.Point(224, 535)
        Me.btnModifier_user.Margin = New System.Windows.Forms.Padding(2)
        Me.btnModifier_user.Name = "btnModifier_user"
        Me.btnModifier_user.PressedColor = System.Drawing.Color.Peru
        Me.btnModifier_user.Size = New System.Drawing.Size(305, 45)
        Me.btnModifier_user.TabIndex = 5
        Me.btnModifier_user.Text = "Quitter"
        '
        'btnValider_user
        '
        Me.btnValider_user.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnValider_user.BackColor = System.Drawing.Color.Transparent
        Me.btnValider_user.BorderColor = System.Drawing.Color.DimGray
        Me.btnValider_user.BorderRadius = 12
        Me.btnValider_user.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnValider_user.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnValider_user.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnValider_user.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnValider_user.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnValider_user.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnValider_user.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.btnValider_user.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.btnValider_user.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.btnValider_user.ForeColor = System.Drawing.Color.White
        Me.btnValider_user.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnValider_user.Location = New System.Drawing.Point(224, 469)
        Me.btnValider_user.Margin = New System.Windows.Forms.Padding(2)
        Me.btnValider_user.Name = "btnValider_user"
        Me.btnValider_user.PressedColor = System.Drawing.Color.Peru
        Me.btnValider_user.Size = New System.Drawing.Size(305, 45)
        Me.btnValider_user.TabIndex = 4
        Me.btnValider_user.Text = "Valider"
        '
        'Label35
        '
        Me.Label35.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(107, 336)
        Me.Label35.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(133, 21)
        Me.Label35.TabIndex = 249
        Me.Label35.Text = "Nom de l'Ecole"
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 25.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(124, 57)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(470, 51)
        Me.Label1.TabIndex = 250
        Me.Label1.Text = "Veuillez vous identifier"
        '
        'Label34
        '
        Me.Label34.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(105, 149)
        Me.Label34.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(139, 21)
        Me.Label34.TabIndex = 251
        Me.Label34.Text = "Année  Scolaire"
        '
        'coannee_scolaire
        '
        Me.coannee_scolaire.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.coannee_scolaire.BackColor = System.Drawing.Color.Transparent
        Me.coannee_scolaire.BorderColor = System.Drawing.Color.DarkGray
        Me.coannee_scolaire.BorderRadius = 8
        Me.coannee_scolaire.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.coannee_scolaire.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.coannee_scolaire.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coannee_scolaire.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coannee_scolaire.FocusedState.FillColor = System.Drawing.Color.Transparent
        Me.coannee_scolaire.FocusedState.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coannee_scolaire.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold)
        Me.coannee_scolaire.ForeColor = System.Drawing.Color.Chocolate
        Me.coannee_scolaire.ItemHeight = 30
        Me.coannee_scolaire.ItemsAppearance.BackColor = System.Drawing.Color.White
        Me.coannee_scolaire.ItemsAppearance.ForeColor = System.Drawing.Color.Black
        Me.coannee_scolaire.Location = New System.Drawing.Point(106, 176)
        Me.coannee_scolaire.Margin = New System.Windows.Forms.Padding(2)
        Me.coannee_scolaire.Name = "coannee_scolaire"
        Me.coannee_scolaire.Size = New System.Drawing.Size(553, 36)
        Me.coannee_scolaire.TabIndex = 1
        '
        'Timer1
        '
        Me.Timer1.Interval = 30
        '
        'Guna2ShadowPanel1
        '
        Me.Guna2ShadowPanel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Guna2ShadowPanel1.BackColor = System.Drawing.Color.Transparent
        Me.Guna2ShadowPanel1.Controls.Add(Me.GB_Admin)
        Me.Guna2ShadowPanel1.FillColor = System.Drawing.Color.Transparent
        Me.Guna2ShadowPanel1.Location = New System.Drawing.Point(23, 23)
        Me.Guna2ShadowPanel1.Name = "Guna2ShadowPanel1"
        Me.Guna2ShadowPanel1.Radius = 18
        Me.Guna2ShadowPanel1.ShadowColor = System.Drawing.Color.DimGray
        Me.Guna2ShadowPanel1.ShadowDepth = 15
        Me.Guna2ShadowPanel1.ShadowStyle = Guna.UI2.WinForms.Guna2ShadowPanel.ShadowMode.Dropped
        Me.Guna2ShadowPanel1.Size = New System.Drawing.Size(810, 688)
        Me.Guna2ShadowPanel1.TabIndex = 250
        '
        'FrmChoix_Ecole
        '
        Me.AcceptButton = Me.btnValider_user
        Me.AutoScaleDimensions = New System.Drawing.SizeF(120.0!, 120.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(854, 721)
        Me.Controls.Add(Me.Guna2ShadowPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmChoix_Ecole"
        Me.Text = "FrmChoix_Ecole"
        Me.GB_Admin.ResumeLayout(False)
        Me.GB_Admin.PerformLayout()
        Me.Guna2ShadowPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GB_Admin As Guna.UI2.WinForms.Guna2GroupBox
    Friend WithEvents btnModifier_user As Guna.UI2.WinForms.Guna2GradientButton
    Friend WithEvents btnValider_user As Guna.UI2.WinForms.Guna2GradientButton
    Friend WithEvents Label35 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents coannee_scolaire As Guna.UI2.WinForms.Guna2ComboBox
    Friend WithEvents Progress_B As Guna.UI2.WinForms.Guna2ProgressBar
    Friend WithEvents Timer1 As Timer
    Friend WithEvents coEcole As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents CoCycle As Guna.UI2.WinForms.Guna2ComboBox
    Friend WithEvents Guna2ShadowPanel1 As Guna.UI2.WinForms.Guna2ShadowPanel
    Friend WithEvents Guna2ImageButton8 As Guna.UI2.WinForms.Guna2ImageButton
    Friend WithEvents CheckBox1 As CheckBox
End Class
