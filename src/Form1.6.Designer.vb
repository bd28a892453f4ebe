Partial Class Form1
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Label40.BackColor = System.Drawing.Color.Transparent
        Guna2Transition1.SetDecoration(Label40, Guna.UI2.AnimatorNS.DecorationType.None)
        Label40.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label40.ForeColor = System.Drawing.Color.Black
        Label40.Location = New System.Drawing.Point(27, 190)
        Label40.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label40.Name = "Label40"
        Label40.Size = New System.Drawing.Size(97, 21)
        Label40.TabIndex = 27
        Label40.Text = "Post-nom :"
        Label41.AutoSize = True
        Label41.BackColor = System.Drawing.Color.Transparent
        Guna2Transition1.SetDecoration(Label41, Guna.UI2.AnimatorNS.DecorationType.None)
        Label41.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label41.ForeColor = System.Drawing.Color.Black
        Label41.Location = New System.Drawing.Point(27, 121)
        Label41.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label41.Name = "Label41"
        Label41.Size = New System.Drawing.Size(59, 21)
        Label41.TabIndex = 26
        Label41.Text = "Nom :"
        Label42.AutoSize = True
        Label42.BackColor = System.Drawing.Color.Transparent
        Guna2Transition1.SetDecoration(Label42, Guna.UI2.AnimatorNS.DecorationType.None)
        Label42.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label42.ForeColor = System.Drawing.Color.Black
        Label42.Location = New System.Drawing.Point(27, 53)
        Label42.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label42.Name = "Label42"
        Label42.Size = New System.Drawing.Size(37, 21)
        Label42.TabIndex = 25
        Label42.Text = "Id :"
        Label43.AutoSize = True
        Label43.BackColor = System.Drawing.Color.Transparent
        Guna2Transition1.SetDecoration(Label43, Guna.UI2.AnimatorNS.DecorationType.None)
        Label43.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label43.ForeColor = System.Drawing.Color.Black
        Label43.Location = New System.Drawing.Point(242, 401)
        Label43.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label43.Name = "Label43"
        Label43.Size = New System.Drawing.Size(112, 21)
        Label43.TabIndex = 23
        Label43.Text = "Nationalité :"
        coSexeE_Ad.BackColor = System.Drawing.Color.Transparent
        coSexeE_Ad.BorderColor = System.Drawing.Color.Silver
        coSexeE_Ad.BorderRadius = 8
        Guna2Transition1.SetDecoration(coSexeE_Ad, Guna.UI2.AnimatorNS.DecorationType.None)
        coSexeE_Ad.DisabledState.BorderColor = System.Drawing.Color.Silver
        coSexeE_Ad.DisabledState.FillColor = System.Drawing.Color.WhiteSmoke
        coSexeE_Ad.DisabledState.ForeColor = System.Drawing.Color.Black
        coSexeE_Ad.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        coSexeE_Ad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        coSexeE_Ad.Enabled = False
        coSexeE_Ad.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        coSexeE_Ad.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        coSexeE_Ad.FocusedState.FillColor = System.Drawing.Color.Transparent
        coSexeE_Ad.FocusedState.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        coSexeE_Ad.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        coSexeE_Ad.ForeColor = System.Drawing.Color.Chocolate
        coSexeE_Ad.ItemHeight = 30
        coSexeE_Ad.Items.AddRange(New Object() {"M", "F"})
        coSexeE_Ad.ItemsAppearance.BackColor = System.Drawing.Color.SteelBlue
        coSexeE_Ad.ItemsAppearance.ForeColor = System.Drawing.Color.Gainsboro
        coSexeE_Ad.Location = New System.Drawing.Point(28, 356)
        coSexeE_Ad.Margin = New System.Windows.Forms.Padding(2)
        coSexeE_Ad.Name = "coSexeE_Ad"
        coSexeE_Ad.Size = New System.Drawing.Size(152, 36)
        coSexeE_Ad.TabIndex = 19
        txtEmailE_ad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        txtEmailE_ad.BackColor = System.Drawing.Color.Transparent
        txtEmailE_ad.BorderColor = System.Drawing.Color.Silver
        txtEmailE_ad.BorderRadius = 8
        txtEmailE_ad.Cursor = System.Windows.Forms.Cursors.IBeam
        Guna2Transition1.SetDecoration(txtEmailE_ad, Guna.UI2.AnimatorNS.DecorationType.None)
        txtEmailE_ad.DefaultText = ""
        txtEmailE_ad.DisabledState.BorderColor = System.Drawing.Color.Silver
        txtEmailE_ad.DisabledState.FillColor = System.Drawing.Color.WhiteSmoke
        txtEmailE_ad.DisabledState.ForeColor = System.Drawing.Color.Black
        txtEmailE_ad.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        txtEmailE_ad.Enabled = False
        txtEmailE_ad.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        txtEmailE_ad.FocusedState.ForeColor = System.Drawing.Color.Chocolate
        txtEmailE_ad.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        txtEmailE_ad.ForeColor = System.Drawing.Color.Chocolate
        txtEmailE_ad.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        txtEmailE_ad.Location = New System.Drawing.Point(28, 571)
        txtEmailE_ad.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        txtEmailE_ad.Name = "txtEmailE_ad"
        txtEmailE_ad.PlaceholderForeColor = System.Drawing.Color.DarkGray
        txtEmailE_ad.PlaceholderText = ""
        txtEmailE_ad.SelectedText = ""
        txtEmailE_ad.Size = New System.Drawing.Size(491, 41)
        txtEmailE_ad.TabIndex = 17
        txtNationaliteE_Ad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        txtNationaliteE_Ad.BackColor = System.Drawing.Color.Transparent
        txtNationaliteE_Ad.BorderColor = System.Drawing.Color.Silver
        txtNationaliteE_Ad.BorderRadius = 8
        txtNationaliteE_Ad.Cursor = System.Windows.Forms.Cursors.IBeam
        Guna2Transition1.SetDecoration(txtNationaliteE_Ad, Guna.UI2.AnimatorNS.DecorationType.None)
        txtNationaliteE_Ad.DefaultText = ""
        txtNationaliteE_Ad.DisabledState.BorderColor = System.Drawing.Color.Silver
        txtNationaliteE_Ad.DisabledState.FillColor = System.Drawing.Color.WhiteSmoke
        txtNationaliteE_Ad.DisabledState.ForeColor = System.Drawing.Color.Black
        txtNationaliteE_Ad.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        txtNationaliteE_Ad.Enabled = False
        txtNationaliteE_Ad.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        txtNationaliteE_Ad.FocusedState.ForeColor = System.Drawing.Color.Chocolate
        txtNationaliteE_Ad.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        txtNationaliteE_Ad.ForeColor = System.Drawing.Color.Chocolate
        txtNationaliteE_Ad.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        txtNationaliteE_Ad.Location = New System.Drawing.Point(245, 428)
        txtNationaliteE_Ad.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        txtNationaliteE_Ad.Name = "txtNationaliteE_Ad"
        txtNationaliteE_Ad.PlaceholderForeColor = System.Drawing.Color.DarkGray
        txtNationaliteE_Ad.PlaceholderText = ""
        txtNationaliteE_Ad.SelectedText = ""
        txtNationaliteE_Ad.Size = New System.Drawing.Size(276, 41)
        txtNationaliteE_Ad.TabIndex = 16
        txtLieunaissE_Ad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        txtLieunaissE_Ad.BackColor = System.Drawing.Color.Transparent
        txtLieunaissE_Ad.BorderColor = System.Drawing.Color.Silver
        txtLieunaissE_Ad.BorderRadius = 8
        txtLieunaissE_Ad.Cursor = System.Windows.Forms.Cursors.IBeam
        Guna2Transition1.SetDecoration(txtLieunaissE_Ad, Guna.UI2.AnimatorNS.DecorationType.None)
        txtLieunaissE_Ad.DefaultText = ""
        txtLieunaissE_Ad.DisabledState.BorderColor = System.Drawing.Color.Silver
        txtLieunaissE_Ad.DisabledState.FillColor = System.Drawing.Color.WhiteSmoke
        txtLieunaissE_Ad.DisabledState.ForeColor = System.Drawing.Color.Black
        txtLieunaissE_Ad.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        txtLieunaissE_Ad.Enabled = False
        txtLieunaissE_Ad.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        txtLieunaissE_Ad.FocusedState.ForeColor = System.Drawing.Color.Chocolate
        txtLieunaissE_Ad.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        txtLieunaissE_Ad.ForeColor = System.Drawing.Color.Chocolate
        txtLieunaissE_Ad.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        txtLieunaissE_Ad.Location = New System.Drawing.Point(199, 356)
        txtLieunaissE_Ad.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        txtLieunaissE_Ad.Name = "txtLieunaissE_Ad"
        txtLieunaissE_Ad.PlaceholderForeColor = System.Drawing.Color.DarkGray
        txtLieunaissE_Ad.PlaceholderText = ""
        txtLieunaissE_Ad.SelectedText = ""
        txtLieunaissE_Ad.Size = New System.Drawing.Size(322, 41)
        txtLieunaissE_Ad.TabIndex = 16
        txtContact2E_Ad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        txtContact2E_Ad.BackColor = System.Drawing.Color.Transparent
        txtContact2E_Ad.BorderColor = System.Drawing.Color.Silver
        txtContact2E_Ad.BorderRadius = 8
        txtContact2E_Ad.Cursor = System.Windows.Forms.Cursors.IBeam
        Guna2Transition1.SetDecoration(txtContact2E_Ad, Guna.UI2.AnimatorNS.DecorationType.None)
        txtContact2E_Ad.DefaultText = ""
        txtContact2E_Ad.DisabledState.BorderColor = System.Drawing.Color.Silver
        txtContact2E_Ad.DisabledState.FillColor = System.Drawing.Color.WhiteSmoke
        txtContact2E_Ad.DisabledState.ForeColor = System.Drawing.Color.Black
        txtContact2E_Ad.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        txtContact2E_Ad.Enabled = False
        txtContact2E_Ad.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        txtContact2E_Ad.FocusedState.ForeColor = System.Drawing.Color.Chocolate
        txtContact2E_Ad.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        txtContact2E_Ad.ForeColor = System.Drawing.Color.Chocolate
        txtContact2E_Ad.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        txtContact2E_Ad.Location = New System.Drawing.Point(341, 637)
        txtContact2E_Ad.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        txtContact2E_Ad.Name = "txtContact2E_Ad"
        txtContact2E_Ad.PlaceholderForeColor = System.Drawing.Color.DarkGray
        txtContact2E_Ad.PlaceholderText = "numero de téléphone"
        txtContact2E_Ad.SelectedText = ""
        txtContact2E_Ad.Size = New System.Drawing.Size(177, 41)
        txtContact2E_Ad.TabIndex = 16
        txtContact1E_ad.BackColor = System.Drawing.Color.Transparent
        txtContact1E_ad.BorderColor = System.Drawing.Color.Silver
        txtContact1E_ad.BorderRadius = 8
        txtContact1E_ad.Cursor = System.Windows.Forms.Cursors.IBeam
        Guna2Transition1.SetDecoration(txtContact1E_ad, Guna.UI2.AnimatorNS.DecorationType.None)
        txtContact1E_ad.DefaultText = ""
        txtContact1E_ad.DisabledState.BorderColor = System.Drawing.Color.Silver
        txtContact1E_ad.DisabledState.FillColor = System.Drawing.Color.WhiteSmoke
        txtContact1E_ad.DisabledState.ForeColor = System.Drawing.Color.Black
        txtContact1E_ad.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        txtContact1E_ad.Enabled = False
        txtContact1E_ad.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        txtContact1E_ad.FocusedState.ForeColor = System.Drawing.Color.Chocolate
        txtContact1E_ad.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        txtContact1E_ad.ForeColor = System.Drawing.Color.Chocolate
        txtContact1E_ad.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        txtContact1E_ad.Location = New System.Drawing.Point(28, 637)
        txtContact1E_ad.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        txtContact1E_ad.Name = "txtContact1E_ad"
        txtContact1E_ad.PlaceholderForeColor = System.Drawing.Color.DarkGray
        txtContact1E_ad.PlaceholderText = "numero de téléphone"
        txtContact1E_ad.SelectedText = ""
        txtContact1E_ad.Size = New System.Drawing.Size(294, 41)
        txtContact1E_ad.TabIndex = 16
        txtPrenomE_Ad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        txtPrenomE_Ad.BackColor = System.Drawing.Color.Transparent
        txtPrenomE_Ad.BorderColor = System.Drawing.Color.Silver
        txtPrenomE_Ad.BorderRadius = 8
        txtPrenomE_Ad.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        txtPrenomE_Ad.Cursor = System.Windows.Forms.Cursors.IBeam
        Guna2Transition1.SetDecoration(txtPrenomE_Ad, Guna.UI2.AnimatorNS.DecorationType.None)
        txtPrenomE_Ad.DefaultText = ""
        txtPrenomE_Ad.DisabledState.BorderColor = System.Drawing.Color.Silver
        txtPrenomE_Ad.DisabledState.FillColor = System.Drawing.Color.WhiteSmoke
        txtPrenomE_Ad.DisabledState.ForeColor = System.Drawing.Color.Black
        txtPrenomE_Ad.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        txtPrenomE_Ad.Enabled = False
        txtPrenomE_Ad.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        txtPrenomE_Ad.FocusedState.ForeColor = System.Drawing.Color.Chocolate
        txtPrenomE_Ad.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        txtPrenomE_Ad.ForeColor = System.Drawing.Color.Chocolate
        txtPrenomE_Ad.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        txtPrenomE_Ad.Location = New System.Drawing.Point(28, 287)
        txtPrenomE_Ad.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        txtPrenomE_Ad.Name = "txtPrenomE_Ad"
        txtPrenomE_Ad.PlaceholderForeColor = System.Drawing.Color.DarkGray
        txtPrenomE_Ad.PlaceholderText = ""
        txtPrenomE_Ad.SelectedText = ""
        txtPrenomE_Ad.Size = New System.Drawing.Size(265, 41)
        txtPrenomE_Ad.TabIndex = 14
        txtPostnom_Ad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        txtPostnom_Ad.BackColor = System.Drawing.Color.Transparent
        txtPostnom_Ad.BorderColor = System.Drawing.Color.Silver
        txtPostnom_Ad.BorderRadius = 8
        txtPostnom_Ad.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        txtPostnom_Ad.Cursor = System.Windows.Forms.Cursors.IBeam
        Guna2Transition1.SetDecoration(txtPostnom_Ad, Guna.UI2.AnimatorNS.DecorationType.None)
        txtPostnom_Ad.DefaultText = ""
        txtPostnom_Ad.DisabledState.BorderColor = System.Drawing.Color.Silver
        txtPostnom_Ad.DisabledState.FillColor = System.Drawing.Color.WhiteSmoke
        txtPostnom_Ad.DisabledState.ForeColor = System.Drawing.Color.Black
        txtPostnom_Ad.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        txtPostnom_Ad.Enabled = False
        txtPostnom_Ad.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        txtPostnom_Ad.FocusedState.ForeColor = System.Drawing.Color.Chocolate
        txtPostnom_Ad.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        txtPostnom_Ad.ForeColor = System.Drawing.Color.Chocolate
        txtPostnom_Ad.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        txtPostnom_Ad.Location = New System.Drawing.Point(28, 215)
        txtPostnom_Ad.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        txtPostnom_Ad.Name = "txtPostnom_Ad"
        txtPostnom_Ad.PlaceholderForeColor = System.Drawing.Color.DarkGray
        txtPostnom_Ad.PlaceholderText = ""
        txtPostnom_Ad.SelectedText = ""
        txtPostnom_Ad.Size = New System.Drawing.Size(265, 41)
        txtPostnom_Ad.TabIndex = 13
        txtnomE_Ad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        txtnomE_Ad.BackColor = System.Drawing.Color.Transparent
        txtnomE_Ad.BorderColor = System.Drawing.Color.Silver
        txtnomE_Ad.BorderRadius = 8
        txtnomE_Ad.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        txtnomE_Ad.Cursor = System.Windows.Forms.Cursors.IBeam
        Guna2Transition1.SetDecoration(txtnomE_Ad, Guna.UI2.AnimatorNS.DecorationType.None)
        txtnomE_Ad.DefaultText = ""
        txtnomE_Ad.DisabledState.BorderColor = System.Drawing.Color.Silver
        txtnomE_Ad.DisabledState.FillColor = System.Drawing.Color.WhiteSmoke
        txtnomE_Ad.DisabledState.ForeColor = System.Drawing.Color.Black
        txtnomE_Ad.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        txtnomE_Ad.Enabled = False
        txtnomE_Ad.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        txtnomE_Ad.FocusedState.ForeColor = System.Drawing.Color.Chocolate
        txtnomE_Ad.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        txtnomE_Ad.ForeColor = System.Drawing.Color.Chocolate
        txtnomE_Ad.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        txtnomE_Ad.Location = New System.Drawing.Point(28, 148)
        txtnomE_Ad.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        txtnomE_Ad.Name = "txtnomE_Ad"
        txtnomE_Ad.PlaceholderForeColor = System.Drawing.Color.DarkGray
        txtnomE_Ad.PlaceholderText = ""
        txtnomE_Ad.SelectedText = ""
        txtnomE_Ad.Size = New System.Drawing.Size(265, 41)
        txtnomE_Ad.TabIndex = 12
        txtidE_Ad.BackColor = System.Drawing.Color.Transparent
        txtidE_Ad.BorderColor = System.Drawing.Color.Silver
        txtidE_Ad.BorderRadius = 8
        txtidE_Ad.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        txtidE_Ad.Cursor = System.Windows.Forms.Cursors.IBeam
        Guna2Transition1.SetDecoration(txtidE_Ad, Guna.UI2.AnimatorNS.DecorationType.None)
        txtidE_Ad.DefaultText = ""
        txtidE_Ad.DisabledState.BorderColor = System.Drawing.Color.Silver
        txtidE_Ad.DisabledState.FillColor = System.Drawing.Color.WhiteSmoke
        txtidE_Ad.DisabledState.ForeColor = System.Drawing.Color.Black
        txtidE_Ad.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        txtidE_Ad.Enabled = False
        txtidE_Ad.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        txtidE_Ad.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        txtidE_Ad.ForeColor = System.Drawing.Color.Black
        txtidE_Ad.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        txtidE_Ad.Location = New System.Drawing.Point(28, 78)
        txtidE_Ad.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        txtidE_Ad.Name = "txtidE_Ad"
        txtidE_Ad.PlaceholderForeColor = System.Drawing.Color.DarkGray
        txtidE_Ad.PlaceholderText = ""
        txtidE_Ad.ReadOnly = True
        txtidE_Ad.SelectedText = ""
        txtidE_Ad.Size = New System.Drawing.Size(264, 41)
        txtidE_Ad.TabIndex = 18
        Guna2GradientButton16.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Guna2GradientButton16.BackColor = System.Drawing.Color.Transparent
        Guna2GradientButton16.BorderColor = System.Drawing.Color.DimGray
        Guna2GradientButton16.BorderRadius = 12
        Guna2Transition1.SetDecoration(Guna2GradientButton16, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2GradientButton16.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Guna2GradientButton16.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Guna2GradientButton16.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Guna2GradientButton16.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Guna2GradientButton16.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Guna2GradientButton16.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Guna2GradientButton16.FillColor2 = System.Drawing.Color.SteelBlue
        Guna2GradientButton16.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Guna2GradientButton16.ForeColor = System.Drawing.Color.White
        Guna2GradientButton16.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Guna2GradientButton16.Location = New System.Drawing.Point(923, 659)
        Guna2GradientButton16.Margin = New System.Windows.Forms.Padding(2)
        Guna2GradientButton16.Name = "Guna2GradientButton16"
        Guna2GradientButton16.PressedColor = System.Drawing.Color.Peru
        Guna2GradientButton16.Size = New System.Drawing.Size(229, 41)
        Guna2GradientButton16.TabIndex = 8
        Guna2GradientButton16.Text = "Voir Les fiches d'admission"
        Guna2GroupBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Guna2GroupBox3.BorderRadius = 10
        Guna2GroupBox3.Controls.Add(Label30)
        Guna2GroupBox3.Controls.Add(txtIdAdmission)
        Guna2GroupBox3.Controls.Add(Label26)
        Guna2GroupBox3.Controls.Add(coPromotionE_Ad)
        Guna2GroupBox3.Controls.Add(btnNew_admission)
        Guna2Transition1.SetDecoration(Guna2GroupBox3, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2GroupBox3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Guna2GroupBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Guna2GroupBox3.Location = New System.Drawing.Point(571, 418)
        Guna2GroupBox3.Margin = New System.Windows.Forms.Padding(4)
        Guna2GroupBox3.Name = "Guna2GroupBox3"
        Guna2GroupBox3.Size = New System.Drawing.Size(581, 219)
        Guna2GroupBox3.TabIndex = 124
        Guna2GroupBox3.Text = "Admission"
        Label30.AutoSize = True
        Label30.BackColor = System.Drawing.Color.Transparent
        Guna2Transition1.SetDecoration(Label30, Guna.UI2.AnimatorNS.DecorationType.None)
        Label30.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label30.ForeColor = System.Drawing.Color.Black
        Label30.Location = New System.Drawing.Point(39, 59)
        Label30.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label30.Name = "Label30"
        Label30.Size = New System.Drawing.Size(46, 21)
        Label30.TabIndex = 122
        Label30.Text = "Réf :"
        txtIdAdmission.BackColor = System.Drawing.Color.Transparent
        txtIdAdmission.BorderColor = System.Drawing.Color.Silver
        txtIdAdmission.BorderRadius = 8
        txtIdAdmission.Cursor = System.Windows.Forms.Cursors.IBeam
        Guna2Transition1.SetDecoration(txtIdAdmission, Guna.UI2.AnimatorNS.DecorationType.None)
        txtIdAdmission.DefaultText = ""
        txtIdAdmission.DisabledState.BorderColor = System.Drawing.Color.Gray
        txtIdAdmission.DisabledState.FillColor = System.Drawing.Color.White
        txtIdAdmission.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        txtIdAdmission.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        txtIdAdmission.Enabled = False
        txtIdAdmission.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        txtIdAdmission.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        txtIdAdmission.ForeColor = System.Drawing.Color.Black
        txtIdAdmission.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        txtIdAdmission.Location = New System.Drawing.Point(40, 84)
        txtIdAdmission.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        txtIdAdmission.Name = "txtIdAdmission"
        txtIdAdmission.PlaceholderForeColor = System.Drawing.Color.DarkGray
        txtIdAdmission.PlaceholderText = "Numero automatique"
        txtIdAdmission.SelectedText = ""
        txtIdAdmission.Size = New System.Drawing.Size(360, 41)
        txtIdAdmission.TabIndex = 4
        Label26.AutoSize = True
        Label26.BackColor = System.Drawing.Color.Transparent
        Guna2Transition1.SetDecoration(Label26, Guna.UI2.AnimatorNS.DecorationType.None)
        Label26.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label26.ForeColor = System.Drawing.Color.Black
        Label26.Location = New System.Drawing.Point(39, 129)
        Label26.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label26.Name = "Label26"
        Label26.Size = New System.Drawing.Size(103, 21)
        Label26.TabIndex = 120
        Label26.Text = "Promotion :"
        coPromotionE_Ad.BackColor = System.Drawing.Color.Transparent
        coPromotionE_Ad.BorderColor = System.Drawing.Color.Silver
        coPromotionE_Ad.BorderRadius = 8
        Guna2Transition1.SetDecoration(coPromotionE_Ad, Guna.UI2.AnimatorNS.DecorationType.None)
        coPromotionE_Ad.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        coPromotionE_Ad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        coPromotionE_Ad.Enabled = False
        coPromotionE_Ad.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        coPromotionE_Ad.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        coPromotionE_Ad.FocusedState.FillColor = System.Drawing.Color.Transparent
        coPromotionE_Ad.FocusedState.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        coPromotionE_Ad.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        coPromotionE_Ad.ForeColor = System.Drawing.Color.Chocolate
        coPromotionE_Ad.ItemHeight = 30
        coPromotionE_Ad.Items.AddRange(New Object() {"3è Scientifique", "3è CAD", "4è CAD", "4è Scientifique"})
        coPromotionE_Ad.ItemsAppearance.BackColor = System.Drawing.Color.White
        coPromotionE_Ad.ItemsAppearance.ForeColor = System.Drawing.Color.Black
        coPromotionE_Ad.Location = New System.Drawing.Point(40, 154)
        coPromotionE_Ad.Margin = New System.Windows.Forms.Padding(2)
        coPromotionE_Ad.Name = "coPromotionE_Ad"
        coPromotionE_Ad.Size = New System.Drawing.Size(438, 36)
        coPromotionE_Ad.TabIndex = 5
        btnNew_admission.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Guna2Transition1.SetDecoration(btnNew_admission, Guna.UI2.AnimatorNS.DecorationType.None)
        btnNew_admission.HoverState.ImageSize = New System.Drawing.Size(35, 35)
        btnNew_admission.Image = My.Resources.Resources.add__3_
        btnNew_admission.ImageOffset = New System.Drawing.Point(0, 0)
        btnNew_admission.ImageRotate = 0!
        btnNew_admission.ImageSize = New System.Drawing.Size(30, 30)
        btnNew_admission.Location = New System.Drawing.Point(429, 81)
        btnNew_admission.Margin = New System.Windows.Forms.Padding(2)
        btnNew_admission.Name = "btnNew_admission"
        btnNew_admission.PressedState.ImageSize = New System.Drawing.Size(35, 35)
        btnNew_admission.Size = New System.Drawing.Size(50, 44)
        btnNew_admission.TabIndex = 3
        btnPalmaresE_ad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        btnPalmaresE_ad.BackColor = System.Drawing.Color.Transparent
        btnPalmaresE_ad.BorderColor = System.Drawing.Color.DimGray
        btnPalmaresE_ad.BorderRadius = 12
        Guna2Transition1.SetDecoration(btnPalmaresE_ad, Guna.UI2.AnimatorNS.DecorationType.None)
        btnPalmaresE_ad.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        btnPalmaresE_ad.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        btnPalmaresE_ad.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        btnPalmaresE_ad.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        btnPalmaresE_ad.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        btnPalmaresE_ad.Enabled = False
        btnPalmaresE_ad.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        btnPalmaresE_ad.FillColor2 = System.Drawing.Color.SteelBlue
        btnPalmaresE_ad.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        btnPalmaresE_ad.ForeColor = System.Drawing.Color.White
        btnPalmaresE_ad.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        btnPalmaresE_ad.Location = New System.Drawing.Point(1013, 118)
        btnPalmaresE_ad.Margin = New System.Windows.Forms.Padding(2)
        btnPalmaresE_ad.Name = "btnPalmaresE_ad"
        btnPalmaresE_ad.PressedColor = System.Drawing.Color.Peru
        btnPalmaresE_ad.Size = New System.Drawing.Size(142, 41)
        btnPalmaresE_ad.TabIndex = 2
        btnPalmaresE_ad.Text = "Palmarès"
        btnOuvrirE_Ad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        btnOuvrirE_Ad.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        btnOuvrirE_Ad.Cursor = System.Windows.Forms.Cursors.Hand
        Guna2Transition1.SetDecoration(btnOuvrirE_Ad, Guna.UI2.AnimatorNS.DecorationType.None)
        btnOuvrirE_Ad.HoverState.ImageSize = New System.Drawing.Size(35, 35)
        btnOuvrirE_Ad.Image = My.Resources.Resources.visualisation_de_documents
        btnOuvrirE_Ad.ImageOffset = New System.Drawing.Point(0, 0)
        btnOuvrirE_Ad.ImageRotate = 0!
        btnOuvrirE_Ad.ImageSize = New System.Drawing.Size(30, 30)
        btnOuvrirE_Ad.Location = New System.Drawing.Point(958, 113)
        btnOuvrirE_Ad.Margin = New System.Windows.Forms.Padding(2)
        btnOuvrirE_Ad.Name = "btnOuvrirE_Ad"
        btnOuvrirE_Ad.PressedState.ImageSize = New System.Drawing.Size(35, 35)
        btnOuvrirE_Ad.Size = New System.Drawing.Size(50, 44)
        btnOuvrirE_Ad.TabIndex = 1
        btnOuvrirE_Ad.Visible = False
        Label31.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label31.AutoSize = True
        Label31.BackColor = System.Drawing.Color.Transparent
        Guna2Transition1.SetDecoration(Label31, Guna.UI2.AnimatorNS.DecorationType.None)
        Label31.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label31.ForeColor = System.Drawing.Color.Black
        Label31.Location = New System.Drawing.Point(567, 92)
        Label31.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label31.Name = "Label31"
        Label31.Size = New System.Drawing.Size(77, 21)
        Label31.TabIndex = 43
        Label31.Text = "Dossier :"
        BtnEnregistrerE_Ad.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        BtnEnregistrerE_Ad.BackColor = System.Drawing.Color.Transparent
        BtnEnregistrerE_Ad.BorderColor = System.Drawing.Color.DimGray
        BtnEnregistrerE_Ad.BorderRadius = 12
        Guna2Transition1.SetDecoration(BtnEnregistrerE_Ad, Guna.UI2.AnimatorNS.DecorationType.None)
        BtnEnregistrerE_Ad.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        BtnEnregistrerE_Ad.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        BtnEnregistrerE_Ad.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        BtnEnregistrerE_Ad.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        BtnEnregistrerE_Ad.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        BtnEnregistrerE_Ad.Enabled = False
        BtnEnregistrerE_Ad.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        BtnEnregistrerE_Ad.FillColor2 = System.Drawing.Color.Chocolate
        BtnEnregistrerE_Ad.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        BtnEnregistrerE_Ad.ForeColor = System.Drawing.Color.White
        BtnEnregistrerE_Ad.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        BtnEnregistrerE_Ad.Location = New System.Drawing.Point(574, 659)
        BtnEnregistrerE_Ad.Margin = New System.Windows.Forms.Padding(2)
        BtnEnregistrerE_Ad.Name = "BtnEnregistrerE_Ad"
        BtnEnregistrerE_Ad.PressedColor = System.Drawing.Color.Peru
        BtnEnregistrerE_Ad.Size = New System.Drawing.Size(164, 41)
        BtnEnregistrerE_Ad.TabIndex = 6
        BtnEnregistrerE_Ad.Text = "Enregistrer"
        Guna2GradientButton4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Guna2GradientButton4.BackColor = System.Drawing.Color.Transparent
        Guna2GradientButton4.BorderColor = System.Drawing.Color.SteelBlue
        Guna2GradientButton4.BorderRadius = 12
        Guna2GradientButton4.BorderThickness = 2
        Guna2Transition1.SetDecoration(Guna2GradientButton4, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2GradientButton4.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Guna2GradientButton4.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Guna2GradientButton4.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Guna2GradientButton4.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Guna2GradientButton4.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Guna2GradientButton4.FillColor = System.Drawing.Color.White
        Guna2GradientButton4.FillColor2 = System.Drawing.Color.White
        Guna2GradientButton4.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Guna2GradientButton4.ForeColor = System.Drawing.Color.Black
        Guna2GradientButton4.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Guna2GradientButton4.Image = My.Resources.Resources.back
        Guna2GradientButton4.Location = New System.Drawing.Point(773, 659)
        Guna2GradientButton4.Margin = New System.Windows.Forms.Padding(2)
        Guna2GradientButton4.Name = "Guna2GradientButton4"
        Guna2GradientButton4.PressedColor = System.Drawing.Color.Peru
        Guna2GradientButton4.Size = New System.Drawing.Size(123, 41)
        Guna2GradientButton4.TabIndex = 7
        Guna2GradientButton4.Text = "Annuler"
        txtDossierE_Ad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        txtDossierE_Ad.BackColor = System.Drawing.Color.Transparent
        txtDossierE_Ad.BorderColor = System.Drawing.Color.Silver
        txtDossierE_Ad.BorderRadius = 8
        txtDossierE_Ad.Cursor = System.Windows.Forms.Cursors.IBeam
        Guna2Transition1.SetDecoration(txtDossierE_Ad, Guna.UI2.AnimatorNS.DecorationType.None)
        txtDossierE_Ad.DefaultText = ""
        txtDossierE_Ad.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        txtDossierE_Ad.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        txtDossierE_Ad.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        txtDossierE_Ad.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        txtDossierE_Ad.Enabled = False
        txtDossierE_Ad.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        txtDossierE_Ad.FocusedState.ForeColor = System.Drawing.Color.Chocolate
        txtDossierE_Ad.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        txtDossierE_Ad.ForeColor = System.Drawing.Color.Chocolate
        txtDossierE_Ad.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        txtDossierE_Ad.Location = New System.Drawing.Point(570, 118)
        txtDossierE_Ad.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        txtDossierE_Ad.Name = "txtDossierE_Ad"
        txtDossierE_Ad.PlaceholderForeColor = System.Drawing.Color.DarkGray
        txtDossierE_Ad.PlaceholderText = ""
        txtDossierE_Ad.ReadOnly = True
        txtDossierE_Ad.SelectedText = ""
        txtDossierE_Ad.Size = New System.Drawing.Size(380, 41)
        txtDossierE_Ad.TabIndex = 16
        T_Stat.Controls.Add(Label77)
        T_Stat.Controls.Add(Label76)
        T_Stat.Controls.Add(Label75)
        T_Stat.Controls.Add(lblTotalGeneral)
        T_Stat.Controls.Add(lblTotalFilles)
        T_Stat.Controls.Add(lblTotalGarcons)
        T_Stat.Controls.Add(Guna2GradientButton21)
        T_Stat.Controls.Add(Chart1)
        Guna2Transition1.SetDecoration(T_Stat, Guna.UI2.AnimatorNS.DecorationType.None)
        T_Stat.ImageIndex = 2
        T_Stat.Location = New System.Drawing.Point(4, 44)
        T_Stat.Margin = New System.Windows.Forms.Padding(2)
        T_Stat.Name = "T_Stat"
        T_Stat.Padding = New System.Windows.Forms.Padding(2)
        T_Stat.Size = New System.Drawing.Size(1222, 729)
        T_Stat.TabIndex = 2
        T_Stat.Text = "Eleves et Stat."
        T_Stat.UseVisualStyleBackColor = True
        Label77.AutoSize = True
        Label77.BackColor = System.Drawing.Color.Transparent
        Guna2Transition1.SetDecoration(Label77, Guna.UI2.AnimatorNS.DecorationType.None)
        Label77.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label77.ForeColor = System.Drawing.Color.Black
        Label77.Location = New System.Drawing.Point(618, 24)
        Label77.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label77.Name = "Label77"
        Label77.Size = New System.Drawing.Size(138, 21)
        Label77.TabIndex = 185
        Label77.Text = "Total  Général :"
        Label76.AutoSize = True
        Label76.BackColor = System.Drawing.Color.Transparent
        Guna2Transition1.SetDecoration(Label76, Guna.UI2.AnimatorNS.DecorationType.None)
        Label76.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label76.ForeColor = System.Drawing.Color.Black
        Label76.Location = New System.Drawing.Point(320, 24)
        Label76.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label76.Name = "Label76"
        Label76.Size = New System.Drawing.Size(129, 21)
        Label76.TabIndex = 185
        Label76.Text = "Total de Filles :"
        Label75.AutoSize = True
        Label75.BackColor = System.Drawing.Color.Transparent
        Guna2Transition1.SetDecoration(Label75, Guna.UI2.AnimatorNS.DecorationType.None)
        Label75.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label75.ForeColor = System.Drawing.Color.Black
        Label75.Location = New System.Drawing.Point(34, 24)
        Label75.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label75.Name = "Label75"
        Label75.Size = New System.Drawing.Size(165, 21)
        Label75.TabIndex = 185
        Label75.Text = "Total de Garçons :"
        lblTotalGeneral.AutoSize = True
        lblTotalGeneral.BackColor = System.Drawing.Color.Transparent
        Guna2Transition1.SetDecoration(lblTotalGeneral, Guna.UI2.AnimatorNS.DecorationType.None)
        lblTotalGeneral.Font = New System.Drawing.Font("Arial", 17.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblTotalGeneral.ForeColor = System.Drawing.Color.Red
        lblTotalGeneral.Location = New System.Drawing.Point(762, 18)
        lblTotalGeneral.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        lblTotalGeneral.Name = "lblTotalGeneral"
        lblTotalGeneral.Size = New System.Drawing.Size(31, 34)
        lblTotalGeneral.TabIndex = 184
        lblTotalGeneral.Text = "0"
        lblTotalGeneral.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lblTotalFilles.AutoSize = True
        lblTotalFilles.BackColor = System.Drawing.Color.Transparent
        Guna2Transition1.SetDecoration(lblTotalFilles, Guna.UI2.AnimatorNS.DecorationType.None)
        lblTotalFilles.Font = New System.Drawing.Font("Arial", 17.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblTotalFilles.ForeColor = System.Drawing.Color.Red
        lblTotalFilles.Location = New System.Drawing.Point(456, 18)
        lblTotalFilles.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        lblTotalFilles.Name = "lblTotalFilles"
        lblTotalFilles.Size = New System.Drawing.Size(31, 34)
        lblTotalFilles.TabIndex = 183
        lblTotalFilles.Text = "0"
        lblTotalGarcons.AutoSize = True
        lblTotalGarcons.BackColor = System.Drawing.Color.Transparent
        Guna2Transition1.SetDecoration(lblTotalGarcons, Guna.UI2.AnimatorNS.DecorationType.None)
        lblTotalGarcons.Font = New System.Drawing.Font("Arial", 17.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblTotalGarcons.ForeColor = System.Drawing.Color.Red
        lblTotalGarcons.Location = New System.Drawing.Point(200, 18)
        lblTotalGarcons.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        lblTotalGarcons.Name = "lblTotalGarcons"
        lblTotalGarcons.Size = New System.Drawing.Size(31, 34)
        lblTotalGarcons.TabIndex = 182
        lblTotalGarcons.Text = "0"
        Guna2GradientButton21.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Guna2GradientButton21.BackColor = System.Drawing.Color.Transparent
        Guna2GradientButton21.BorderColor = System.Drawing.Color.DimGray
        Guna2GradientButton21.BorderRadius = 12
        Guna2Transition1.SetDecoration(Guna2GradientButton21, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2GradientButton21.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Guna2GradientButton21.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Guna2GradientButton21.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Guna2GradientButton21.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Guna2GradientButton21.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Guna2GradientButton21.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Guna2GradientButton21.FillColor2 = System.Drawing.Color.SteelBlue
        Guna2GradientButton21.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Guna2GradientButton21.ForeColor = System.Drawing.Color.White
        Guna2GradientButton21.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Guna2GradientButton21.Location = New System.Drawing.Point(1058, WM_SETREDRAW)
        Guna2GradientButton21.Margin = New System.Windows.Forms.Padding(2)
        Guna2GradientButton21.Name = "Guna2GradientButton21"
        Guna2GradientButton21.PressedColor = System.Drawing.Color.Peru
        Guna2GradientButton21.Size = New System.Drawing.Size(142, 41)
        Guna2GradientButton21.TabIndex = 181
        Guna2GradientButton21.Text = "Actualiser"
        Chart1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea1.Name = "ChartArea1"
        Chart1.ChartAreas.Add(ChartArea1)
        Guna2Transition1.SetDecoration(Chart1, Guna.UI2.AnimatorNS.DecorationType.None)
        Legend1.Name = "Legend1"
        Chart1.Legends.Add(Legend1)
        Chart1.Location = New System.Drawing.Point(39, 71)
        Chart1.Margin = New System.Windows.Forms.Padding(4)
        Chart1.Name = "Chart1"
        Chart1.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.SeaGreen
        Series1.ChartArea = "ChartArea1"
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Chart1.Series.Add(Series1)
        Chart1.Size = New System.Drawing.Size(1161, 590)
        Chart1.TabIndex = 180
        Title1.Name = "Title1"
        Title1.Text = "Statistiques d'eleves par classes"
        Chart1.Titles.Add(Title1)
        T_Palmares.Controls.Add(Guna2TabControl2)
        Guna2Transition1.SetDecoration(T_Palmares, Guna.UI2.AnimatorNS.DecorationType.None)
        T_Palmares.ImageIndex = 3
        T_Palmares.Location = New System.Drawing.Point(4, 44)
        T_Palmares.Margin = New System.Windows.Forms.Padding(2)
        T_Palmares.Name = "T_Palmares"
        T_Palmares.Padding = New System.Windows.Forms.Padding(2)
    End Sub

End Class
