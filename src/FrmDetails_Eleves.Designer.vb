<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDetails_Eleves
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDetails_Eleves))
        Me.PhotoE_ = New System.Windows.Forms.PictureBox()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.BtnCloseForm = New Guna.UI2.WinForms.Guna2Button()
        Me.Lab_annee = New System.Windows.Forms.Label()
        Me.Lab_Nom_E = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LabEcole = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Lab_decision = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Lab_Promotion = New System.Windows.Forms.Label()
        Me.Guna2DragControl1 = New Guna.UI2.WinForms.Guna2DragControl(Me.components)
        CType(Me.PhotoE_, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PhotoE_
        '
        Me.PhotoE_.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.PhotoE_.BackColor = System.Drawing.Color.White
        Me.PhotoE_.Image = Global.RENNEREX.My.Resources.Resources.graduating_student
        Me.PhotoE_.Location = New System.Drawing.Point(12, 56)
        Me.PhotoE_.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PhotoE_.Name = "PhotoE_"
        Me.PhotoE_.Size = New System.Drawing.Size(496, 581)
        Me.PhotoE_.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PhotoE_.TabIndex = 122
        Me.PhotoE_.TabStop = False
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.BackColor = System.Drawing.Color.Transparent
        Me.Label97.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.ForeColor = System.Drawing.Color.Black
        Me.Label97.Location = New System.Drawing.Point(555, 158)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(148, 21)
        Me.Label97.TabIndex = 250
        Me.Label97.Text = "Année scolaire  :"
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
        Me.BtnCloseForm.Image = Global.RENNEREX.My.Resources.Resources.bouton_fermer__1_
        Me.BtnCloseForm.ImageSize = New System.Drawing.Size(30, 30)
        Me.BtnCloseForm.Location = New System.Drawing.Point(985, 14)
        Me.BtnCloseForm.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BtnCloseForm.Name = "BtnCloseForm"
        Me.BtnCloseForm.Size = New System.Drawing.Size(25, 25)
        Me.BtnCloseForm.TabIndex = 251
        '
        'Lab_annee
        '
        Me.Lab_annee.AutoSize = True
        Me.Lab_annee.BackColor = System.Drawing.Color.Transparent
        Me.Lab_annee.Font = New System.Drawing.Font("Century Gothic", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_annee.ForeColor = System.Drawing.Color.Black
        Me.Lab_annee.Location = New System.Drawing.Point(555, 192)
        Me.Lab_annee.Name = "Lab_annee"
        Me.Lab_annee.Size = New System.Drawing.Size(130, 28)
        Me.Lab_annee.TabIndex = 250
        Me.Lab_annee.Text = "Non defini"
        '
        'Lab_Nom_E
        '
        Me.Lab_Nom_E.AutoSize = True
        Me.Lab_Nom_E.BackColor = System.Drawing.Color.Transparent
        Me.Lab_Nom_E.Font = New System.Drawing.Font("Century Gothic", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Nom_E.ForeColor = System.Drawing.Color.Black
        Me.Lab_Nom_E.Location = New System.Drawing.Point(24, 21)
        Me.Lab_Nom_E.Name = "Lab_Nom_E"
        Me.Lab_Nom_E.Size = New System.Drawing.Size(130, 28)
        Me.Lab_Nom_E.TabIndex = 250
        Me.Lab_Nom_E.Text = "Non defini"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(555, 235)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(171, 21)
        Me.Label3.TabIndex = 250
        Me.Label3.Text = "Ecole Fréquentée  :"
        '
        'LabEcole
        '
        Me.LabEcole.BackColor = System.Drawing.Color.Transparent
        Me.LabEcole.Font = New System.Drawing.Font("Century Gothic", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabEcole.ForeColor = System.Drawing.Color.Black
        Me.LabEcole.Location = New System.Drawing.Point(555, 270)
        Me.LabEcole.Name = "LabEcole"
        Me.LabEcole.Size = New System.Drawing.Size(467, 81)
        Me.LabEcole.TabIndex = 250
        Me.LabEcole.Text = "Non defini"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(555, 489)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(200, 21)
        Me.Label5.TabIndex = 250
        Me.Label5.Text = "Pourcentage obtenu  :"
        '
        'Lab_decision
        '
        Me.Lab_decision.AutoSize = True
        Me.Lab_decision.BackColor = System.Drawing.Color.Transparent
        Me.Lab_decision.Font = New System.Drawing.Font("Century Gothic", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_decision.ForeColor = System.Drawing.Color.Black
        Me.Lab_decision.Location = New System.Drawing.Point(555, 523)
        Me.Lab_decision.Name = "Lab_decision"
        Me.Lab_decision.Size = New System.Drawing.Size(130, 28)
        Me.Lab_decision.TabIndex = 250
        Me.Lab_decision.Text = "Non defini"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(555, 396)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(79, 21)
        Me.Label7.TabIndex = 250
        Me.Label7.Text = "Classe  :"
        '
        'Lab_Promotion
        '
        Me.Lab_Promotion.AutoSize = True
        Me.Lab_Promotion.BackColor = System.Drawing.Color.Transparent
        Me.Lab_Promotion.Font = New System.Drawing.Font("Century Gothic", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Promotion.ForeColor = System.Drawing.Color.Black
        Me.Lab_Promotion.Location = New System.Drawing.Point(555, 431)
        Me.Lab_Promotion.Name = "Lab_Promotion"
        Me.Lab_Promotion.Size = New System.Drawing.Size(130, 28)
        Me.Lab_Promotion.TabIndex = 250
        Me.Lab_Promotion.Text = "Non defini"
        '
        'Guna2DragControl1
        '
        Me.Guna2DragControl1.DockIndicatorTransparencyValue = 0.6R
        Me.Guna2DragControl1.TargetControl = Me
        Me.Guna2DragControl1.UseTransparentDrag = True
        '
        'FrmDetails_Eleves
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(120.0!, 120.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1025, 648)
        Me.Controls.Add(Me.BtnCloseForm)
        Me.Controls.Add(Me.Lab_Nom_E)
        Me.Controls.Add(Me.LabEcole)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Lab_Promotion)
        Me.Controls.Add(Me.Lab_decision)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Lab_annee)
        Me.Controls.Add(Me.Label97)
        Me.Controls.Add(Me.PhotoE_)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmDetails_Eleves"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmDetails_Eleves"
        CType(Me.PhotoE_, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PhotoE_ As PictureBox
    Friend WithEvents Label97 As Label
    Friend WithEvents BtnCloseForm As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Lab_annee As Label
    Friend WithEvents Lab_Nom_E As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents LabEcole As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Lab_decision As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Lab_Promotion As Label
    Friend WithEvents Guna2DragControl1 As Guna.UI2.WinForms.Guna2DragControl
End Class
