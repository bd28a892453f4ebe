Partial Class Form1
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Forms
    'Elle peut être modifiée à l'aide du Concepteur Windows Forms.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart21()
        Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Photo_agent_C.Image = My.Resources.Resources._6
        Me.Photo_agent_C.Location = New System.Drawing.Point(85, 218)
        Me.Photo_agent_C.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Photo_agent_C.Name = "Photo_agent_C"
        Me.Photo_agent_C.Size = New System.Drawing.Size(177, 174)
        Me.Photo_agent_C.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Photo_agent_C.TabIndex = 87
        Me.Photo_agent_C.TabStop = False
        Me.BtnRFID_agent.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnRFID_agent.BackColor = System.Drawing.Color.Transparent
        Me.BtnRFID_agent.BorderColor = System.Drawing.Color.Silver
        Me.BtnRFID_agent.BorderRadius = 8
        Me.BtnRFID_agent.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.BtnRFID_agent.CheckedState.FillColor2 = System.Drawing.Color.Chocolate
        Me.Guna2Transition1.SetDecoration(Me.BtnRFID_agent, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.BtnRFID_agent.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnRFID_agent.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.BtnRFID_agent.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnRFID_agent.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnRFID_agent.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.BtnRFID_agent.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.BtnRFID_agent.FillColor2 = System.Drawing.Color.SteelBlue
        Me.BtnRFID_agent.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BtnRFID_agent.ForeColor = System.Drawing.Color.White
        Me.BtnRFID_agent.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.BtnRFID_agent.Location = New System.Drawing.Point(3, 407)
        Me.BtnRFID_agent.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BtnRFID_agent.Name = "BtnRFID_agent"
        Me.BtnRFID_agent.PressedColor = System.Drawing.Color.Peru
        Me.BtnRFID_agent.Size = New System.Drawing.Size(342, 36)
        Me.BtnRFID_agent.TabIndex = 37
        Me.BtnRFID_agent.Text = "Lire RFID"
        Me.txtRfid_Agent.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRfid_Agent.BackColor = System.Drawing.Color.Transparent
        Me.txtRfid_Agent.BorderColor = System.Drawing.Color.DarkGray
        Me.txtRfid_Agent.BorderRadius = 6
        Me.txtRfid_Agent.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRfid_Agent.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtRfid_Agent, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtRfid_Agent.DefaultText = ""
        Me.txtRfid_Agent.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtRfid_Agent.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtRfid_Agent.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtRfid_Agent.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtRfid_Agent.Enabled = False
        Me.txtRfid_Agent.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtRfid_Agent.FocusedState.ForeColor = System.Drawing.Color.Chocolate
        Me.txtRfid_Agent.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtRfid_Agent.ForeColor = System.Drawing.Color.Chocolate
        Me.txtRfid_Agent.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtRfid_Agent.Location = New System.Drawing.Point(5, 463)
        Me.txtRfid_Agent.Margin = New System.Windows.Forms.Padding(5, 7, WM_SETREDRAW, 7)
        Me.txtRfid_Agent.Name = "txtRfid_Agent"
        Me.txtRfid_Agent.PlaceholderForeColor = System.Drawing.Color.DarkGray
        Me.txtRfid_Agent.PlaceholderText = "veuillez scanner la carte RFID"
        Me.txtRfid_Agent.SelectedText = ""
        Me.txtRfid_Agent.Size = New System.Drawing.Size(332, 37)
        Me.txtRfid_Agent.TabIndex = 2
        Me.txtFonction_Agent_C.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFonction_Agent_C.BackColor = System.Drawing.Color.Transparent
        Me.txtFonction_Agent_C.BorderColor = System.Drawing.Color.DarkGray
        Me.txtFonction_Agent_C.BorderRadius = 6
        Me.txtFonction_Agent_C.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtFonction_Agent_C.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtFonction_Agent_C, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtFonction_Agent_C.DefaultText = ""
        Me.txtFonction_Agent_C.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtFonction_Agent_C.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtFonction_Agent_C.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtFonction_Agent_C.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtFonction_Agent_C.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFonction_Agent_C.FocusedState.ForeColor = System.Drawing.Color.Chocolate
        Me.txtFonction_Agent_C.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtFonction_Agent_C.ForeColor = System.Drawing.Color.Chocolate
        Me.txtFonction_Agent_C.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFonction_Agent_C.Location = New System.Drawing.Point(5, 164)
        Me.txtFonction_Agent_C.Margin = New System.Windows.Forms.Padding(5, 7, WM_SETREDRAW, 7)
        Me.txtFonction_Agent_C.Name = "txtFonction_Agent_C"
        Me.txtFonction_Agent_C.PlaceholderForeColor = System.Drawing.Color.DarkGray
        Me.txtFonction_Agent_C.PlaceholderText = "Zone en lecture seule"
        Me.txtFonction_Agent_C.SelectedText = ""
        Me.txtFonction_Agent_C.Size = New System.Drawing.Size(332, 35)
        Me.txtFonction_Agent_C.TabIndex = 2
        Me.BtnGenererCarte_agent.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.BtnGenererCarte_agent.BackColor = System.Drawing.Color.Transparent
        Me.BtnGenererCarte_agent.BorderColor = System.Drawing.Color.Silver
        Me.BtnGenererCarte_agent.BorderRadius = 8
        Me.BtnGenererCarte_agent.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.BtnGenererCarte_agent.CheckedState.FillColor2 = System.Drawing.Color.Chocolate
        Me.Guna2Transition1.SetDecoration(Me.BtnGenererCarte_agent, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.BtnGenererCarte_agent.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnGenererCarte_agent.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.BtnGenererCarte_agent.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnGenererCarte_agent.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnGenererCarte_agent.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.BtnGenererCarte_agent.Enabled = False
        Me.BtnGenererCarte_agent.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.BtnGenererCarte_agent.FillColor2 = System.Drawing.Color.SteelBlue
        Me.BtnGenererCarte_agent.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BtnGenererCarte_agent.ForeColor = System.Drawing.Color.White
        Me.BtnGenererCarte_agent.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.BtnGenererCarte_agent.Location = New System.Drawing.Point(51, 509)
        Me.BtnGenererCarte_agent.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BtnGenererCarte_agent.Name = "BtnGenererCarte_agent"
        Me.BtnGenererCarte_agent.PressedColor = System.Drawing.Color.Peru
        Me.BtnGenererCarte_agent.Size = New System.Drawing.Size(245, 42)
        Me.BtnGenererCarte_agent.TabIndex = 37
        Me.BtnGenererCarte_agent.Text = "Generer l'aperçu"
        Me.txtnoms_Agent.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtnoms_Agent.BackColor = System.Drawing.Color.Transparent
        Me.txtnoms_Agent.BorderColor = System.Drawing.Color.DarkGray
        Me.txtnoms_Agent.BorderRadius = 6
        Me.txtnoms_Agent.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnoms_Agent.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtnoms_Agent, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtnoms_Agent.DefaultText = ""
        Me.txtnoms_Agent.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtnoms_Agent.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtnoms_Agent.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtnoms_Agent.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtnoms_Agent.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtnoms_Agent.FocusedState.ForeColor = System.Drawing.Color.Chocolate
        Me.txtnoms_Agent.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtnoms_Agent.ForeColor = System.Drawing.Color.Chocolate
        Me.txtnoms_Agent.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtnoms_Agent.Location = New System.Drawing.Point(5, 28)
        Me.txtnoms_Agent.Margin = New System.Windows.Forms.Padding(5, 7, WM_SETREDRAW, 7)
        Me.txtnoms_Agent.Name = "txtnoms_Agent"
        Me.txtnoms_Agent.PlaceholderForeColor = System.Drawing.Color.DarkGray
        Me.txtnoms_Agent.PlaceholderText = "Zone en lecture seule"
        Me.txtnoms_Agent.SelectedText = ""
        Me.txtnoms_Agent.Size = New System.Drawing.Size(332, 37)
        Me.txtnoms_Agent.TabIndex = 0
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.InfoEcole_panel)
        Me.Guna2Transition1.SetDecoration(Me.TabPage1, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.TabPage1.Location = New System.Drawing.Point(4, 44)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1180, 750)
        Me.TabPage1.TabIndex = 4
        Me.TabPage1.Text = "Informations"
        Me.InfoEcole_panel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.InfoEcole_panel.BackColor = System.Drawing.Color.Transparent
        Me.InfoEcole_panel.BorderRadius = 15
        Me.InfoEcole_panel.Controls.Add(Me.editBtn)
        Me.InfoEcole_panel.Controls.Add(Me.Guna2ImageButton5)
        Me.InfoEcole_panel.Controls.Add(Me.Guna2GroupBox23)
        Me.InfoEcole_panel.Controls.Add(Me.Guna2GroupBox22)
        Me.InfoEcole_panel.Controls.Add(Me.Label193)
        Me.InfoEcole_panel.Controls.Add(Me.Label190)
        Me.InfoEcole_panel.Controls.Add(Me.BtnValider_Info_Ecole)
        Me.InfoEcole_panel.Controls.Add(Me.Label191)
        Me.InfoEcole_panel.Controls.Add(Me.txtEmaiEcole_Info)
        Me.InfoEcole_panel.Controls.Add(Me.txtAdresse_Ecole_Info)
        Me.InfoEcole_panel.Controls.Add(Me.txtContactEcole_info)
        Me.InfoEcole_panel.Controls.Add(Me.Label189)
        Me.InfoEcole_panel.Controls.Add(Me.txtNomEcole_info)
        Me.InfoEcole_panel.Controls.Add(Me.Label192)
        Me.InfoEcole_panel.CustomBorderColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.InfoEcole_panel.CustomBorderThickness = New System.Windows.Forms.Padding(0, 50, 0, 0)
        Me.Guna2Transition1.SetDecoration(Me.InfoEcole_panel, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.InfoEcole_panel.FillColor = System.Drawing.Color.White
        Me.InfoEcole_panel.Location = New System.Drawing.Point(231, 38)
        Me.InfoEcole_panel.Name = "InfoEcole_panel"
        Me.InfoEcole_panel.Size = New System.Drawing.Size(675, 673)
        Me.InfoEcole_panel.TabIndex = 111
        Me.editBtn.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.editBtn.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2Transition1.SetDecoration(Me.editBtn, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.editBtn.HoverState.Image = My.Resources.Resources.pen__1_
        Me.editBtn.HoverState.ImageSize = New System.Drawing.Size(30, 30)
        Me.editBtn.Image = My.Resources.Resources.pen__1_
        Me.editBtn.ImageOffset = New System.Drawing.Point(0, 0)
        Me.editBtn.ImageRotate = 0!
        Me.editBtn.ImageSize = New System.Drawing.Size(25, 25)
        Me.editBtn.Location = New System.Drawing.Point(542, 1)
        Me.editBtn.Margin = New System.Windows.Forms.Padding(2)
        Me.editBtn.Name = "editBtn"
        Me.editBtn.PressedState.ImageSize = New System.Drawing.Size(30, 30)
        Me.editBtn.Size = New System.Drawing.Size(50, 50)
        Me.editBtn.TabIndex = 115
        Me.Guna2ImageButton5.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Guna2ImageButton5.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2Transition1.SetDecoration(Me.Guna2ImageButton5, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2ImageButton5.HoverState.Image = My.Resources.Resources.sync
        Me.Guna2ImageButton5.HoverState.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton5.Image = My.Resources.Resources.sync
        Me.Guna2ImageButton5.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton5.ImageRotate = 0!
        Me.Guna2ImageButton5.ImageSize = New System.Drawing.Size(25, 25)
        Me.Guna2ImageButton5.Location = New System.Drawing.Point(602, 1)
        Me.Guna2ImageButton5.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ImageButton5.Name = "Guna2ImageButton5"
        Me.Guna2ImageButton5.PressedState.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton5.Size = New System.Drawing.Size(50, 50)
        Me.Guna2ImageButton5.TabIndex = 115
        Me.Guna2GroupBox23.Controls.Add(Me.PCouverture)
        Me.Guna2GroupBox23.CustomBorderThickness = New System.Windows.Forms.Padding(0)
        Me.Guna2Transition1.SetDecoration(Me.Guna2GroupBox23, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2GroupBox23.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Guna2GroupBox23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Guna2GroupBox23.Location = New System.Drawing.Point(228, 424)
        Me.Guna2GroupBox23.Name = "Guna2GroupBox23"
        Me.Guna2GroupBox23.Size = New System.Drawing.Size(397, 168)
        Me.Guna2GroupBox23.TabIndex = 114
        Me.Guna2GroupBox23.Text = "Couverture"
        Me.PCouverture.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PCouverture.BorderRadius = 6
        Me.PCouverture.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Guna2Transition1.SetDecoration(Me.PCouverture, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.PCouverture.Enabled = False
        Me.PCouverture.FillColor = System.Drawing.Color.Transparent
        Me.PCouverture.Image = My.Resources.Resources.school__1_
        Me.PCouverture.ImageRotate = 0!
        Me.PCouverture.Location = New System.Drawing.Point(WM_SETREDRAW, 29)
        Me.PCouverture.Margin = New System.Windows.Forms.Padding(2)
        Me.PCouverture.Name = "PCouverture"
        Me.PCouverture.Size = New System.Drawing.Size(372, 131)
        Me.PCouverture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PCouverture.TabIndex = 111
        Me.PCouverture.TabStop = False
        Me.Guna2GroupBox22.Controls.Add(Me.PLogo)
        Me.Guna2GroupBox22.CustomBorderThickness = New System.Windows.Forms.Padding(0)
        Me.Guna2Transition1.SetDecoration(Me.Guna2GroupBox22, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2GroupBox22.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Guna2GroupBox22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Guna2GroupBox22.Location = New System.Drawing.Point(22, 424)
        Me.Guna2GroupBox22.Name = "Guna2GroupBox22"
        Me.Guna2GroupBox22.Size = New System.Drawing.Size(156, 168)
        Me.Guna2GroupBox22.TabIndex = 113
        Me.Guna2GroupBox22.Text = "Logo"
        Me.PLogo.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PLogo.BorderRadius = 6
        Me.PLogo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Guna2Transition1.SetDecoration(Me.PLogo, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.PLogo.Enabled = False
        Me.PLogo.FillColor = System.Drawing.Color.Transparent
        Me.PLogo.Image = My.Resources.Resources.sign__1_
        Me.PLogo.ImageRotate = 0!
        Me.PLogo.Location = New System.Drawing.Point(13, 30)
        Me.PLogo.Margin = New System.Windows.Forms.Padding(2)
        Me.PLogo.Name = "PLogo"
        Me.PLogo.Size = New System.Drawing.Size(137, 130)
        Me.PLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PLogo.TabIndex = 111
        Me.PLogo.TabStop = False
        Me.Label193.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label193.AutoSize = True
        Me.Guna2Transition1.SetDecoration(Me.Label193, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label193.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label193.ForeColor = System.Drawing.Color.Black
        Me.Label193.Location = New System.Drawing.Point(20, 294)
        Me.Label193.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(67, 20)
        Me.Label193.TabIndex = 112
        Me.Label193.Text = "Adresse"
        Me.Label190.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label190.AutoSize = True
        Me.Guna2Transition1.SetDecoration(Me.Label190, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label190.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label190.ForeColor = System.Drawing.Color.Black
        Me.Label190.Location = New System.Drawing.Point(20, 225)
        Me.Label190.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(51, 20)
        Me.Label190.TabIndex = 112
        Me.Label190.Text = "E-mail"
        Me.BtnValider_Info_Ecole.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.BtnValider_Info_Ecole.BackColor = System.Drawing.Color.Transparent
        Me.BtnValider_Info_Ecole.BorderColor = System.Drawing.Color.DimGray
        Me.BtnValider_Info_Ecole.BorderRadius = 12
        Me.Guna2Transition1.SetDecoration(Me.BtnValider_Info_Ecole, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.BtnValider_Info_Ecole.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnValider_Info_Ecole.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.BtnValider_Info_Ecole.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnValider_Info_Ecole.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnValider_Info_Ecole.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.BtnValider_Info_Ecole.Enabled = False
        Me.BtnValider_Info_Ecole.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.BtnValider_Info_Ecole.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.BtnValider_Info_Ecole.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.BtnValider_Info_Ecole.ForeColor = System.Drawing.Color.White
        Me.BtnValider_Info_Ecole.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.BtnValider_Info_Ecole.Location = New System.Drawing.Point(464, 617)
        Me.BtnValider_Info_Ecole.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnValider_Info_Ecole.Name = "BtnValider_Info_Ecole"
        Me.BtnValider_Info_Ecole.PressedColor = System.Drawing.Color.Peru
        Me.BtnValider_Info_Ecole.Size = New System.Drawing.Size(178, 41)
        Me.BtnValider_Info_Ecole.TabIndex = 109
        Me.BtnValider_Info_Ecole.Text = "Valider"
        Me.Label191.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label191.AutoSize = True
        Me.Label191.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label191, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label191.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label191.ForeColor = System.Drawing.Color.Black
        Me.Label191.Location = New System.Drawing.Point(20, 158)
        Me.Label191.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(70, 20)
        Me.Label191.TabIndex = 110
        Me.Label191.Text = "Contact"
        Me.txtEmaiEcole_Info.AcceptsTab = True
        Me.txtEmaiEcole_Info.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtEmaiEcole_Info.BackColor = System.Drawing.Color.White
        Me.txtEmaiEcole_Info.BorderColor = System.Drawing.Color.SlateGray
        Me.txtEmaiEcole_Info.BorderRadius = 6
        Me.txtEmaiEcole_Info.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtEmaiEcole_Info.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtEmaiEcole_Info, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtEmaiEcole_Info.DefaultText = ""
        Me.txtEmaiEcole_Info.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtEmaiEcole_Info.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtEmaiEcole_Info.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtEmaiEcole_Info.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtEmaiEcole_Info.Enabled = False
        Me.txtEmaiEcole_Info.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtEmaiEcole_Info.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtEmaiEcole_Info.ForeColor = System.Drawing.Color.Black
        Me.txtEmaiEcole_Info.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtEmaiEcole_Info.Location = New System.Drawing.Point(24, 251)
        Me.txtEmaiEcole_Info.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtEmaiEcole_Info.Name = "txtEmaiEcole_Info"
        Me.txtEmaiEcole_Info.PlaceholderText = ""
        Me.txtEmaiEcole_Info.SelectedText = ""
        Me.txtEmaiEcole_Info.Size = New System.Drawing.Size(601, 39)
        Me.txtEmaiEcole_Info.TabIndex = 107
        Me.txtAdresse_Ecole_Info.AcceptsTab = True
        Me.txtAdresse_Ecole_Info.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtAdresse_Ecole_Info.BackColor = System.Drawing.Color.White
        Me.txtAdresse_Ecole_Info.BorderColor = System.Drawing.Color.SlateGray
        Me.txtAdresse_Ecole_Info.BorderRadius = 6
        Me.txtAdresse_Ecole_Info.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtAdresse_Ecole_Info.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtAdresse_Ecole_Info, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtAdresse_Ecole_Info.DefaultText = ""
        Me.txtAdresse_Ecole_Info.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtAdresse_Ecole_Info.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtAdresse_Ecole_Info.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtAdresse_Ecole_Info.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtAdresse_Ecole_Info.Enabled = False
        Me.txtAdresse_Ecole_Info.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAdresse_Ecole_Info.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtAdresse_Ecole_Info.ForeColor = System.Drawing.Color.Black
        Me.txtAdresse_Ecole_Info.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAdresse_Ecole_Info.Location = New System.Drawing.Point(24, 318)
        Me.txtAdresse_Ecole_Info.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtAdresse_Ecole_Info.Multiline = True
        Me.txtAdresse_Ecole_Info.Name = "txtAdresse_Ecole_Info"
        Me.txtAdresse_Ecole_Info.PlaceholderText = ""
        Me.txtAdresse_Ecole_Info.SelectedText = ""
        Me.txtAdresse_Ecole_Info.Size = New System.Drawing.Size(601, 93)
        Me.txtAdresse_Ecole_Info.TabIndex = 108
        Me.txtContactEcole_info.AcceptsTab = True
        Me.txtContactEcole_info.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtContactEcole_info.BackColor = System.Drawing.Color.White
        Me.txtContactEcole_info.BorderColor = System.Drawing.Color.SlateGray
        Me.txtContactEcole_info.BorderRadius = 6
        Me.txtContactEcole_info.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtContactEcole_info.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtContactEcole_info, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtContactEcole_info.DefaultText = ""
        Me.txtContactEcole_info.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtContactEcole_info.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtContactEcole_info.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtContactEcole_info.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtContactEcole_info.Enabled = False
        Me.txtContactEcole_info.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtContactEcole_info.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtContactEcole_info.ForeColor = System.Drawing.Color.Black
        Me.txtContactEcole_info.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtContactEcole_info.Location = New System.Drawing.Point(24, 182)
        Me.txtContactEcole_info.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtContactEcole_info.Name = "txtContactEcole_info"
        Me.txtContactEcole_info.PlaceholderText = ""
        Me.txtContactEcole_info.SelectedText = ""
        Me.txtContactEcole_info.Size = New System.Drawing.Size(428, 39)
        Me.txtContactEcole_info.TabIndex = 106
        Me.Label189.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label189.AutoSize = True
        Me.Label189.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label189, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label189.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label189.ForeColor = System.Drawing.Color.Black
        Me.Label189.Location = New System.Drawing.Point(20, 83)
        Me.Label189.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(120, 20)
        Me.Label189.TabIndex = 105
        Me.Label189.Text = "Nom de l'ecole"
        Me.txtNomEcole_info.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtNomEcole_info.BorderColor = System.Drawing.Color.SlateGray
        Me.txtNomEcole_info.BorderRadius = 6
        Me.txtNomEcole_info.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtNomEcole_info.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2Transition1.SetDecoration(Me.txtNomEcole_info, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtNomEcole_info.DefaultText = ""
        Me.txtNomEcole_info.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtNomEcole_info.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtNomEcole_info.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNomEcole_info.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNomEcole_info.Enabled = False
        Me.txtNomEcole_info.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNomEcole_info.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtNomEcole_info.ForeColor = System.Drawing.Color.Black
        Me.txtNomEcole_info.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNomEcole_info.Location = New System.Drawing.Point(24, 107)
        Me.txtNomEcole_info.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtNomEcole_info.Name = "txtNomEcole_info"
        Me.txtNomEcole_info.PlaceholderText = ""
        Me.txtNomEcole_info.ReadOnly = True
        Me.txtNomEcole_info.SelectedText = ""
        Me.txtNomEcole_info.Size = New System.Drawing.Size(601, 39)
        Me.txtNomEcole_info.TabIndex = 104
        Me.Label192.AutoSize = True
        Me.Label192.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Transition1.SetDecoration(Me.Label192, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label192.Font = New System.Drawing.Font("Century Gothic", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label192.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label192.Location = New System.Drawing.Point(9, 15)
        Me.Label192.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(274, 28)
        Me.Label192.TabIndex = 98
        Me.Label192.Text = "Informations de l'Ecole"
        Me.ImageList3.ImageStream = CType(resources.GetObject("ImageList3.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList3.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList3.Images.SetKeyName(0, "user (2).png")
        Me.ImageList3.Images.SetKeyName(1, "settings.png")
        Me.ImageList3.Images.SetKeyName(2, "clue.png")
        Me.ImageList3.Images.SetKeyName(3, "unlock.png")
        Me.ImageList3.Images.SetKeyName(4, "key.png")
        Me.ImageList3.Images.SetKeyName(5, "access-control.png")
        Me.ImageList3.Images.SetKeyName(6, "user (4).png")
        Me.ImageList3.Images.SetKeyName(7, "user (3).png")
        Me.ImageList3.Images.SetKeyName(8, "plus.png")
        Me.ImageList3.Images.SetKeyName(9, "pie-chart.png")
        Me.ImageList3.Images.SetKeyName(10, "graph.png")
        Me.T_Rapport.Controls.Add(Me.Guna2Panel4)
        Me.Guna2Transition1.SetDecoration(Me.T_Rapport, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.T_Rapport.ImageKey = "rapport-dactivite.png"
        Me.T_Rapport.Location = New System.Drawing.Point(254, 4)
        Me.T_Rapport.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Rapport.Name = "T_Rapport"
        Me.T_Rapport.Padding = New System.Windows.Forms.Padding(4)
        Me.T_Rapport.Size = New System.Drawing.Size(1264, 789)
        Me.T_Rapport.TabIndex = 7
        Me.T_Rapport.Text = "Rapports"
        Me.T_Rapport.UseVisualStyleBackColor = True
        Me.Guna2Panel4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Panel4.BorderRadius = 12
        Me.Guna2Panel4.BorderThickness = 1
        Me.Guna2Panel4.Controls.Add(Me.Guna2TabControl6)
        Me.Guna2Panel4.CustomBorderColor = System.Drawing.Color.DimGray
        Me.Guna2Transition1.SetDecoration(Me.Guna2Panel4, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2Panel4.FillColor = System.Drawing.Color.Transparent
        Me.Guna2Panel4.Location = New System.Drawing.Point(42, 0)
        Me.Guna2Panel4.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2Panel4.Name = "Guna2Panel4"
        Me.Guna2Panel4.Size = New System.Drawing.Size(1215, 777)
        Me.Guna2Panel4.TabIndex = 5
        Me.Guna2TabControl6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2TabControl6.Controls.Add(Me.TabPage26)
        Me.Guna2TabControl6.Controls.Add(Me.TabPage27)
        Me.Guna2Transition1.SetDecoration(Me.Guna2TabControl6, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2TabControl6.ItemSize = New System.Drawing.Size(180, 40)
        Me.Guna2TabControl6.Location = New System.Drawing.Point(0, 2)
        Me.Guna2TabControl6.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2TabControl6.Name = "Guna2TabControl6"
        Me.Guna2TabControl6.SelectedIndex = 0
        Me.Guna2TabControl6.Size = New System.Drawing.Size(1215, 765)
        Me.Guna2TabControl6.TabButtonHoverState.BorderColor = System.Drawing.Color.Empty
        Me.Guna2TabControl6.TabButtonHoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.Guna2TabControl6.TabButtonHoverState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.Guna2TabControl6.TabButtonHoverState.ForeColor = System.Drawing.Color.White
        Me.Guna2TabControl6.TabButtonHoverState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.Guna2TabControl6.TabButtonIdleState.BorderColor = System.Drawing.Color.Empty
        Me.Guna2TabControl6.TabButtonIdleState.FillColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Guna2TabControl6.TabButtonIdleState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.Guna2TabControl6.TabButtonIdleState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.Guna2TabControl6.TabButtonIdleState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Guna2TabControl6.TabButtonSelectedState.BorderColor = System.Drawing.Color.Empty
        Me.Guna2TabControl6.TabButtonSelectedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.Guna2TabControl6.TabButtonSelectedState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.Guna2TabControl6.TabButtonSelectedState.ForeColor = System.Drawing.Color.White
        Me.Guna2TabControl6.TabButtonSelectedState.InnerColor = System.Drawing.Color.SteelBlue
        Me.Guna2TabControl6.TabButtonSize = New System.Drawing.Size(180, 40)
        Me.Guna2TabControl6.TabIndex = 0
        Me.Guna2TabControl6.TabMenuBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Guna2TabControl6.TabMenuOrientation = Guna.UI2.WinForms.TabMenuOrientation.HorizontalTop
        Me.TabPage26.BackColor = System.Drawing.Color.White
        Me.TabPage26.Controls.Add(Me.ReportGlobal)
        Me.TabPage26.Controls.Add(Me.Guna2GroupBox10)
        Me.Guna2Transition1.SetDecoration(Me.TabPage26, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.TabPage26.Location = New System.Drawing.Point(4, 44)
        Me.TabPage26.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage26.Name = "TabPage26"
        Me.TabPage26.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage26.Size = New System.Drawing.Size(1207, 717)
        Me.TabPage26.TabIndex = 0
        Me.TabPage26.Text = "Journal de Rapport"
        Me.ReportGlobal.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Transition1.SetDecoration(Me.ReportGlobal, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.ReportGlobal.DocumentMapWidth = 1
        Me.ReportGlobal.ForeColor = System.Drawing.Color.Black
        ReportDataSource1.Name = "DataSet1"
        ReportDataSource1.Value = Nothing
        Me.ReportGlobal.LocalReport.DataSources.Add(ReportDataSource1)
        Me.ReportGlobal.LocalReport.ReportEmbeddedResource = "G_Stock.ReportVente.rdlc"
        Me.ReportGlobal.Location = New System.Drawing.Point(0, 262)
        Me.ReportGlobal.Margin = New System.Windows.Forms.Padding(2)
        Me.ReportGlobal.Name = "ReportGlobal"
        Me.ReportGlobal.Size = New System.Drawing.Size(1204, 441)
        Me.ReportGlobal.TabIndex = 161
        Me.Guna2GroupBox10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2GroupBox10.BorderColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Guna2GroupBox10.BorderRadius = 12
        Me.Guna2GroupBox10.Controls.Add(Me.Label96)
        Me.Guna2GroupBox10.Controls.Add(Me.Label98)
        Me.Guna2GroupBox10.Controls.Add(Me.R_admission_)
        Me.Guna2GroupBox10.Controls.Add(Me.R_Inscription)
        Me.Guna2GroupBox10.Controls.Add(Me.GB_Raison_)
        Me.Guna2GroupBox10.Controls.Add(Me.GB_Choix_Caisse)
        Me.Guna2GroupBox10.CustomBorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Guna2GroupBox10.CustomBorderThickness = New System.Windows.Forms.Padding(0)
        Me.Guna2Transition1.SetDecoration(Me.Guna2GroupBox10, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2GroupBox10.FillColor = System.Drawing.Color.Transparent
        Me.Guna2GroupBox10.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Guna2GroupBox10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Guna2GroupBox10.Location = New System.Drawing.Point(10, WM_SETREDRAW)
        Me.Guna2GroupBox10.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GroupBox10.Name = "Guna2GroupBox10"
        Me.Guna2GroupBox10.Size = New System.Drawing.Size(1185, 239)
        Me.Guna2GroupBox10.TabIndex = 160
        Me.Guna2GroupBox10.Text = "Critères"
        Me.Label96.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label96.AutoSize = True
        Me.Guna2Transition1.SetDecoration(Me.Label96, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label96.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.Color.Black
        Me.Label96.Location = New System.Drawing.Point(56, 118)
        Me.Label96.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(155, 20)
        Me.Label96.TabIndex = 163
        Me.Label96.Text = "Rapport d'admission"
        Me.Label98.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label98.AutoSize = True
        Me.Guna2Transition1.SetDecoration(Me.Label98, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label98.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.ForeColor = System.Drawing.Color.Black
        Me.Label98.Location = New System.Drawing.Point(56, 74)
        Me.Label98.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(155, 20)
        Me.Label98.TabIndex = 163
        Me.Label98.Text = "Rapport d'nscription"
        Me.R_admission_.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.R_admission_.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.R_admission_.CheckedState.BorderThickness = 0
        Me.R_admission_.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.R_admission_.CheckedState.InnerColor = System.Drawing.Color.White
        Me.Guna2Transition1.SetDecoration(Me.R_admission_, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.R_admission_.ForeColor = System.Drawing.Color.Black
        Me.R_admission_.Location = New System.Drawing.Point(21, 116)
        Me.R_admission_.Margin = New System.Windows.Forms.Padding(2)
        Me.R_admission_.Name = "R_admission_"
        Me.R_admission_.Size = New System.Drawing.Size(32, 24)
        Me.R_admission_.TabIndex = 162
        Me.R_admission_.Text = "Rapport d'admission"
        Me.R_admission_.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.R_admission_.UncheckedState.BorderThickness = 2
        Me.R_admission_.UncheckedState.FillColor = System.Drawing.Color.Transparent
        Me.R_admission_.UncheckedState.InnerColor = System.Drawing.Color.Transparent
        Me.R_Inscription.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.R_Inscription.BackColor = System.Drawing.Color.Transparent
        Me.R_Inscription.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.R_Inscription.CheckedState.BorderThickness = 0
        Me.R_Inscription.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.R_Inscription.CheckedState.InnerColor = System.Drawing.Color.White
        Me.Guna2Transition1.SetDecoration(Me.R_Inscription, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.R_Inscription.ForeColor = System.Drawing.Color.Black
        Me.R_Inscription.Location = New System.Drawing.Point(21, 71)
        Me.R_Inscription.Margin = New System.Windows.Forms.Padding(2)
        Me.R_Inscription.Name = "R_Inscription"
        Me.R_Inscription.Size = New System.Drawing.Size(32, 24)
        Me.R_Inscription.TabIndex = 162
        Me.R_Inscription.Text = "Rapport d'nscription"
        Me.R_Inscription.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.R_Inscription.UncheckedState.BorderThickness = 2
        Me.R_Inscription.UncheckedState.FillColor = System.Drawing.Color.Transparent
        Me.R_Inscription.UncheckedState.InnerColor = System.Drawing.Color.Transparent
        Me.GB_Raison_.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GB_Raison_.BorderColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.GB_Raison_.BorderRadius = 10
        Me.GB_Raison_.Controls.Add(Me.coRaison_)
        Me.GB_Raison_.Controls.Add(Me.Label117)
        Me.GB_Raison_.Controls.Add(Me.Guna2GradientButton30)
        Me.GB_Raison_.Controls.Add(Me.BtbRecerch_rapport)
        Me.GB_Raison_.CustomBorderColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.GB_Raison_.CustomBorderThickness = New System.Windows.Forms.Padding(0, 30, 0, 0)
        Me.Guna2Transition1.SetDecoration(Me.GB_Raison_, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.GB_Raison_.Enabled = False
        Me.GB_Raison_.FillColor = System.Drawing.Color.Transparent
        Me.GB_Raison_.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.GB_Raison_.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.GB_Raison_.Location = New System.Drawing.Point(521, 21)
        Me.GB_Raison_.Margin = New System.Windows.Forms.Padding(2)
        Me.GB_Raison_.Name = "GB_Raison_"
        Me.GB_Raison_.Size = New System.Drawing.Size(631, 200)
        Me.GB_Raison_.TabIndex = 157
        Me.GB_Raison_.Text = "Choix du rapport"
        Me.GB_Raison_.TextOffset = New System.Drawing.Point(0, -4)
        Me.coRaison_.BackColor = System.Drawing.Color.White
        Me.coRaison_.BorderColor = System.Drawing.Color.SlateGray
        Me.coRaison_.BorderRadius = 6
        Me.coRaison_.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Guna2Transition1.SetDecoration(Me.coRaison_, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.coRaison_.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.coRaison_.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.coRaison_.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coRaison_.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coRaison_.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.coRaison_.ForeColor = System.Drawing.Color.Black
        Me.coRaison_.ItemHeight = 30
        Me.coRaison_.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.coRaison_.Location = New System.Drawing.Point(36, 95)
        Me.coRaison_.Margin = New System.Windows.Forms.Padding(2)
        Me.coRaison_.Name = "coRaison_"
        Me.coRaison_.Size = New System.Drawing.Size(383, 36)
        Me.coRaison_.TabIndex = 153
        Me.Label117.AutoSize = True
        Me.Guna2Transition1.SetDecoration(Me.Label117, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label117.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.ForeColor = System.Drawing.Color.Black
        Me.Label117.Location = New System.Drawing.Point(34, 69)
        Me.Label117.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(303, 20)
        Me.Label117.TabIndex = 155
        Me.Label117.Text = "Raison de recherche ou denommination"
        Me.Guna2GradientButton30.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2GradientButton30.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton30.BorderColor = System.Drawing.Color.DimGray
        Me.Guna2GradientButton30.BorderRadius = 12
    End Sub

End Class
