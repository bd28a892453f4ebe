<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDemarrage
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
        Me.Guna2DragControl1 = New Guna.UI2.WinForms.Guna2DragControl(Me.components)
        Me.LabelStatus = New System.Windows.Forms.Label()
        Me.Guna2WinProgressIndicator1 = New Guna.UI2.WinForms.Guna2WinProgressIndicator()
        Me.Progress_B = New Guna.UI2.WinForms.Guna2ProgressBar()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Guna2PictureBox4 = New Guna.UI2.WinForms.Guna2PictureBox()
        CType(Me.Guna2PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Guna2DragControl1
        '
        Me.Guna2DragControl1.DockIndicatorTransparencyValue = 0.6R
        Me.Guna2DragControl1.TargetControl = Me
        Me.Guna2DragControl1.UseTransparentDrag = True
        '
        'LabelStatus
        '
        Me.LabelStatus.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelStatus.BackColor = System.Drawing.Color.Transparent
        Me.LabelStatus.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelStatus.ForeColor = System.Drawing.Color.Black
        Me.LabelStatus.Location = New System.Drawing.Point(16, 241)
        Me.LabelStatus.Name = "LabelStatus"
        Me.LabelStatus.Size = New System.Drawing.Size(929, 95)
        Me.LabelStatus.TabIndex = 98
        Me.LabelStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Guna2WinProgressIndicator1
        '
        Me.Guna2WinProgressIndicator1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Guna2WinProgressIndicator1.AutoStart = True
        Me.Guna2WinProgressIndicator1.BackColor = System.Drawing.Color.Transparent
        Me.Guna2WinProgressIndicator1.CircleSize = 2.0!
        Me.Guna2WinProgressIndicator1.Location = New System.Drawing.Point(384, 86)
        Me.Guna2WinProgressIndicator1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Guna2WinProgressIndicator1.Name = "Guna2WinProgressIndicator1"
        Me.Guna2WinProgressIndicator1.NumberOfCircles = 12
        Me.Guna2WinProgressIndicator1.ProgressColor = System.Drawing.Color.SteelBlue
        Me.Guna2WinProgressIndicator1.ShadowDecoration.Color = System.Drawing.Color.DarkGray
        Me.Guna2WinProgressIndicator1.ShadowDecoration.Depth = 15
        Me.Guna2WinProgressIndicator1.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.Guna2WinProgressIndicator1.Size = New System.Drawing.Size(192, 153)
        Me.Guna2WinProgressIndicator1.TabIndex = 97
        '
        'Progress_B
        '
        Me.Progress_B.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Progress_B.BackColor = System.Drawing.Color.Transparent
        Me.Progress_B.BorderColor = System.Drawing.Color.SteelBlue
        Me.Progress_B.BorderRadius = 12
        Me.Progress_B.BorderThickness = 3
        Me.Progress_B.FillColor = System.Drawing.Color.Transparent
        Me.Progress_B.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Progress_B.ForeColor = System.Drawing.Color.Black
        Me.Progress_B.Location = New System.Drawing.Point(32, 354)
        Me.Progress_B.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Progress_B.Name = "Progress_B"
        Me.Progress_B.ProgressColor = System.Drawing.Color.MediumTurquoise
        Me.Progress_B.ProgressColor2 = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.Progress_B.ShowText = True
        Me.Progress_B.Size = New System.Drawing.Size(895, 47)
        Me.Progress_B.TabIndex = 96
        Me.Progress_B.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
        Me.Progress_B.UseTransparentBackground = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 2000
        '
        'Timer2
        '
        Me.Timer2.Interval = 35
        '
        'Guna2PictureBox4
        '
        Me.Guna2PictureBox4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Guna2PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.Guna2PictureBox4.FillColor = System.Drawing.Color.Transparent
        Me.Guna2PictureBox4.Image = My.Resources.Resources.Logo_Scolaris_
        Me.Guna2PictureBox4.ImageRotate = 0!
        Me.Guna2PictureBox4.Location = New System.Drawing.Point(379, 410)
        Me.Guna2PictureBox4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Guna2PictureBox4.Name = "Guna2PictureBox4"
        Me.Guna2PictureBox4.Size = New System.Drawing.Size(208, 226)
        Me.Guna2PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Guna2PictureBox4.TabIndex = 100
        Me.Guna2PictureBox4.TabStop = False
        '
        'FrmDemarrage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(120.0!, 120.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(967, 663)
        Me.Controls.Add(Me.Guna2PictureBox4)
        Me.Controls.Add(Me.LabelStatus)
        Me.Controls.Add(Me.Guna2WinProgressIndicator1)
        Me.Controls.Add(Me.Progress_B)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmDemarrage"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmDemarrage"
        CType(Me.Guna2PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Guna2DragControl1 As Guna.UI2.WinForms.Guna2DragControl
    Friend WithEvents LabelStatus As Label
    Friend WithEvents Guna2WinProgressIndicator1 As Guna.UI2.WinForms.Guna2WinProgressIndicator
    Friend WithEvents Progress_B As Guna.UI2.WinForms.Guna2ProgressBar
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Timer2 As Timer
    Friend WithEvents Guna2PictureBox4 As Guna.UI2.WinForms.Guna2PictureBox
End Class
