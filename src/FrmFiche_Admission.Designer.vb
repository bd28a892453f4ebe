<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmFiche_Admission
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
        Dim ReportDataSource2 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Me.Report_Recu = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.btnFermer = New Guna.UI2.WinForms.Guna2GradientButton()
        Me.txtRechercher = New Guna.UI2.WinForms.Guna2TextBox()
        Me.SuspendLayout()
        '
        'Report_Recu
        '
        Me.Report_Recu.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ReportDataSource2.Name = "DataSet1"
        ReportDataSource2.Value = Nothing
        Me.Report_Recu.LocalReport.DataSources.Add(ReportDataSource2)
        Me.Report_Recu.LocalReport.ReportEmbeddedResource = "G_Stock.ReportSortie.rdlc"
        Me.Report_Recu.Location = New System.Drawing.Point(15, 66)
        Me.Report_Recu.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Report_Recu.Name = "Report_Recu"
        Me.Report_Recu.Size = New System.Drawing.Size(974, 498)
        Me.Report_Recu.TabIndex = 70
        '
        'btnFermer
        '
        Me.btnFermer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFermer.BackColor = System.Drawing.Color.Transparent
        Me.btnFermer.BorderColor = System.Drawing.Color.DimGray
        Me.btnFermer.BorderRadius = 12
        Me.btnFermer.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnFermer.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnFermer.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnFermer.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnFermer.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnFermer.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.btnFermer.FillColor2 = System.Drawing.Color.SteelBlue
        Me.btnFermer.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnFermer.ForeColor = System.Drawing.Color.White
        Me.btnFermer.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnFermer.Location = New System.Drawing.Point(823, 571)
        Me.btnFermer.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnFermer.Name = "btnFermer"
        Me.btnFermer.PressedColor = System.Drawing.Color.Peru
        Me.btnFermer.Size = New System.Drawing.Size(152, 41)
        Me.btnFermer.TabIndex = 71
        Me.btnFermer.Text = "Fermer"
        '
        'txtRechercher
        '
        Me.txtRechercher.BackColor = System.Drawing.Color.Transparent
        Me.txtRechercher.BorderColor = System.Drawing.Color.Gray
        Me.txtRechercher.BorderRadius = 8
        Me.txtRechercher.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRechercher.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRechercher.DefaultText = ""
        Me.txtRechercher.DisabledState.BorderColor = System.Drawing.Color.Gray
        Me.txtRechercher.DisabledState.FillColor = System.Drawing.Color.White
        Me.txtRechercher.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtRechercher.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtRechercher.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtRechercher.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtRechercher.ForeColor = System.Drawing.Color.Black
        Me.txtRechercher.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtRechercher.IconLeft = My.Resources.Resources.streamline_icon_interface_search_48x48
        Me.txtRechercher.IconLeftOffset = New System.Drawing.Point(5, 0)
        Me.txtRechercher.Location = New System.Drawing.Point(16, 15)
        Me.txtRechercher.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.txtRechercher.Name = "txtRechercher"
        Me.txtRechercher.PlaceholderForeColor = System.Drawing.Color.DarkGray
        Me.txtRechercher.PlaceholderText = "Rechercher"
        Me.txtRechercher.SelectedText = ""
        Me.txtRechercher.Size = New System.Drawing.Size(557, 41)
        Me.txtRechercher.TabIndex = 72
        '
        'FrmFiche_Admission
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(120.0!, 120.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1004, 642)
        Me.Controls.Add(Me.txtRechercher)
        Me.Controls.Add(Me.btnFermer)
        Me.Controls.Add(Me.Report_Recu)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmFiche_Admission"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmFiche_Admission"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Report_Recu As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents btnFermer As Guna.UI2.WinForms.Guna2GradientButton
    Friend WithEvents txtRechercher As Guna.UI2.WinForms.Guna2TextBox
End Class
