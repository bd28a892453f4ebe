<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmShowListeEleve
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lvEleves = New System.Windows.Forms.ListView()
        Me.colId = New System.Windows.Forms.ColumnHeader()
        Me.colNom = New System.Windows.Forms.ColumnHeader()
        Me.SuspendLayout()
        '
        'lvEleves
        '
        Me.lvEleves.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colId, Me.colNom})
        Me.lvEleves.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvEleves.FullRowSelect = True
        Me.lvEleves.HideSelection = False
        Me.lvEleves.MultiSelect = False
        Me.lvEleves.Name = "lvEleves"
        Me.lvEleves.View = System.Windows.Forms.View.Details
        '
        'colId
        '
        Me.colId.Text = "Id"
        Me.colId.Width = 90
        '
        'colNom
        '
        Me.colNom.Text = "Nom complet"
        Me.colNom.Width = 260
        '
        'FrmShowListeEleve
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(360, 200)
        Me.Controls.Add(Me.lvEleves)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmShowListeEleve"
        Me.ShowInTaskbar = False
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lvEleves As System.Windows.Forms.ListView
    Friend WithEvents colId As System.Windows.Forms.ColumnHeader
    Friend WithEvents colNom As System.Windows.Forms.ColumnHeader
End Class
