<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmFp_User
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
    'Elle peut être modifiée à l’aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l’aide de l’éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.BtnCloseForm = New Guna.UI2.WinForms.Guna2Button()
        Me.Panel_emprint = New System.Windows.Forms.Panel()
        Me.EnrollmentControl1 = New DPFP.Gui.Enrollment.EnrollmentControl()
        Me.Panel_emprint.SuspendLayout()
        Me.SuspendLayout()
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
        Me.BtnCloseForm.Location = New System.Drawing.Point(678, 1)
        Me.BtnCloseForm.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BtnCloseForm.Name = "BtnCloseForm"
        Me.BtnCloseForm.Size = New System.Drawing.Size(65, 58)
        Me.BtnCloseForm.TabIndex = 22
        '
        'Panel_emprint
        '
        Me.Panel_emprint.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel_emprint.Controls.Add(Me.EnrollmentControl1)
        Me.Panel_emprint.Location = New System.Drawing.Point(34, 48)
        Me.Panel_emprint.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel_emprint.Name = "Panel_emprint"
        Me.Panel_emprint.Size = New System.Drawing.Size(676, 393)
        Me.Panel_emprint.TabIndex = 88
        '
        'EnrollmentControl1
        '
        Me.EnrollmentControl1.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.EnrollmentControl1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.EnrollmentControl1.AutoSize = True
        Me.EnrollmentControl1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.EnrollmentControl1.BackColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.EnrollmentControl1.Enabled = False
        Me.EnrollmentControl1.EnrolledFingerMask = 0
        Me.EnrollmentControl1.Location = New System.Drawing.Point(8, 1)
        Me.EnrollmentControl1.Margin = New System.Windows.Forms.Padding(4757, 5367, 4757, 5367)
        Me.EnrollmentControl1.MaxEnrollFingerCount = 10
        Me.EnrollmentControl1.Name = "EnrollmentControl1"
        Me.EnrollmentControl1.ReaderSerialNumber = "00000000-0000-0000-0000-000000000000"
        Me.EnrollmentControl1.Size = New System.Drawing.Size(660, 386)
        Me.EnrollmentControl1.TabIndex = 85
        '
        'FrmFp_User
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(120.0!, 120.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(742, 488)
        Me.Controls.Add(Me.Panel_emprint)
        Me.Controls.Add(Me.BtnCloseForm)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmFp_User"
        Me.Text = "FrmFp_User"
        Me.Panel_emprint.ResumeLayout(False)
        Me.Panel_emprint.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnCloseForm As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Panel_emprint As Panel
    Friend WithEvents EnrollmentControl1 As DPFP.Gui.Enrollment.EnrollmentControl
End Class
