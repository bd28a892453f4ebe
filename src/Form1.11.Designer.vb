Partial Class Form1
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart11()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Guna2Transition1.SetDecoration(Guna2VScrollBar8, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2VScrollBar8.FillColor = System.Drawing.Color.White
        Guna2VScrollBar8.InUpdate = False
        Guna2VScrollBar8.LargeChange = 7
        Guna2VScrollBar8.Location = New System.Drawing.Point(1216, 144)
        Guna2VScrollBar8.Margin = New System.Windows.Forms.Padding(2)
        Guna2VScrollBar8.Minimum = 1
        Guna2VScrollBar8.Name = "Guna2VScrollBar8"
        Guna2VScrollBar8.ScrollbarSize = 21
        Guna2VScrollBar8.Size = New System.Drawing.Size(21, 174)
        Guna2VScrollBar8.TabIndex = 269
        Guna2VScrollBar8.ThumbStyle = Guna.UI2.WinForms.Enums.ThumbStyle.Line
        Guna2VScrollBar8.Value = 1
        dtgv_comm.AllowUserToAddRows = False
        dtgv_comm.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.LightGray
        dtgv_comm.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        dtgv_comm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.LightGray
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        dtgv_comm.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        dtgv_comm.ColumnHeadersHeight = 35
        dtgv_comm.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn56, Me.DataGridViewTextBoxColumn57, Me.DataGridViewTextBoxColumn58, Me.DataGridViewTextBoxColumn59, Me.Column22, Me.DataGridViewTextBoxColumn60})
        Guna2Transition1.SetDecoration(dtgv_comm, Guna.UI2.AnimatorNS.DecorationType.None)
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.Gray
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        dtgv_comm.DefaultCellStyle = DataGridViewCellStyle3
        dtgv_comm.GridColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        dtgv_comm.Location = New System.Drawing.Point(327, 144)
        dtgv_comm.Margin = New System.Windows.Forms.Padding(2)
        dtgv_comm.Name = "dtgv_comm"
        dtgv_comm.RowHeadersVisible = False
        dtgv_comm.RowHeadersWidth = 21
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.LightGray
        dtgv_comm.RowsDefaultCellStyle = DataGridViewCellStyle4
        dtgv_comm.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        dtgv_comm.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        dtgv_comm.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI Symbol", 9.0!)
        dtgv_comm.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        dtgv_comm.RowTemplate.DefaultCellStyle.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        dtgv_comm.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        dtgv_comm.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        dtgv_comm.RowTemplate.Height = 40
        dtgv_comm.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        dtgv_comm.Size = New System.Drawing.Size(910, 174)
        dtgv_comm.TabIndex = 258
        dtgv_comm.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.White
        dtgv_comm.ThemeStyle.AlternatingRowsStyle.Font = Nothing
        dtgv_comm.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.Empty
        dtgv_comm.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.Empty
        dtgv_comm.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.Empty
        dtgv_comm.ThemeStyle.BackColor = System.Drawing.Color.White
        dtgv_comm.ThemeStyle.GridColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        dtgv_comm.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        dtgv_comm.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        dtgv_comm.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dtgv_comm.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.White
        dtgv_comm.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        dtgv_comm.ThemeStyle.HeaderStyle.Height = 35
        dtgv_comm.ThemeStyle.ReadOnly = False
        dtgv_comm.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.White
        dtgv_comm.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        dtgv_comm.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dtgv_comm.ThemeStyle.RowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        dtgv_comm.ThemeStyle.RowsStyle.Height = 40
        dtgv_comm.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        dtgv_comm.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        '
        'DataGridViewTextBoxColumn56
        '
        Me.DataGridViewTextBoxColumn56.HeaderText = "IdEleve"
        Me.DataGridViewTextBoxColumn56.Name = "DataGridViewTextBoxColumn56"
        Me.DataGridViewTextBoxColumn56.Visible = False
        '
        'DataGridViewTextBoxColumn57
        '
        Me.DataGridViewTextBoxColumn57.FillWeight = 150.0!
        Me.DataGridViewTextBoxColumn57.HeaderText = "Noms"
        Me.DataGridViewTextBoxColumn57.Name = "DataGridViewTextBoxColumn57"
        '
        'DataGridViewTextBoxColumn58
        '
        Me.DataGridViewTextBoxColumn58.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn58.HeaderText = "Classe"
        Me.DataGridViewTextBoxColumn58.Name = "DataGridViewTextBoxColumn58"
        Me.DataGridViewTextBoxColumn58.ReadOnly = True
        '
        'DataGridViewTextBoxColumn59
        '
        Me.DataGridViewTextBoxColumn59.HeaderText = "Tel 1"
        Me.DataGridViewTextBoxColumn59.Name = "DataGridViewTextBoxColumn59"
        '
        'Column22
        '
        Me.Column22.HeaderText = "Tel 2"
        Me.Column22.Name = "Column22"
        '
        'DataGridViewTextBoxColumn60
        '
        Me.DataGridViewTextBoxColumn60.HeaderText = "E-mail"
        Me.DataGridViewTextBoxColumn60.Name = "DataGridViewTextBoxColumn60"
        '
        'txtObjet
        '
        Me.txtObjet.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtObjet.AutoSize = True
        Me.txtObjet.BackColor = System.Drawing.Color.Transparent
        Guna2Transition1.SetDecoration(Me.txtObjet, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtObjet.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObjet.ForeColor = System.Drawing.Color.Black
        Me.txtObjet.Location = New System.Drawing.Point(17, 337)
        Me.txtObjet.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.txtObjet.Name = "txtObjet"
        Me.txtObjet.Size = New System.Drawing.Size(64, 23)
        Me.txtObjet.TabIndex = 276
        Me.txtObjet.Text = "Objet"
        '
        'txt_Objet_message
        '
        Me.txt_Objet_message.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Objet_message.BackColor = System.Drawing.Color.Transparent
        Me.txt_Objet_message.BorderColor = System.Drawing.Color.DarkGray
        Me.txt_Objet_message.BorderRadius = 8
        Me.txt_Objet_message.Cursor = System.Windows.Forms.Cursors.IBeam
        Guna2Transition1.SetDecoration(Me.txt_Objet_message, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txt_Objet_message.DefaultText = ""
        Me.txt_Objet_message.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txt_Objet_message.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txt_Objet_message.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txt_Objet_message.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txt_Objet_message.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt_Objet_message.FocusedState.ForeColor = System.Drawing.Color.Chocolate
        Me.txt_Objet_message.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.txt_Objet_message.ForeColor = System.Drawing.Color.Chocolate
        Me.txt_Objet_message.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt_Objet_message.Location = New System.Drawing.Point(19, 366)
        Me.txt_Objet_message.Margin = New System.Windows.Forms.Padding(6, 10, 6, 10)
        Me.txt_Objet_message.Name = "txt_Objet_message"
        Me.txt_Objet_message.PlaceholderForeColor = System.Drawing.Color.DarkGray
        Me.txt_Objet_message.PlaceholderText = "veuillez entrer l'objet du message"
        Me.txt_Objet_message.SelectedText = ""
        Me.txt_Objet_message.Size = New System.Drawing.Size(1218, 50)
        Me.txt_Objet_message.TabIndex = 274
        '
        'Guna2ProgressBar2
        '
        Me.Guna2ProgressBar2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2ProgressBar2.BackColor = System.Drawing.Color.Transparent
        Me.Guna2ProgressBar2.BorderColor = System.Drawing.Color.White
        Me.Guna2ProgressBar2.BorderRadius = 4
        Me.Guna2ProgressBar2.BorderThickness = 1
        Guna2Transition1.SetDecoration(Me.Guna2ProgressBar2, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2ProgressBar2.FillColor = System.Drawing.Color.Gainsboro
        Me.Guna2ProgressBar2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Guna2ProgressBar2.ForeColor = System.Drawing.Color.Black
        Me.Guna2ProgressBar2.Location = New System.Drawing.Point(327, 119)
        Me.Guna2ProgressBar2.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ProgressBar2.Name = "Guna2ProgressBar2"
        Me.Guna2ProgressBar2.ProgressColor = System.Drawing.Color.MediumTurquoise
        Me.Guna2ProgressBar2.ProgressColor2 = System.Drawing.Color.LightSkyBlue
        Me.Guna2ProgressBar2.ShowText = True
        Me.Guna2ProgressBar2.Size = New System.Drawing.Size(910, 20)
        Me.Guna2ProgressBar2.TabIndex = 273
        Me.Guna2ProgressBar2.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
        Me.Guna2ProgressBar2.UseTransparentBackground = True
        Me.Guna2ProgressBar2.Visible = False
        '
        'Lab_repoort_mail
        '
        Me.Lab_repoort_mail.AutoSize = True
        Me.Lab_repoort_mail.BackColor = System.Drawing.Color.Transparent
        Guna2Transition1.SetDecoration(Me.Lab_repoort_mail, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Lab_repoort_mail.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_repoort_mail.ForeColor = System.Drawing.Color.Red
        Me.Lab_repoort_mail.Location = New System.Drawing.Point(333, 80)
        Me.Lab_repoort_mail.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lab_repoort_mail.Name = "Lab_repoort_mail"
        Me.Lab_repoort_mail.Size = New System.Drawing.Size(0, 23)
        Me.Lab_repoort_mail.TabIndex = 272
        '
        'panel_txtmessage
        '
        Me.panel_txtmessage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panel_txtmessage.BackColor = System.Drawing.Color.Transparent
        Me.panel_txtmessage.BorderColor = System.Drawing.Color.Silver
        Me.panel_txtmessage.BorderRadius = 12
        Me.panel_txtmessage.BorderThickness = 1
        Me.panel_txtmessage.Controls.Add(Me.txtMessage)
        Guna2Transition1.SetDecoration(Me.panel_txtmessage, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.panel_txtmessage.Enabled = False
        Me.panel_txtmessage.FillColor = System.Drawing.Color.WhiteSmoke
        Me.panel_txtmessage.Location = New System.Drawing.Point(19, 430)
        Me.panel_txtmessage.Margin = New System.Windows.Forms.Padding(4)
        Me.panel_txtmessage.Name = "panel_txtmessage"
        Me.panel_txtmessage.Size = New System.Drawing.Size(813, 325)
        Me.panel_txtmessage.TabIndex = 271
        '
        'txtMessage
        '
        Me.txtMessage.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMessage.BackColor = System.Drawing.Color.White
        Me.txtMessage.BorderStyle = System.Windows.Forms.BorderStyle.None
        Guna2Transition1.SetDecoration(Me.txtMessage, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(WM_SETREDRAW, 9)
        Me.txtMessage.Margin = New System.Windows.Forms.Padding(4)
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.Size = New System.Drawing.Size(788, 309)
        Me.txtMessage.TabIndex = 270
        Me.txtMessage.Text = "Votre texte"
        '
        'Check_notification
        '
        Me.Check_notification.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Check_notification.AutoSize = True
        Guna2Transition1.SetDecoration(Me.Check_notification, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Check_notification.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check_notification.Location = New System.Drawing.Point(861, 430)
        Me.Check_notification.Margin = New System.Windows.Forms.Padding(4)
        Me.Check_notification.Name = "Check_notification"
        Me.Check_notification.Size = New System.Drawing.Size(115, 24)
        Me.Check_notification.TabIndex = 268
        Me.Check_notification.TabStop = False
        Me.Check_notification.Text = "Notification"
        Me.Check_notification.UseVisualStyleBackColor = True
        '
        'Check_Email
        '
        Me.Check_Email.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Check_Email.AutoSize = True
        Guna2Transition1.SetDecoration(Me.Check_Email, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Check_Email.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check_Email.Location = New System.Drawing.Point(1005, 430)
        Me.Check_Email.Margin = New System.Windows.Forms.Padding(4)
        Me.Check_Email.Name = "Check_Email"
        Me.Check_Email.Size = New System.Drawing.Size(79, 24)
        Me.Check_Email.TabIndex = 268
        Me.Check_Email.TabStop = False
        Me.Check_Email.Text = "E-mail"
        Me.Check_Email.UseVisualStyleBackColor = True
        '
        'Guna2GradientButton29
        '
        Me.Guna2GradientButton29.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2GradientButton29.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton29.BorderColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.Guna2GradientButton29.BorderRadius = 12
        Me.Guna2GradientButton29.BorderThickness = 2
        Guna2Transition1.SetDecoration(Me.Guna2GradientButton29, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2GradientButton29.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton29.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton29.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton29.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton29.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton29.FillColor = System.Drawing.Color.White
        Me.Guna2GradientButton29.FillColor2 = System.Drawing.Color.White
        Me.Guna2GradientButton29.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton29.ForeColor = System.Drawing.Color.Black
        Me.Guna2GradientButton29.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.Guna2GradientButton29.Location = New System.Drawing.Point(1064, 714)
        Me.Guna2GradientButton29.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton29.Name = "Guna2GradientButton29"
        Me.Guna2GradientButton29.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton29.Size = New System.Drawing.Size(178, 41)
        Me.Guna2GradientButton29.TabIndex = 266
        Me.Guna2GradientButton29.Text = "Annuler"
        '
        'btnenvoyer_msg
        '
        Me.btnenvoyer_msg.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnenvoyer_msg.BackColor = System.Drawing.Color.Transparent
        Me.btnenvoyer_msg.BorderColor = System.Drawing.Color.DimGray
        Me.btnenvoyer_msg.BorderRadius = 12
        Guna2Transition1.SetDecoration(Me.btnenvoyer_msg, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.btnenvoyer_msg.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnenvoyer_msg.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnenvoyer_msg.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnenvoyer_msg.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnenvoyer_msg.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnenvoyer_msg.Enabled = False
        Me.btnenvoyer_msg.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.btnenvoyer_msg.FillColor2 = System.Drawing.Color.SteelBlue
        Me.btnenvoyer_msg.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.btnenvoyer_msg.ForeColor = System.Drawing.Color.White
        Me.btnenvoyer_msg.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnenvoyer_msg.Location = New System.Drawing.Point(861, 714)
        Me.btnenvoyer_msg.Margin = New System.Windows.Forms.Padding(2)
        Me.btnenvoyer_msg.Name = "btnenvoyer_msg"
        Me.btnenvoyer_msg.PressedColor = System.Drawing.Color.Peru
        Me.btnenvoyer_msg.Size = New System.Drawing.Size(178, 41)
        Me.btnenvoyer_msg.TabIndex = 265
        Me.btnenvoyer_msg.Text = "Envoyer"
        '
        'Guna2GroupBox9
        '
        Me.Guna2GroupBox9.BorderColor = System.Drawing.Color.SteelBlue
        Me.Guna2GroupBox9.BorderRadius = 12
        Me.Guna2GroupBox9.Controls.Add(Me.RB_Tous)
        Me.Guna2GroupBox9.Controls.Add(Me.RB_Eleve)
        Me.Guna2GroupBox9.Controls.Add(Me.RB_classe)
        Me.Guna2GroupBox9.CustomBorderColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Guna2Transition1.SetDecoration(Me.Guna2GroupBox9, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2GroupBox9.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Guna2GroupBox9.ForeColor = System.Drawing.Color.White
        Me.Guna2GroupBox9.Location = New System.Drawing.Point(19, 28)
        Me.Guna2GroupBox9.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GroupBox9.Name = "Guna2GroupBox9"
        Me.Guna2GroupBox9.Size = New System.Drawing.Size(272, 290)
        Me.Guna2GroupBox9.TabIndex = 263
        Me.Guna2GroupBox9.Text = "Critères d'envoi"
        '
        'RB_Tous
        '
        Me.RB_Tous.AutoSize = True
        Me.RB_Tous.BackColor = System.Drawing.Color.Transparent
        Guna2Transition1.SetDecoration(Me.RB_Tous, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.RB_Tous.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.RB_Tous.ForeColor = System.Drawing.Color.Black
        Me.RB_Tous.Location = New System.Drawing.Point(28, 165)
        Me.RB_Tous.Margin = New System.Windows.Forms.Padding(4)
        Me.RB_Tous.Name = "RB_Tous"
        Me.RB_Tous.Size = New System.Drawing.Size(175, 27)
        Me.RB_Tous.TabIndex = 262
        Me.RB_Tous.TabStop = True
        Me.RB_Tous.Text = "Envoyer pour tous "
        Me.RB_Tous.UseVisualStyleBackColor = False
        '
        'RB_Eleve
        '
        Me.RB_Eleve.AutoSize = True
        Me.RB_Eleve.BackColor = System.Drawing.Color.Transparent
        Guna2Transition1.SetDecoration(Me.RB_Eleve, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.RB_Eleve.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.RB_Eleve.ForeColor = System.Drawing.Color.Black
        Me.RB_Eleve.Location = New System.Drawing.Point(28, 118)
        Me.RB_Eleve.Margin = New System.Windows.Forms.Padding(4)
        Me.RB_Eleve.Name = "RB_Eleve"
        Me.RB_Eleve.Size = New System.Drawing.Size(165, 27)
        Me.RB_Eleve.TabIndex = 262
        Me.RB_Eleve.TabStop = True
        Me.RB_Eleve.Text = "Envoyer par élève"
        Me.RB_Eleve.UseVisualStyleBackColor = False
        '
        'RB_classe
        '
        Me.RB_classe.AutoSize = True
        Me.RB_classe.BackColor = System.Drawing.Color.Transparent
        Guna2Transition1.SetDecoration(Me.RB_classe, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.RB_classe.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.RB_classe.ForeColor = System.Drawing.Color.Black
        Me.RB_classe.Location = New System.Drawing.Point(28, 70)
        Me.RB_classe.Margin = New System.Windows.Forms.Padding(4)
        Me.RB_classe.Name = "RB_classe"
        Me.RB_classe.Size = New System.Drawing.Size(173, 27)
        Me.RB_classe.TabIndex = 262
        Me.RB_classe.TabStop = True
        Me.RB_classe.Text = "Envoyer par Classe"
        Me.RB_classe.UseVisualStyleBackColor = False
        '
        'Guna2GradientButton28
        '
        Me.Guna2GradientButton28.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2GradientButton28.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton28.BorderColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.Guna2GradientButton28.BorderRadius = 12
        Me.Guna2GradientButton28.BorderThickness = 2
        Guna2Transition1.SetDecoration(Me.Guna2GradientButton28, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2GradientButton28.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton28.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton28.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton28.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton28.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton28.FillColor = System.Drawing.Color.White
        Me.Guna2GradientButton28.FillColor2 = System.Drawing.Color.White
        Me.Guna2GradientButton28.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton28.ForeColor = System.Drawing.Color.Black
        Me.Guna2GradientButton28.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.Guna2GradientButton28.Location = New System.Drawing.Point(1086, 28)
        Me.Guna2GradientButton28.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton28.Name = "Guna2GradientButton28"
        Me.Guna2GradientButton28.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton28.Size = New System.Drawing.Size(152, 41)
        Me.Guna2GradientButton28.TabIndex = 261
        Me.Guna2GradientButton28.Text = "Annuler"
        '
        'txtrechercher_comm
        '
        Me.txtrechercher_comm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtrechercher_comm.BackColor = System.Drawing.Color.Transparent
        Me.txtrechercher_comm.BorderColor = System.Drawing.Color.Gray
        Me.txtrechercher_comm.BorderRadius = 8
        Me.txtrechercher_comm.Cursor = System.Windows.Forms.Cursors.IBeam
        Guna2Transition1.SetDecoration(Me.txtrechercher_comm, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtrechercher_comm.DefaultText = ""
        Me.txtrechercher_comm.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtrechercher_comm.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtrechercher_comm.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtrechercher_comm.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtrechercher_comm.Enabled = False
        Me.txtrechercher_comm.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtrechercher_comm.FocusedState.ForeColor = System.Drawing.Color.Chocolate
        Me.txtrechercher_comm.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtrechercher_comm.ForeColor = System.Drawing.Color.Chocolate
        Me.txtrechercher_comm.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtrechercher_comm.IconLeft = My.Resources.Resources.streamline_icon_interface_search_48x48
        Me.txtrechercher_comm.IconLeftOffset = New System.Drawing.Point(10, 0)
        Me.txtrechercher_comm.IconLeftSize = New System.Drawing.Size(15, 15)
        Me.txtrechercher_comm.Location = New System.Drawing.Point(327, 28)
        Me.txtrechercher_comm.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        Me.txtrechercher_comm.Name = "txtrechercher_comm"
        Me.txtrechercher_comm.PlaceholderForeColor = System.Drawing.Color.DarkGray
        Me.txtrechercher_comm.PlaceholderText = "Rechercher un nom, postnom, prénom ou un id de l'eleve ici"
        Me.txtrechercher_comm.SelectedText = ""
        Me.txtrechercher_comm.Size = New System.Drawing.Size(735, 41)
        Me.txtrechercher_comm.TabIndex = 260
        '
        'T_cotation
        '
        Me.T_cotation.Controls.Add(Me.Panel4)
        Guna2Transition1.SetDecoration(Me.T_cotation, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.T_cotation.ImageIndex = 14
        Me.T_cotation.Location = New System.Drawing.Point(254, 4)
        Me.T_cotation.Margin = New System.Windows.Forms.Padding(2)
        Me.T_cotation.Name = "T_cotation"
        Me.T_cotation.Padding = New System.Windows.Forms.Padding(2)
        Me.T_cotation.Size = New System.Drawing.Size(1264, 789)
        Me.T_cotation.TabIndex = 4
        Me.T_cotation.Text = "Cotations"
        Me.T_cotation.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.Controls.Add(Me.Guna2TabControl3)
        Guna2Transition1.SetDecoration(Me.Panel4, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Panel4.Location = New System.Drawing.Point(15, 0)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1222, 793)
        Me.Panel4.TabIndex = 1
        '
        'Guna2TabControl3
        '
        Me.Guna2TabControl3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2TabControl3.Controls.Add(Me.TabPage12)
        Me.Guna2TabControl3.Controls.Add(Me.TabPage13)
        Guna2Transition1.SetDecoration(Me.Guna2TabControl3, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2TabControl3.ImageList = Me.ImageList2
        Me.Guna2TabControl3.ItemSize = New System.Drawing.Size(210, 40)
        Me.Guna2TabControl3.Location = New System.Drawing.Point(2, 2)
        Me.Guna2TabControl3.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2TabControl3.Name = "Guna2TabControl3"
        Me.Guna2TabControl3.SelectedIndex = 0
        Me.Guna2TabControl3.Size = New System.Drawing.Size(1218, 793)
        Me.Guna2TabControl3.TabButtonHoverState.BorderColor = System.Drawing.Color.Empty
        Me.Guna2TabControl3.TabButtonHoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.Guna2TabControl3.TabButtonHoverState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.Guna2TabControl3.TabButtonHoverState.ForeColor = System.Drawing.Color.White
        Me.Guna2TabControl3.TabButtonHoverState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.Guna2TabControl3.TabButtonIdleState.BorderColor = System.Drawing.Color.Empty
        Me.Guna2TabControl3.TabButtonIdleState.FillColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Guna2TabControl3.TabButtonIdleState.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!)
        Me.Guna2TabControl3.TabButtonIdleState.ForeColor = System.Drawing.Color.White
        Me.Guna2TabControl3.TabButtonIdleState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.Guna2TabControl3.TabButtonImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.Guna2TabControl3.TabButtonImageOffset = New System.Drawing.Point(8, 0)
        Me.Guna2TabControl3.TabButtonSelectedState.BorderColor = System.Drawing.Color.Empty
        Me.Guna2TabControl3.TabButtonSelectedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.Guna2TabControl3.TabButtonSelectedState.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!)
        Me.Guna2TabControl3.TabButtonSelectedState.ForeColor = System.Drawing.Color.White
        Me.Guna2TabControl3.TabButtonSelectedState.InnerColor = System.Drawing.Color.SteelBlue
        Me.Guna2TabControl3.TabButtonSize = New System.Drawing.Size(210, 40)
        Me.Guna2TabControl3.TabButtonTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.Guna2TabControl3.TabButtonTextOffset = New System.Drawing.Point(16, 0)
        Me.Guna2TabControl3.TabIndex = 8
        Me.Guna2TabControl3.TabMenuBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Guna2TabControl3.TabMenuOrientation = Guna.UI2.WinForms.TabMenuOrientation.HorizontalTop
        '
        'TabPage12
        '
        Me.TabPage12.Controls.Add(Me.Guna2GroupBox14)
        Me.TabPage12.Controls.Add(Me.Guna2GroupBox4)
        Guna2Transition1.SetDecoration(Me.TabPage12, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.TabPage12.ImageKey = "(aucun)"
        Me.TabPage12.Location = New System.Drawing.Point(4, 44)
        Me.TabPage12.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage12.Size = New System.Drawing.Size(1210, 745)
        Me.TabPage12.TabIndex = 0
        Me.TabPage12.Text = "Cotation"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'Guna2GroupBox14
        '
        Me.Guna2GroupBox14.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2GroupBox14.BorderRadius = 12
        Me.Guna2GroupBox14.Controls.Add(Me.Guna2VScrollBar5)
        Me.Guna2GroupBox14.Controls.Add(Me.dtgv_cotation)
        Me.Guna2GroupBox14.CustomBorderColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Guna2Transition1.SetDecoration(Me.Guna2GroupBox14, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2GroupBox14.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Guna2GroupBox14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Guna2GroupBox14.Location = New System.Drawing.Point(386, 29)
        Me.Guna2GroupBox14.Name = "Guna2GroupBox14"
        Me.Guna2GroupBox14.Size = New System.Drawing.Size(802, 691)
        Me.Guna2GroupBox14.TabIndex = 257
        '
        'Guna2VScrollBar5
        '
        Me.Guna2VScrollBar5.AutoRoundedCorners = True
        Me.Guna2VScrollBar5.BindingContainer = Me.dtgv_cotation
        Me.Guna2VScrollBar5.BorderRadius = 9
        Guna2Transition1.SetDecoration(Me.Guna2VScrollBar5, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2VScrollBar5.FillColor = System.Drawing.Color.White
        Me.Guna2VScrollBar5.InUpdate = False
        Me.Guna2VScrollBar5.LargeChange = 10
        Me.Guna2VScrollBar5.Location = New System.Drawing.Point(773, 5)
        Me.Guna2VScrollBar5.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2VScrollBar5.Minimum = 1
        Me.Guna2VScrollBar5.Name = "Guna2VScrollBar5"
        Me.Guna2VScrollBar5.ScrollbarSize = 21
        Me.Guna2VScrollBar5.Size = New System.Drawing.Size(21, 668)
        Me.Guna2VScrollBar5.TabIndex = 256
        Me.Guna2VScrollBar5.ThumbSize = 5.0!
        Me.Guna2VScrollBar5.ThumbStyle = Guna.UI2.WinForms.Enums.ThumbStyle.Line
        Me.Guna2VScrollBar5.Value = 1
        '
        'dtgv_cotation
        '
        Me.dtgv_cotation.AllowUserToAddRows = False
        Me.dtgv_cotation.AllowUserToDeleteRows = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.LightGray
        Me.dtgv_cotation.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.dtgv_cotation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.LightGray
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgv_cotation.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dtgv_cotation.ColumnHeadersHeight = 35
        Me.dtgv_cotation.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.DataGridViewTextBoxColumn48, Me.DataGridViewTextBoxColumn49, Me.Column18})
        Guna2Transition1.SetDecoration(Me.dtgv_cotation, Guna.UI2.AnimatorNS.DecorationType.None)
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.Gray
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dtgv_cotation.DefaultCellStyle = DataGridViewCellStyle7
        Me.dtgv_cotation.GridColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.dtgv_cotation.Location = New System.Drawing.Point(8, 5)
        Me.dtgv_cotation.Margin = New System.Windows.Forms.Padding(2)
        Me.dtgv_cotation.Name = "dtgv_cotation"
        Me.dtgv_cotation.RowHeadersVisible = False
        Me.dtgv_cotation.RowHeadersWidth = 30
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Black
        Me.dtgv_cotation.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.dtgv_cotation.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.dtgv_cotation.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_cotation.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI Symbol", 9.0!)
        Me.dtgv_cotation.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.dtgv_cotation.RowTemplate.DefaultCellStyle.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.dtgv_cotation.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dtgv_cotation.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.dtgv_cotation.RowTemplate.Height = 30
        Me.dtgv_cotation.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.dtgv_cotation.Size = New System.Drawing.Size(786, 668)
        Me.dtgv_cotation.TabIndex = 8
        Me.dtgv_cotation.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_cotation.ThemeStyle.AlternatingRowsStyle.Font = Nothing
        Me.dtgv_cotation.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.Empty
        Me.dtgv_cotation.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.Empty
        Me.dtgv_cotation.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.Empty
        Me.dtgv_cotation.ThemeStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_cotation.ThemeStyle.GridColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.dtgv_cotation.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtgv_cotation.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dtgv_cotation.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtgv_cotation.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.White
        Me.dtgv_cotation.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dtgv_cotation.ThemeStyle.HeaderStyle.Height = 35
        Me.dtgv_cotation.ThemeStyle.ReadOnly = False
        Me.dtgv_cotation.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_cotation.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dtgv_cotation.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtgv_cotation.ThemeStyle.RowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.dtgv_cotation.ThemeStyle.RowsStyle.Height = 30
        Me.dtgv_cotation.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtgv_cotation.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        '
        'Column1
        '
        Me.Column1.HeaderText = "IdEleve"
        Me.Column1.Name = "Column1"
        Me.Column1.Visible = False
        '
        'DataGridViewTextBoxColumn48
        '
        Me.DataGridViewTextBoxColumn48.FillWeight = 300.0!
        Me.DataGridViewTextBoxColumn48.HeaderText = "Identités d'élèves"
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        Me.DataGridViewTextBoxColumn48.ReadOnly = True
        '
        'DataGridViewTextBoxColumn49
        '
        Me.DataGridViewTextBoxColumn49.HeaderText = "Cotes"
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        '
        'Column18
        '
        Me.Column18.HeaderText = "Conduite(10)"
        Me.Column18.Name = "Column18"
        '
        'Guna2GroupBox4
        '
        Me.Guna2GroupBox4.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Guna2GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Guna2GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GroupBox4.BorderColor = System.Drawing.Color.LightGray
        Me.Guna2GroupBox4.BorderRadius = 15
        Me.Guna2GroupBox4.Controls.Add(Me.coCours_cot)
        Me.Guna2GroupBox4.Controls.Add(Me.txtponderation_cours)
        Me.Guna2GroupBox4.Controls.Add(Me.Label36)
        Me.Guna2GroupBox4.Controls.Add(Me.Lab_Pon_Ex)
        Me.Guna2GroupBox4.Controls.Add(Me.Label56)
        Me.Guna2GroupBox4.Controls.Add(Me.Label35)
        Me.Guna2GroupBox4.Controls.Add(Me.coperiode_cotation)
        Me.Guna2GroupBox4.Controls.Add(Me.Label34)
        Me.Guna2GroupBox4.Controls.Add(Me.coPromotionCotation)
        Me.Guna2GroupBox4.Controls.Add(Me.MenuStrip3)
        Me.Guna2GroupBox4.Controls.Add(Me.Guna2GradientButton3)
        Me.Guna2GroupBox4.Controls.Add(Me.Guna2GradientButton5)
        Me.Guna2GroupBox4.CustomBorderThickness = New System.Windows.Forms.Padding(0)
        Guna2Transition1.SetDecoration(Me.Guna2GroupBox4, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Guna2GroupBox4.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Guna2GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.Guna2GroupBox4.Location = New System.Drawing.Point(5, 29)
        Me.Guna2GroupBox4.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GroupBox4.Name = "Guna2GroupBox4"
        Me.Guna2GroupBox4.Size = New System.Drawing.Size(358, 446)
        Me.Guna2GroupBox4.TabIndex = 46
        Me.Guna2GroupBox4.Text = "Cotation"
        Me.Guna2GroupBox4.TextOffset = New System.Drawing.Point(0, -28)
        '
        'coCours_cot
        '
        Me.coCours_cot.BackColor = System.Drawing.Color.Transparent
        Me.coCours_cot.BorderColor = System.Drawing.Color.DarkGray
        Me.coCours_cot.BorderRadius = 8
        Guna2Transition1.SetDecoration(Me.coCours_cot, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.coCours_cot.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.coCours_cot.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.coCours_cot.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coCours_cot.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coCours_cot.FocusedState.FillColor = System.Drawing.Color.Transparent
        Me.coCours_cot.FocusedState.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.coCours_cot.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.coCours_cot.ForeColor = System.Drawing.Color.Chocolate
        Me.coCours_cot.ItemHeight = 30
        Me.coCours_cot.ItemsAppearance.BackColor = System.Drawing.Color.White
        Me.coCours_cot.ItemsAppearance.ForeColor = System.Drawing.Color.Black
        Me.coCours_cot.Location = New System.Drawing.Point(WM_SETREDRAW, 134)
        Me.coCours_cot.Margin = New System.Windows.Forms.Padding(2)
        Me.coCours_cot.Name = "coCours_cot"
        Me.coCours_cot.Size = New System.Drawing.Size(330, 36)
        Me.coCours_cot.TabIndex = 2
        '
        'txtponderation_cours
        '
        Me.txtponderation_cours.BackColor = System.Drawing.Color.Transparent
        Me.txtponderation_cours.BorderColor = System.Drawing.Color.Silver
        Me.txtponderation_cours.BorderRadius = 8
        Me.txtponderation_cours.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtponderation_cours.Cursor = System.Windows.Forms.Cursors.IBeam
        Guna2Transition1.SetDecoration(Me.txtponderation_cours, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.txtponderation_cours.DefaultText = ""
        Me.txtponderation_cours.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtponderation_cours.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtponderation_cours.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtponderation_cours.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtponderation_cours.Enabled = False
        Me.txtponderation_cours.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtponderation_cours.FocusedState.ForeColor = System.Drawing.Color.Chocolate
        Me.txtponderation_cours.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtponderation_cours.ForeColor = System.Drawing.Color.Chocolate
        Me.txtponderation_cours.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtponderation_cours.Location = New System.Drawing.Point(WM_SETREDRAW, 225)
        Me.txtponderation_cours.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        Me.txtponderation_cours.Name = "txtponderation_cours"
        Me.txtponderation_cours.PlaceholderForeColor = System.Drawing.Color.DarkGray
        Me.txtponderation_cours.PlaceholderText = ""
        Me.txtponderation_cours.SelectedText = ""
        Me.txtponderation_cours.Size = New System.Drawing.Size(198, 41)
        Me.txtponderation_cours.TabIndex = 3
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Guna2Transition1.SetDecoration(Me.Label36, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Label36.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(14, 276)
        Me.Label36.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(73, 21)
        Me.Label36.TabIndex = 122
        Me.Label36.Text = "Période"
        '
        'Lab_Pon_Ex
        '
        Me.Lab_Pon_Ex.AutoSize = True
        Me.Lab_Pon_Ex.BackColor = System.Drawing.Color.Transparent
        Guna2Transition1.SetDecoration(Me.Lab_Pon_Ex, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.Lab_Pon_Ex.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

End Class
