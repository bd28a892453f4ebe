<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRechercher_Eleve
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        ListView1 = New ListView()
        Guna2DragControl1 = New Guna.UI2.WinForms.Guna2DragControl(components)
        BtnCloseForm = New Guna.UI2.WinForms.Guna2Button()
        txtRechercher = New Guna.UI2.WinForms.Guna2TextBox()
        Guna2ContextMenuStrip1 = New Guna.UI2.WinForms.Guna2ContextMenuStrip()
        ImporterVersToolStripMenuItem = New ToolStripMenuItem()
        CopierToolStripMenuItem = New ToolStripMenuItem()
        Guna2ImageButton8 = New Guna.UI2.WinForms.Guna2ImageButton()
        Guna2ContextMenuStrip1.SuspendLayout()
        SuspendLayout()
        ' 
        ' ListView1
        ' 
        ListView1.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        ListView1.BackColor = SystemColors.Control
        ListView1.BorderStyle = BorderStyle.None
        ListView1.Font = New Font("Microsoft Sans Serif", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        ListView1.FullRowSelect = True
        ListView1.HideSelection = False
        ListView1.Location = New Point(16, 94)
        ListView1.Margin = New Padding(3, 4, 3, 4)
        ListView1.Name = "ListView1"
        ListView1.Size = New Size(911, 435)
        ListView1.TabIndex = 20
        ListView1.UseCompatibleStateImageBehavior = False
        ' 
        ' Guna2DragControl1
        ' 
        Guna2DragControl1.DockIndicatorTransparencyValue = 0.6R
        Guna2DragControl1.TargetControl = Me
        Guna2DragControl1.UseTransparentDrag = True
        ' 
        ' BtnCloseForm
        ' 
        BtnCloseForm.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        BtnCloseForm.BackColor = Color.Transparent
        BtnCloseForm.Cursor = Cursors.Hand
        BtnCloseForm.DialogResult = DialogResult.Cancel
        BtnCloseForm.DisabledState.BorderColor = Color.DarkGray
        BtnCloseForm.DisabledState.CustomBorderColor = Color.DarkGray
        BtnCloseForm.DisabledState.FillColor = Color.FromArgb(CByte(169), CByte(169), CByte(169))
        BtnCloseForm.DisabledState.ForeColor = Color.FromArgb(CByte(141), CByte(141), CByte(141))
        BtnCloseForm.FillColor = Color.Transparent
        BtnCloseForm.Font = New Font("Segoe UI", 9F)
        BtnCloseForm.ForeColor = Color.White
        BtnCloseForm.Image = My.Resources.Resources.bouton_fermer__1_
        BtnCloseForm.ImageSize = New Size(30, 30)
        BtnCloseForm.Location = New Point(863, 11)
        BtnCloseForm.Margin = New Padding(2)
        BtnCloseForm.Name = "BtnCloseForm"
        BtnCloseForm.Size = New Size(64, 58)
        BtnCloseForm.TabIndex = 21
        ' 
        ' txtRechercher
        ' 
        txtRechercher.BackColor = Color.Transparent
        txtRechercher.BorderColor = Color.Gray
        txtRechercher.BorderRadius = 8
        txtRechercher.CharacterCasing = CharacterCasing.Upper
        txtRechercher.Cursor = Cursors.IBeam
        txtRechercher.DefaultText = ""
        txtRechercher.DisabledState.BorderColor = Color.Gray
        txtRechercher.DisabledState.FillColor = Color.White
        txtRechercher.DisabledState.ForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtRechercher.DisabledState.PlaceholderForeColor = Color.FromArgb(CByte(138), CByte(138), CByte(138))
        txtRechercher.FocusedState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtRechercher.Font = New Font("Segoe UI", 10F)
        txtRechercher.ForeColor = Color.Black
        txtRechercher.HoverState.BorderColor = Color.FromArgb(CByte(94), CByte(148), CByte(255))
        txtRechercher.IconLeft = My.Resources.Resources.streamline_icon_interface_search_48x48
        txtRechercher.IconLeftOffset = New Point(10, 0)
        txtRechercher.Location = New Point(16, 31)
        txtRechercher.Margin = New Padding(3, 6, 3, 6)
        txtRechercher.Name = "txtRechercher"
        txtRechercher.PlaceholderForeColor = Color.DarkGray
        txtRechercher.PlaceholderText = "Rechercher"
        txtRechercher.SelectedText = ""
        txtRechercher.Size = New Size(557, 41)
        txtRechercher.TabIndex = 19
        ' 
        ' Guna2ContextMenuStrip1
        ' 
        Guna2ContextMenuStrip1.ImageScalingSize = New Size(20, 20)
        Guna2ContextMenuStrip1.Items.AddRange(New ToolStripItem() {ImporterVersToolStripMenuItem, CopierToolStripMenuItem})
        Guna2ContextMenuStrip1.Name = "Guna2ContextMenuStrip1"
        Guna2ContextMenuStrip1.RenderStyle.ArrowColor = Color.FromArgb(CByte(151), CByte(143), CByte(255))
        Guna2ContextMenuStrip1.RenderStyle.BorderColor = Color.Gainsboro
        Guna2ContextMenuStrip1.RenderStyle.ColorTable = Nothing
        Guna2ContextMenuStrip1.RenderStyle.RoundedEdges = True
        Guna2ContextMenuStrip1.RenderStyle.SelectionArrowColor = Color.White
        Guna2ContextMenuStrip1.RenderStyle.SelectionBackColor = Color.FromArgb(CByte(100), CByte(88), CByte(255))
        Guna2ContextMenuStrip1.RenderStyle.SelectionForeColor = Color.White
        Guna2ContextMenuStrip1.RenderStyle.SeparatorColor = Color.Gainsboro
        Guna2ContextMenuStrip1.RenderStyle.TextRenderingHint = Drawing.Text.TextRenderingHint.SystemDefault
        Guna2ContextMenuStrip1.Size = New Size(167, 52)
        ' 
        ' ImporterVersToolStripMenuItem
        ' 
        ImporterVersToolStripMenuItem.Name = "ImporterVersToolStripMenuItem"
        ImporterVersToolStripMenuItem.Size = New Size(166, 24)
        ImporterVersToolStripMenuItem.Text = "Importer vers"
        ' 
        ' CopierToolStripMenuItem
        ' 
        CopierToolStripMenuItem.Name = "CopierToolStripMenuItem"
        CopierToolStripMenuItem.Size = New Size(166, 24)
        CopierToolStripMenuItem.Text = "Copier"
        ' 
        ' Guna2ImageButton8
        ' 
        Guna2ImageButton8.CheckedState.ImageSize = New Size(64, 64)
        Guna2ImageButton8.HoverState.ImageSize = New Size(35, 35)
        Guna2ImageButton8.Image = My.Resources.Resources.reload
        Guna2ImageButton8.ImageOffset = New Point(0, 0)
        Guna2ImageButton8.ImageRotate = 0F
        Guna2ImageButton8.ImageSize = New Size(30, 30)
        Guna2ImageButton8.Location = New Point(598, 31)
        Guna2ImageButton8.Margin = New Padding(2)
        Guna2ImageButton8.Name = "Guna2ImageButton8"
        Guna2ImageButton8.PressedState.ImageSize = New Size(35, 35)
        Guna2ImageButton8.Size = New Size(57, 44)
        Guna2ImageButton8.TabIndex = 260
        ' 
        ' FrmRechercher_Eleve
        ' 
        AutoScaleDimensions = New SizeF(120F, 120F)
        AutoScaleMode = AutoScaleMode.Dpi
        BackColor = SystemColors.Control
        ClientSize = New Size(945, 587)
        Controls.Add(Guna2ImageButton8)
        Controls.Add(BtnCloseForm)
        Controls.Add(ListView1)
        Controls.Add(txtRechercher)
        FormBorderStyle = FormBorderStyle.None
        Margin = New Padding(3, 4, 3, 4)
        Name = "FrmRechercher_Eleve"
        StartPosition = FormStartPosition.CenterScreen
        Text = "FrmRechercher_Eleve"
        Guna2ContextMenuStrip1.ResumeLayout(False)
        ResumeLayout(False)
    End Sub
    Friend WithEvents txtRechercher As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents ListView1 As ListView
    Friend WithEvents Guna2DragControl1 As Guna.UI2.WinForms.Guna2DragControl
    Friend WithEvents BtnCloseForm As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Guna2ContextMenuStrip1 As Guna.UI2.WinForms.Guna2ContextMenuStrip
    Friend WithEvents ImporterVersToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CopierToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Guna2ImageButton8 As Guna.UI2.WinForms.Guna2ImageButton
End Class
