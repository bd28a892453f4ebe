<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmChoisir_Tranche
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmChoisir_Tranche))
        Me.Label89 = New System.Windows.Forms.Label()
        Me.cotranche_F = New Guna.UI2.WinForms.Guna2ComboBox()
        Me.BtnValider_Paiement = New Guna.UI2.WinForms.Guna2GradientButton()
        Me.BtnCloseForm = New Guna.UI2.WinForms.Guna2Button()
        Me.txtMontantPaye_F = New Guna.UI2.WinForms.Guna2TextBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.txtReste_A_Payer_F = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtTotal_A_Payer_F = New Guna.UI2.WinForms.Guna2TextBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtreste_a_rembourser = New Guna.UI2.WinForms.Guna2TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Guna2DragControl1 = New Guna.UI2.WinForms.Guna2DragControl(Me.components)
        Me.SuspendLayout()
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.BackColor = System.Drawing.Color.Transparent
        Me.Label89.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.Black
        Me.Label89.Location = New System.Drawing.Point(29, 100)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(67, 20)
        Me.Label89.TabIndex = 260
        Me.Label89.Text = "Tranche"
        '
        'cotranche_F
        '
        Me.cotranche_F.BackColor = System.Drawing.Color.Transparent
        Me.cotranche_F.BorderColor = System.Drawing.Color.DarkGray
        Me.cotranche_F.BorderRadius = 8
        Me.cotranche_F.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cotranche_F.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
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
        Me.cotranche_F.Location = New System.Drawing.Point(29, 123)
        Me.cotranche_F.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cotranche_F.Name = "cotranche_F"
        Me.cotranche_F.Size = New System.Drawing.Size(461, 36)
        Me.cotranche_F.TabIndex = 259
        '
        'BtnValider_Paiement
        '
        Me.BtnValider_Paiement.BackColor = System.Drawing.Color.Transparent
        Me.BtnValider_Paiement.BorderColor = System.Drawing.Color.DimGray
        Me.BtnValider_Paiement.BorderRadius = 12
        Me.BtnValider_Paiement.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnValider_Paiement.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.BtnValider_Paiement.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnValider_Paiement.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnValider_Paiement.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.BtnValider_Paiement.Enabled = False
        Me.BtnValider_Paiement.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.BtnValider_Paiement.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.BtnValider_Paiement.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.BtnValider_Paiement.ForeColor = System.Drawing.Color.White
        Me.BtnValider_Paiement.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.BtnValider_Paiement.Location = New System.Drawing.Point(156, 366)
        Me.BtnValider_Paiement.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BtnValider_Paiement.Name = "BtnValider_Paiement"
        Me.BtnValider_Paiement.PressedColor = System.Drawing.Color.Peru
        Me.BtnValider_Paiement.Size = New System.Drawing.Size(189, 41)
        Me.BtnValider_Paiement.TabIndex = 261
        Me.BtnValider_Paiement.Text = "Valider"
        '
        'BtnCloseForm
        '
        Me.BtnCloseForm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCloseForm.BackColor = System.Drawing.Color.Transparent
        Me.BtnCloseForm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnCloseForm.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCloseForm.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnCloseForm.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.BtnCloseForm.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnCloseForm.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.BtnCloseForm.FillColor = System.Drawing.Color.Transparent
        Me.BtnCloseForm.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BtnCloseForm.ForeColor = System.Drawing.Color.White
        Me.BtnCloseForm.Image = My.Resources.Resources.bouton_fermer__1_
        Me.BtnCloseForm.ImageSize = New System.Drawing.Size(30, 30)
        Me.BtnCloseForm.Location = New System.Drawing.Point(484, 14)
        Me.BtnCloseForm.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BtnCloseForm.Name = "BtnCloseForm"
        Me.BtnCloseForm.Size = New System.Drawing.Size(25, 25)
        Me.BtnCloseForm.TabIndex = 262
        '
        'txtMontantPaye_F
        '
        Me.txtMontantPaye_F.AcceptsTab = True
        Me.txtMontantPaye_F.BorderColor = System.Drawing.Color.SlateGray
        Me.txtMontantPaye_F.BorderRadius = 6
        Me.txtMontantPaye_F.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtMontantPaye_F.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMontantPaye_F.DefaultText = ""
        Me.txtMontantPaye_F.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtMontantPaye_F.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtMontantPaye_F.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtMontantPaye_F.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtMontantPaye_F.Enabled = False
        Me.txtMontantPaye_F.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtMontantPaye_F.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold)
        Me.txtMontantPaye_F.ForeColor = System.Drawing.Color.Black
        Me.txtMontantPaye_F.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtMontantPaye_F.Location = New System.Drawing.Point(35, 289)
        Me.txtMontantPaye_F.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtMontantPaye_F.Name = "txtMontantPaye_F"
        Me.txtMontantPaye_F.PlaceholderText = ""
        Me.txtMontantPaye_F.SelectedText = ""
        Me.txtMontantPaye_F.Size = New System.Drawing.Size(241, 38)
        Me.txtMontantPaye_F.TabIndex = 269
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.BackColor = System.Drawing.Color.Transparent
        Me.Label73.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.Black
        Me.Label73.Location = New System.Drawing.Point(31, 262)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(109, 20)
        Me.Label73.TabIndex = 270
        Me.Label73.Text = "Monant payé"
        '
        'txtReste_A_Payer_F
        '
        Me.txtReste_A_Payer_F.AcceptsTab = True
        Me.txtReste_A_Payer_F.BorderColor = System.Drawing.Color.SlateGray
        Me.txtReste_A_Payer_F.BorderRadius = 6
        Me.txtReste_A_Payer_F.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtReste_A_Payer_F.Cursor = System.Windows.Forms.Cursors.IBeam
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
        Me.txtReste_A_Payer_F.Location = New System.Drawing.Point(276, 218)
        Me.txtReste_A_Payer_F.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtReste_A_Payer_F.Name = "txtReste_A_Payer_F"
        Me.txtReste_A_Payer_F.PlaceholderText = ""
        Me.txtReste_A_Payer_F.SelectedText = ""
        Me.txtReste_A_Payer_F.Size = New System.Drawing.Size(217, 38)
        Me.txtReste_A_Payer_F.TabIndex = 264
        '
        'txtTotal_A_Payer_F
        '
        Me.txtTotal_A_Payer_F.AcceptsTab = True
        Me.txtTotal_A_Payer_F.BorderColor = System.Drawing.Color.SlateGray
        Me.txtTotal_A_Payer_F.BorderRadius = 6
        Me.txtTotal_A_Payer_F.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtTotal_A_Payer_F.Cursor = System.Windows.Forms.Cursors.IBeam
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
        Me.txtTotal_A_Payer_F.Location = New System.Drawing.Point(31, 218)
        Me.txtTotal_A_Payer_F.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtTotal_A_Payer_F.Name = "txtTotal_A_Payer_F"
        Me.txtTotal_A_Payer_F.PlaceholderText = ""
        Me.txtTotal_A_Payer_F.SelectedText = ""
        Me.txtTotal_A_Payer_F.Size = New System.Drawing.Size(217, 38)
        Me.txtTotal_A_Payer_F.TabIndex = 265
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.BackColor = System.Drawing.Color.Transparent
        Me.Label79.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.Black
        Me.Label79.Location = New System.Drawing.Point(276, 192)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(110, 20)
        Me.Label79.TabIndex = 267
        Me.Label79.Text = "Reste à payer"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.BackColor = System.Drawing.Color.Transparent
        Me.Label78.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.Black
        Me.Label78.Location = New System.Drawing.Point(31, 193)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(103, 20)
        Me.Label78.TabIndex = 268
        Me.Label78.Text = "Total à payer"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(303, 265)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 20)
        Me.Label1.TabIndex = 267
        Me.Label1.Text = "Reste à rembourser"
        '
        'txtreste_a_rembourser
        '
        Me.txtreste_a_rembourser.AcceptsTab = True
        Me.txtreste_a_rembourser.BorderColor = System.Drawing.Color.SlateGray
        Me.txtreste_a_rembourser.BorderRadius = 6
        Me.txtreste_a_rembourser.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtreste_a_rembourser.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtreste_a_rembourser.DefaultText = ""
        Me.txtreste_a_rembourser.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtreste_a_rembourser.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtreste_a_rembourser.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtreste_a_rembourser.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtreste_a_rembourser.Enabled = False
        Me.txtreste_a_rembourser.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtreste_a_rembourser.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold)
        Me.txtreste_a_rembourser.ForeColor = System.Drawing.Color.Black
        Me.txtreste_a_rembourser.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtreste_a_rembourser.Location = New System.Drawing.Point(307, 289)
        Me.txtreste_a_rembourser.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtreste_a_rembourser.Name = "txtreste_a_rembourser"
        Me.txtreste_a_rembourser.PlaceholderText = ""
        Me.txtreste_a_rembourser.SelectedText = ""
        Me.txtreste_a_rembourser.Size = New System.Drawing.Size(187, 38)
        Me.txtreste_a_rembourser.TabIndex = 264
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(31, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(121, 28)
        Me.Label2.TabIndex = 260
        Me.Label2.Text = "Paiement"
        '
        'Guna2DragControl1
        '
        Me.Guna2DragControl1.DockIndicatorTransparencyValue = 0.6R
        Me.Guna2DragControl1.TargetControl = Me
        Me.Guna2DragControl1.UseTransparentDrag = True
        '
        'FrmChoisir_Tranche
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(120.0!, 120.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(524, 469)
        Me.Controls.Add(Me.txtMontantPaye_F)
        Me.Controls.Add(Me.Label73)
        Me.Controls.Add(Me.txtreste_a_rembourser)
        Me.Controls.Add(Me.txtReste_A_Payer_F)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtTotal_A_Payer_F)
        Me.Controls.Add(Me.Label79)
        Me.Controls.Add(Me.Label78)
        Me.Controls.Add(Me.BtnCloseForm)
        Me.Controls.Add(Me.BtnValider_Paiement)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label89)
        Me.Controls.Add(Me.cotranche_F)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmChoisir_Tranche"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmChoisir_Tranche"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label89 As Label
    Friend WithEvents cotranche_F As Guna.UI2.WinForms.Guna2ComboBox
    Friend WithEvents BtnValider_Paiement As Guna.UI2.WinForms.Guna2GradientButton
    Friend WithEvents BtnCloseForm As Guna.UI2.WinForms.Guna2Button
    Public WithEvents txtMontantPaye_F As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents Label73 As Label
    Public WithEvents txtReste_A_Payer_F As Guna.UI2.WinForms.Guna2TextBox
    Public WithEvents txtTotal_A_Payer_F As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents Label79 As Label
    Friend WithEvents Label78 As Label
    Friend WithEvents Label1 As Label
    Public WithEvents txtreste_a_rembourser As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Guna2DragControl1 As Guna.UI2.WinForms.Guna2DragControl
End Class
