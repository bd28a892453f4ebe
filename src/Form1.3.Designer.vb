Partial Class Form1
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim ChartArea5 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend5 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series7 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title5 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea6 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend6 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series8 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title6 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea11 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend11 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series16 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title9 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        T_Dashboard.BackColor = System.Drawing.SystemColors.Control
        T_Dashboard.Controls.Add(PalnelHom)
        Guna2Transition1.SetDecoration(T_Dashboard, Guna.UI2.AnimatorNS.DecorationType.None)
        T_Dashboard.ImageKey = "home (1).png"
        T_Dashboard.Location = New System.Drawing.Point(254, 4)
        T_Dashboard.Margin = New System.Windows.Forms.Padding(2)
        T_Dashboard.Name = "T_Dashboard"
        T_Dashboard.Padding = New System.Windows.Forms.Padding(2)
        T_Dashboard.Size = New System.Drawing.Size(1264, 789)
        T_Dashboard.TabIndex = 0
        T_Dashboard.Text = "DashBoard"
        '
        'PalnelHom
        '
        PalnelHom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        PalnelHom.BackColor = System.Drawing.SystemColors.Control
        PalnelHom.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        PalnelHom.Controls.Add(TableLayoutPanel3)
        PalnelHom.Controls.Add(panel_hom)
        Guna2Transition1.SetDecoration(PalnelHom, Guna.UI2.AnimatorNS.DecorationType.None)
        PalnelHom.Location = New System.Drawing.Point(28, 18)
        PalnelHom.Margin = New System.Windows.Forms.Padding(2)
        PalnelHom.Name = "PalnelHom"
        PalnelHom.Size = New System.Drawing.Size(1210, 740)
        PalnelHom.TabIndex = 3
        '
        'TableLayoutPanel3
        '
        TableLayoutPanel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        TableLayoutPanel3.BackColor = System.Drawing.Color.Transparent
        TableLayoutPanel3.ColumnCount = 4
        TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        TableLayoutPanel3.Controls.Add(Guna2CustomGradientPanel3, 3, 0)
        TableLayoutPanel3.Controls.Add(Guna2CustomGradientPanel5, 0, 0)
        TableLayoutPanel3.Controls.Add(Guna2CustomGradientPanel2, 2, 0)
        TableLayoutPanel3.Controls.Add(Guna2CustomGradientPanel4, 1, 0)
        Guna2Transition1.SetDecoration(TableLayoutPanel3, Guna.UI2.AnimatorNS.DecorationType.None)
        TableLayoutPanel3.Location = New System.Drawing.Point(10, 106)
        TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(10)
        TableLayoutPanel3.Name = "TableLayoutPanel3"
        TableLayoutPanel3.RowCount = 1
        TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        TableLayoutPanel3.Size = New System.Drawing.Size(1170, 181)
        TableLayoutPanel3.TabIndex = 187
        '
        'Guna2CustomGradientPanel3
        '
        Guna2CustomGradientPanel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Guna2CustomGradientPanel3.BackColor = System.Drawing.Color.Transparent
        Guna2CustomGradientPanel3.BorderRadius = 20
        Guna2CustomGradientPanel3.Controls.Add(Me.lblFillesPresentes)
        Guna2CustomGradientPanel3.Controls.Add(Label156)
        Guna2CustomGradientPanel3.Controls.Add(PictureBox1)
        Guna2CustomGradientPanel3.Controls.Add(lab_fille)
        Guna2CustomGradientPanel3.CustomBorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Guna2CustomGradientPanel3.CustomBorderThickness = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Guna2Transition1.SetDecoration(Guna2CustomGradientPanel3, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2CustomGradientPanel3.Location = New System.Drawing.Point(886, 10)
        Guna2CustomGradientPanel3.Margin = New System.Windows.Forms.Padding(10)
        Guna2CustomGradientPanel3.Name = "Guna2CustomGradientPanel3"
        Guna2CustomGradientPanel3.Quality = 100
        Guna2CustomGradientPanel3.ShadowDecoration.BorderRadius = 20
        Guna2CustomGradientPanel3.ShadowDecoration.Color = System.Drawing.Color.LightGray
        Guna2CustomGradientPanel3.ShadowDecoration.Depth = 100
        Guna2CustomGradientPanel3.ShadowDecoration.Enabled = True
        Guna2CustomGradientPanel3.ShadowDecoration.Shadow = New System.Windows.Forms.Padding(0, 0, 5, 5)
        Guna2CustomGradientPanel3.Size = New System.Drawing.Size(274, 161)
        Guna2CustomGradientPanel3.TabIndex = 186
        '
        'lblFillesPresentes
        '
        Me.lblFillesPresentes.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblFillesPresentes.AutoSize = True
        Guna2Transition1.SetDecoration(Me.lblFillesPresentes, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.lblFillesPresentes.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFillesPresentes.ForeColor = System.Drawing.Color.Black
        Me.lblFillesPresentes.Location = New System.Drawing.Point(27, 119)
        Me.lblFillesPresentes.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblFillesPresentes.Name = "lblFillesPresentes"
        Me.lblFillesPresentes.Size = New System.Drawing.Size(91, 24)
        Me.lblFillesPresentes.TabIndex = 26
        Me.lblFillesPresentes.Text = "Presence"
        Me.lblFillesPresentes.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label156
        '
        Label156.Anchor = System.Windows.Forms.AnchorStyles.Left
        Label156.AutoSize = True
        Label156.BackColor = System.Drawing.Color.Transparent
        Guna2Transition1.SetDecoration(Label156, Guna.UI2.AnimatorNS.DecorationType.None)
        Label156.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label156.ForeColor = System.Drawing.Color.SandyBrown
        Label156.Location = New System.Drawing.Point(17, 20)
        Label156.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label156.Name = "Label156"
        Label156.Size = New System.Drawing.Size(85, 29)
        Label156.TabIndex = 25
        Label156.Text = " Filles"
        Label156.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        PictureBox1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Guna2Transition1.SetDecoration(PictureBox1, Guna.UI2.AnimatorNS.DecorationType.None)
        PictureBox1.Image = Global.RENNEREX.My.Resources.Resources.student__1_
        PictureBox1.Location = New System.Drawing.Point(189, 14)
        PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        PictureBox1.Name = "PictureBox1"
        PictureBox1.Size = New System.Drawing.Size(67, 67)
        PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PictureBox1.TabIndex = 23
        PictureBox1.TabStop = False
        '
        'lab_fille
        '
        lab_fille.Anchor = System.Windows.Forms.AnchorStyles.Left
        lab_fille.AutoSize = True
        lab_fille.BackColor = System.Drawing.Color.Transparent
        Guna2Transition1.SetDecoration(lab_fille, Guna.UI2.AnimatorNS.DecorationType.None)
        lab_fille.Font = New System.Drawing.Font("Arial", 25.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lab_fille.ForeColor = System.Drawing.Color.Red
        lab_fille.Location = New System.Drawing.Point(22, 56)
        lab_fille.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        lab_fille.Name = "lab_fille"
        lab_fille.Size = New System.Drawing.Size(45, 49)
        lab_fille.TabIndex = 20
        lab_fille.Text = "0"
        '
        'Guna2CustomGradientPanel5
        '
        Guna2CustomGradientPanel5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Guna2CustomGradientPanel5.BackColor = System.Drawing.Color.Transparent
        Guna2CustomGradientPanel5.BorderRadius = 20
        Guna2CustomGradientPanel5.Controls.Add(Chart3)
        Guna2CustomGradientPanel5.CustomBorderColor = System.Drawing.Color.Chocolate
        Guna2CustomGradientPanel5.CustomBorderThickness = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Guna2Transition1.SetDecoration(Guna2CustomGradientPanel5, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2CustomGradientPanel5.FillColor3 = System.Drawing.Color.Turquoise
        Guna2CustomGradientPanel5.FillColor4 = System.Drawing.Color.Empty
        Guna2CustomGradientPanel5.Location = New System.Drawing.Point(10, 10)
        Guna2CustomGradientPanel5.Margin = New System.Windows.Forms.Padding(10)
        Guna2CustomGradientPanel5.Name = "Guna2CustomGradientPanel5"
        Guna2CustomGradientPanel5.ShadowDecoration.BorderRadius = 20
        Guna2CustomGradientPanel5.ShadowDecoration.Color = System.Drawing.Color.LightGray
        Guna2CustomGradientPanel5.ShadowDecoration.Depth = 100
        Guna2CustomGradientPanel5.ShadowDecoration.Enabled = True
        Guna2CustomGradientPanel5.Size = New System.Drawing.Size(272, 161)
        Guna2CustomGradientPanel5.TabIndex = 185
        '
        'Chart3
        '
        Chart3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Chart3.BackColor = System.Drawing.Color.Transparent
        Chart3.BackImageTransparentColor = System.Drawing.Color.Transparent
        Chart3.BorderlineColor = System.Drawing.Color.Transparent
        Chart3.BorderSkin.BackColor = System.Drawing.Color.Transparent
        Chart3.BorderSkin.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.LeftRight
        Chart3.BorderSkin.BackSecondaryColor = System.Drawing.Color.DimGray
        Chart3.BorderSkin.PageColor = System.Drawing.Color.DimGray
        ChartArea5.AlignmentOrientation = CType((System.Windows.Forms.DataVisualization.Charting.AreaAlignmentOrientations.Vertical Or System.Windows.Forms.DataVisualization.Charting.AreaAlignmentOrientations.Horizontal), System.Windows.Forms.DataVisualization.Charting.AreaAlignmentOrientations)
        ChartArea5.AxisX.InterlacedColor = System.Drawing.Color.Transparent
        ChartArea5.AxisX.LabelAutoFitMinFontSize = 8
        ChartArea5.AxisX.LabelStyle.ForeColor = System.Drawing.Color.White
        ChartArea5.AxisX.LineColor = System.Drawing.Color.Snow
        ChartArea5.AxisX.MajorGrid.LineColor = System.Drawing.Color.DimGray
        ChartArea5.AxisX.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea5.AxisX.TitleForeColor = System.Drawing.Color.White
        ChartArea5.AxisX2.ArrowStyle = System.Windows.Forms.DataVisualization.Charting.AxisArrowStyle.Lines
        ChartArea5.AxisX2.InterlacedColor = System.Drawing.Color.White
        ChartArea5.AxisX2.LabelStyle.ForeColor = System.Drawing.Color.White
        ChartArea5.AxisX2.LineColor = System.Drawing.Color.White
        ChartArea5.AxisX2.LineWidth = 0
        ChartArea5.AxisY.InterlacedColor = System.Drawing.Color.White
        ChartArea5.AxisY.LabelStyle.ForeColor = System.Drawing.Color.White
        ChartArea5.AxisY.LineColor = System.Drawing.Color.White
        ChartArea5.AxisY.MajorGrid.LineColor = System.Drawing.Color.DimGray
        ChartArea5.AxisY.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea5.AxisY.TitleForeColor = System.Drawing.Color.White
        ChartArea5.AxisY2.ArrowStyle = System.Windows.Forms.DataVisualization.Charting.AxisArrowStyle.Lines
        ChartArea5.AxisY2.InterlacedColor = System.Drawing.Color.White
        ChartArea5.AxisY2.LabelStyle.ForeColor = System.Drawing.Color.White
        ChartArea5.AxisY2.LineColor = System.Drawing.Color.White
        ChartArea5.AxisY2.TitleForeColor = System.Drawing.Color.White
        ChartArea5.BackColor = System.Drawing.Color.Transparent
        ChartArea5.Name = "ChartArea1"
        ChartArea5.ShadowColor = System.Drawing.Color.Transparent
        Chart3.ChartAreas.Add(ChartArea5)
        Guna2Transition1.SetDecoration(Chart3, Guna.UI2.AnimatorNS.DecorationType.None)
        Legend5.BackColor = System.Drawing.Color.Transparent
        Legend5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Legend5.ForeColor = System.Drawing.Color.Maroon
        Legend5.HeaderSeparatorColor = System.Drawing.Color.Transparent
        Legend5.InterlacedRowsColor = System.Drawing.Color.Transparent
        Legend5.IsTextAutoFit = False
        Legend5.Name = "Legend1"
        Legend5.ShadowColor = System.Drawing.Color.Transparent
        Legend5.TitleBackColor = System.Drawing.Color.Transparent
        Legend5.TitleSeparatorColor = System.Drawing.Color.Transparent
        Chart3.Legends.Add(Legend5)
        Chart3.Location = New System.Drawing.Point(27, 2)
        Chart3.Margin = New System.Windows.Forms.Padding(2)
        Chart3.Name = "Chart3"
        Series7.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.LeftRight
        Series7.BackImageTransparentColor = System.Drawing.Color.Maroon
        Series7.BackSecondaryColor = System.Drawing.Color.DarkRed
        Series7.BorderColor = System.Drawing.Color.White
        Series7.ChartArea = "ChartArea1"
        Series7.Color = System.Drawing.Color.Firebrick
        Series7.IsXValueIndexed = True
        Series7.LabelBackColor = System.Drawing.Color.Transparent
        Series7.Legend = "Legend1"
        Series7.MarkerBorderColor = System.Drawing.Color.Transparent
        Series7.MarkerColor = System.Drawing.Color.Transparent
        Series7.MarkerImageTransparentColor = System.Drawing.Color.Transparent
        Series7.Name = "Sexe"
        Series7.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Pastel
        Series7.ShadowColor = System.Drawing.Color.Firebrick
        Series7.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Double
        Series7.YValuesPerPoint = 2
        Chart3.Series.Add(Series7)
        Chart3.Size = New System.Drawing.Size(229, 159)
        Chart3.TabIndex = 179
        Chart3.Text = "Chart3"
        Chart3.TextAntiAliasingQuality = System.Windows.Forms.DataVisualization.Charting.TextAntiAliasingQuality.Normal
        Title5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title5.ForeColor = System.Drawing.Color.Moccasin
        Title5.Name = "Title1"
        Title5.Text = "Stastiques d'élèves"
        Chart3.Titles.Add(Title5)
        '
        'Guna2CustomGradientPanel2
        '
        Guna2CustomGradientPanel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Guna2CustomGradientPanel2.BackColor = System.Drawing.Color.Transparent
        Guna2CustomGradientPanel2.BorderRadius = 20
        Guna2CustomGradientPanel2.Controls.Add(Me.lblGarconsPresents)
        Guna2CustomGradientPanel2.Controls.Add(Label154)
        Guna2CustomGradientPanel2.Controls.Add(PictureBox3)
        Guna2CustomGradientPanel2.Controls.Add(Lab_garcon)
        Guna2CustomGradientPanel2.CustomBorderColor = System.Drawing.Color.MediumSeaGreen
        Guna2CustomGradientPanel2.CustomBorderThickness = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Guna2Transition1.SetDecoration(Guna2CustomGradientPanel2, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2CustomGradientPanel2.Location = New System.Drawing.Point(594, 10)
        Guna2CustomGradientPanel2.Margin = New System.Windows.Forms.Padding(10)
        Guna2CustomGradientPanel2.Name = "Guna2CustomGradientPanel2"
        Guna2CustomGradientPanel2.Quality = 100
        Guna2CustomGradientPanel2.ShadowDecoration.BorderRadius = 20
        Guna2CustomGradientPanel2.ShadowDecoration.Color = System.Drawing.Color.LightGray
        Guna2CustomGradientPanel2.ShadowDecoration.Depth = 100
        Guna2CustomGradientPanel2.ShadowDecoration.Enabled = True
        Guna2CustomGradientPanel2.ShadowDecoration.Shadow = New System.Windows.Forms.Padding(0, 0, 5, 5)
        Guna2CustomGradientPanel2.Size = New System.Drawing.Size(272, 161)
        Guna2CustomGradientPanel2.TabIndex = 185
        '
        'lblGarconsPresents
        '
        Me.lblGarconsPresents.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblGarconsPresents.AutoSize = True
        Guna2Transition1.SetDecoration(Me.lblGarconsPresents, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.lblGarconsPresents.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGarconsPresents.ForeColor = System.Drawing.Color.Black
        Me.lblGarconsPresents.Location = New System.Drawing.Point(31, 119)
        Me.lblGarconsPresents.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblGarconsPresents.Name = "lblGarconsPresents"
        Me.lblGarconsPresents.Size = New System.Drawing.Size(91, 24)
        Me.lblGarconsPresents.TabIndex = 26
        Me.lblGarconsPresents.Text = "Presence"
        Me.lblGarconsPresents.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label154
        '
        Label154.Anchor = System.Windows.Forms.AnchorStyles.Left
        Label154.AutoSize = True
        Label154.BackColor = System.Drawing.Color.Transparent
        Guna2Transition1.SetDecoration(Label154, Guna.UI2.AnimatorNS.DecorationType.None)
        Label154.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label154.ForeColor = System.Drawing.Color.SandyBrown
        Label154.Location = New System.Drawing.Point(30, 20)
        Label154.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label154.Name = "Label154"
        Label154.Size = New System.Drawing.Size(110, 29)
        Label154.TabIndex = 25
        Label154.Text = "Garçons"
        Label154.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox3
        '
        PictureBox3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Guna2Transition1.SetDecoration(PictureBox3, Guna.UI2.AnimatorNS.DecorationType.None)
        PictureBox3.Image = Global.RENNEREX.My.Resources.Resources.student
        PictureBox3.Location = New System.Drawing.Point(191, 14)
        PictureBox3.Margin = New System.Windows.Forms.Padding(4)
        PictureBox3.Name = "PictureBox3"
        PictureBox3.Size = New System.Drawing.Size(67, 67)
        PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PictureBox3.TabIndex = 24
        PictureBox3.TabStop = False
        '
        'Lab_garcon
        '
        Lab_garcon.Anchor = System.Windows.Forms.AnchorStyles.Left
        Lab_garcon.AutoSize = True
        Lab_garcon.BackColor = System.Drawing.Color.Transparent
        Guna2Transition1.SetDecoration(Lab_garcon, Guna.UI2.AnimatorNS.DecorationType.None)
        Lab_garcon.Font = New System.Drawing.Font("Arial", 25.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Lab_garcon.ForeColor = System.Drawing.Color.Red
        Lab_garcon.Location = New System.Drawing.Point(26, 56)
        Lab_garcon.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Lab_garcon.Name = "Lab_garcon"
        Lab_garcon.Size = New System.Drawing.Size(45, 49)
        Lab_garcon.TabIndex = 18
        Lab_garcon.Text = "0"
        '
        'Guna2CustomGradientPanel4
        '
        Guna2CustomGradientPanel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Guna2CustomGradientPanel4.BackColor = System.Drawing.Color.Transparent
        Guna2CustomGradientPanel4.BorderRadius = 20
        Guna2CustomGradientPanel4.Controls.Add(Me.lblTot_ElevesPresents)
        Guna2CustomGradientPanel4.Controls.Add(Label165)
        Guna2CustomGradientPanel4.Controls.Add(lab_effectif)
        Guna2CustomGradientPanel4.Controls.Add(PictureBox5)
        Guna2CustomGradientPanel4.CustomBorderColor = System.Drawing.Color.DeepSkyBlue
        Guna2CustomGradientPanel4.CustomBorderThickness = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Guna2Transition1.SetDecoration(Guna2CustomGradientPanel4, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2CustomGradientPanel4.Location = New System.Drawing.Point(302, 10)
        Guna2CustomGradientPanel4.Margin = New System.Windows.Forms.Padding(10)
        Guna2CustomGradientPanel4.Name = "Guna2CustomGradientPanel4"
        Guna2CustomGradientPanel4.Quality = 100
        Guna2CustomGradientPanel4.ShadowDecoration.BorderRadius = 20
        Guna2CustomGradientPanel4.ShadowDecoration.Color = System.Drawing.Color.LightGray
        Guna2CustomGradientPanel4.ShadowDecoration.Depth = 100
        Guna2CustomGradientPanel4.ShadowDecoration.Enabled = True
        Guna2CustomGradientPanel4.ShadowDecoration.Shadow = New System.Windows.Forms.Padding(0, 0, 5, 5)
        Guna2CustomGradientPanel4.Size = New System.Drawing.Size(272, 159)
        Guna2CustomGradientPanel4.TabIndex = 187
        '
        'lblTot_ElevesPresents
        '
        Me.lblTot_ElevesPresents.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTot_ElevesPresents.AutoSize = True
        Guna2Transition1.SetDecoration(Me.lblTot_ElevesPresents, Guna.UI2.AnimatorNS.DecorationType.None)
        Me.lblTot_ElevesPresents.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTot_ElevesPresents.ForeColor = System.Drawing.Color.Black
        Me.lblTot_ElevesPresents.Location = New System.Drawing.Point(30, 118)
        Me.lblTot_ElevesPresents.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblTot_ElevesPresents.Name = "lblTot_ElevesPresents"
        Me.lblTot_ElevesPresents.Size = New System.Drawing.Size(91, 24)
        Me.lblTot_ElevesPresents.TabIndex = 26
        Me.lblTot_ElevesPresents.Text = "Presence"
        Me.lblTot_ElevesPresents.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label165
        '
        Label165.Anchor = System.Windows.Forms.AnchorStyles.Left
        Label165.AutoSize = True
        Label165.BackColor = System.Drawing.Color.Transparent
        Guna2Transition1.SetDecoration(Label165, Guna.UI2.AnimatorNS.DecorationType.None)
        Label165.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label165.ForeColor = System.Drawing.Color.SandyBrown
        Label165.Location = New System.Drawing.Point(29, 19)
        Label165.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label165.Name = "Label165"
        Label165.Size = New System.Drawing.Size(93, 29)
        Label165.TabIndex = 25
        Label165.Text = "Effectif"
        Label165.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab_effectif
        '
        lab_effectif.Anchor = System.Windows.Forms.AnchorStyles.Left
        lab_effectif.AutoSize = True
        lab_effectif.BackColor = System.Drawing.Color.Transparent
        Guna2Transition1.SetDecoration(lab_effectif, Guna.UI2.AnimatorNS.DecorationType.None)
        lab_effectif.Font = New System.Drawing.Font("Arial", 25.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lab_effectif.ForeColor = System.Drawing.Color.Red
        lab_effectif.Location = New System.Drawing.Point(28, 55)
        lab_effectif.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        lab_effectif.Name = "lab_effectif"
        lab_effectif.Size = New System.Drawing.Size(45, 49)
        lab_effectif.TabIndex = 22
        lab_effectif.Text = "0"
        lab_effectif.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox5
        '
        PictureBox5.Anchor = System.Windows.Forms.AnchorStyles.Right
        Guna2Transition1.SetDecoration(PictureBox5, Guna.UI2.AnimatorNS.DecorationType.None)
        PictureBox5.Image = Global.RENNEREX.My.Resources.Resources.group
        PictureBox5.Location = New System.Drawing.Point(175, 13)
        PictureBox5.Margin = New System.Windows.Forms.Padding(4)
        PictureBox5.Name = "PictureBox5"
        PictureBox5.Size = New System.Drawing.Size(83, 67)
        PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PictureBox5.TabIndex = 24
        PictureBox5.TabStop = False
        '
        'panel_hom
        '
        panel_hom.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        panel_hom.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        panel_hom.BackColor = System.Drawing.Color.Transparent
        panel_hom.Controls.Add(Guna2CustomGradientPanel6)
        panel_hom.Controls.Add(Guna2Panel5)
        panel_hom.Controls.Add(Guna2GradientPanel1)
        panel_hom.Controls.Add(Guna2CustomGradientPanel1)
        Guna2Transition1.SetDecoration(panel_hom, Guna.UI2.AnimatorNS.DecorationType.None)
        panel_hom.Location = New System.Drawing.Point(25, 15)
        panel_hom.Margin = New System.Windows.Forms.Padding(2)
        panel_hom.Name = "panel_hom"
        panel_hom.Size = New System.Drawing.Size(1155, 700)
        panel_hom.TabIndex = 178
        '
        'Guna2CustomGradientPanel6
        '
        Guna2CustomGradientPanel6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Guna2CustomGradientPanel6.BackColor = System.Drawing.Color.Transparent
        Guna2CustomGradientPanel6.BorderRadius = 20
        Guna2CustomGradientPanel6.Controls.Add(Chart4)
        Guna2CustomGradientPanel6.CustomBorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Guna2CustomGradientPanel6.CustomBorderThickness = New System.Windows.Forms.Padding(0, 0, 0, 10)
        Guna2Transition1.SetDecoration(Guna2CustomGradientPanel6, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2CustomGradientPanel6.Location = New System.Drawing.Point(871, 599)
        Guna2CustomGradientPanel6.Margin = New System.Windows.Forms.Padding(10)
        Guna2CustomGradientPanel6.Name = "Guna2CustomGradientPanel6"
        Guna2CustomGradientPanel6.Quality = 100
        Guna2CustomGradientPanel6.ShadowDecoration.BorderRadius = 20
        Guna2CustomGradientPanel6.ShadowDecoration.Color = System.Drawing.Color.LightGray
        Guna2CustomGradientPanel6.ShadowDecoration.Depth = 100
        Guna2CustomGradientPanel6.ShadowDecoration.Enabled = True
        Guna2CustomGradientPanel6.ShadowDecoration.Shadow = New System.Windows.Forms.Padding(0, 0, 5, 5)
        Guna2CustomGradientPanel6.Size = New System.Drawing.Size(274, 90)
        Guna2CustomGradientPanel6.TabIndex = 187
        '
        'Chart4
        '
        Chart4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Chart4.BackColor = System.Drawing.Color.Transparent
        Chart4.BackImageTransparentColor = System.Drawing.Color.Transparent
        Chart4.BorderlineColor = System.Drawing.Color.Transparent
        Chart4.BorderSkin.BackColor = System.Drawing.Color.Transparent
        Chart4.BorderSkin.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.LeftRight
        Chart4.BorderSkin.BackSecondaryColor = System.Drawing.Color.DimGray
        Chart4.BorderSkin.PageColor = System.Drawing.Color.DimGray
        ChartArea6.AlignmentOrientation = CType((System.Windows.Forms.DataVisualization.Charting.AreaAlignmentOrientations.Vertical Or System.Windows.Forms.DataVisualization.Charting.AreaAlignmentOrientations.Horizontal), System.Windows.Forms.DataVisualization.Charting.AreaAlignmentOrientations)
        ChartArea6.AxisX.InterlacedColor = System.Drawing.Color.Transparent
        ChartArea6.AxisX.LabelAutoFitMinFontSize = 8
        ChartArea6.AxisX.LabelStyle.ForeColor = System.Drawing.Color.White
        ChartArea6.AxisX.LineColor = System.Drawing.Color.Snow
        ChartArea6.AxisX.MajorGrid.LineColor = System.Drawing.Color.DimGray
        ChartArea6.AxisX.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea6.AxisX.TitleForeColor = System.Drawing.Color.White
        ChartArea6.AxisX2.ArrowStyle = System.Windows.Forms.DataVisualization.Charting.AxisArrowStyle.Lines
        ChartArea6.AxisX2.InterlacedColor = System.Drawing.Color.White
        ChartArea6.AxisX2.LabelStyle.ForeColor = System.Drawing.Color.White
        ChartArea6.AxisX2.LineColor = System.Drawing.Color.White
        ChartArea6.AxisX2.LineWidth = 0
        ChartArea6.AxisY.InterlacedColor = System.Drawing.Color.White
        ChartArea6.AxisY.LabelStyle.ForeColor = System.Drawing.Color.White
        ChartArea6.AxisY.LineColor = System.Drawing.Color.White
        ChartArea6.AxisY.MajorGrid.LineColor = System.Drawing.Color.DimGray
        ChartArea6.AxisY.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea6.AxisY.TitleForeColor = System.Drawing.Color.White
        ChartArea6.AxisY2.ArrowStyle = System.Windows.Forms.DataVisualization.Charting.AxisArrowStyle.Lines
        ChartArea6.AxisY2.InterlacedColor = System.Drawing.Color.White
        ChartArea6.AxisY2.LabelStyle.ForeColor = System.Drawing.Color.White
        ChartArea6.AxisY2.LineColor = System.Drawing.Color.White
        ChartArea6.AxisY2.TitleForeColor = System.Drawing.Color.White
        ChartArea6.BackColor = System.Drawing.Color.Transparent
        ChartArea6.Name = "ChartArea1"
        ChartArea6.ShadowColor = System.Drawing.Color.Transparent
        Chart4.ChartAreas.Add(ChartArea6)
        Guna2Transition1.SetDecoration(Chart4, Guna.UI2.AnimatorNS.DecorationType.None)
        Legend6.BackColor = System.Drawing.Color.Transparent
        Legend6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Legend6.ForeColor = System.Drawing.Color.Maroon
        Legend6.HeaderSeparatorColor = System.Drawing.Color.Transparent
        Legend6.InterlacedRowsColor = System.Drawing.Color.Transparent
        Legend6.IsTextAutoFit = False
        Legend6.Name = "Legend1"
        Legend6.ShadowColor = System.Drawing.Color.Transparent
        Legend6.TitleBackColor = System.Drawing.Color.Transparent
        Legend6.TitleSeparatorColor = System.Drawing.Color.Transparent
        Chart4.Legends.Add(Legend6)
        Chart4.Location = New System.Drawing.Point(15, 9)
        Chart4.Margin = New System.Windows.Forms.Padding(2)
        Chart4.Name = "Chart4"
        Series8.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.LeftRight
        Series8.BackImageTransparentColor = System.Drawing.Color.Maroon
        Series8.BackSecondaryColor = System.Drawing.Color.DarkRed
        Series8.BorderColor = System.Drawing.Color.White
        Series8.ChartArea = "ChartArea1"
        Series8.Color = System.Drawing.Color.Firebrick
        Series8.IsXValueIndexed = True
        Series8.LabelBackColor = System.Drawing.Color.Transparent
        Series8.Legend = "Legend1"
        Series8.MarkerBorderColor = System.Drawing.Color.Transparent
        Series8.MarkerColor = System.Drawing.Color.Transparent
        Series8.MarkerImageTransparentColor = System.Drawing.Color.Transparent
        Series8.Name = "Sexe"
        Series8.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Pastel
        Series8.ShadowColor = System.Drawing.Color.Firebrick
        Series8.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Double
        Series8.YValuesPerPoint = 2
        Chart4.Series.Add(Series8)
        Chart4.Size = New System.Drawing.Size(248, 64)
        Chart4.TabIndex = 178
        Chart4.Text = "Chart2"
        Chart4.TextAntiAliasingQuality = System.Windows.Forms.DataVisualization.Charting.TextAntiAliasingQuality.Normal
        Title6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title6.ForeColor = System.Drawing.Color.Moccasin
        Title6.Name = "Title1"
        Title6.Text = "Stastiques d'élèves"
        Chart4.Titles.Add(Title6)
        '
        'Guna2Panel5
        '
        Guna2Panel5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Guna2Panel5.BackColor = System.Drawing.Color.Transparent
        Guna2Panel5.BorderRadius = 20
        Guna2Panel5.Controls.Add(Guna2ProgressIndicator1)
        Guna2Panel5.Controls.Add(Chart2)
        Guna2Transition1.SetDecoration(Guna2Panel5, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2Panel5.FillColor = System.Drawing.Color.White
        Guna2Panel5.Location = New System.Drawing.Point(0, 278)
        Guna2Panel5.Name = "Guna2Panel5"
        Guna2Panel5.ShadowDecoration.BorderRadius = 20
        Guna2Panel5.ShadowDecoration.Color = System.Drawing.Color.LightGray
        Guna2Panel5.ShadowDecoration.Depth = 100
        Guna2Panel5.ShadowDecoration.Enabled = True
        Guna2Panel5.ShadowDecoration.Shadow = New System.Windows.Forms.Padding(0, 0, 5, 5)
        Guna2Panel5.Size = New System.Drawing.Size(852, 411)
        Guna2Panel5.TabIndex = 186
        '
        'Guna2ProgressIndicator1
        '
        Guna2Transition1.SetDecoration(Guna2ProgressIndicator1, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2ProgressIndicator1.Location = New System.Drawing.Point(684, 13)
        Guna2ProgressIndicator1.Name = "Guna2ProgressIndicator1"
        Guna2ProgressIndicator1.Size = New System.Drawing.Size(80, 75)
        Guna2ProgressIndicator1.TabIndex = 188
        Guna2ProgressIndicator1.Visible = False
        '
        'Chart2
        '
        Chart2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea11.Name = "ChartArea1"
        Chart2.ChartAreas.Add(ChartArea11)
        Guna2Transition1.SetDecoration(Chart2, Guna.UI2.AnimatorNS.DecorationType.None)
        Legend11.Name = "Legend1"
        Chart2.Legends.Add(Legend11)
        Chart2.Location = New System.Drawing.Point(9, 13)
        Chart2.Margin = New System.Windows.Forms.Padding(4)
        Chart2.Name = "Chart2"
        Chart2.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.SeaGreen
        Series16.ChartArea = "ChartArea1"
        Series16.Legend = "Legend1"
        Series16.Name = "Series1"
        Chart2.Series.Add(Series16)
        Chart2.Size = New System.Drawing.Size(828, 363)
        Chart2.TabIndex = 183
        Title9.Name = "Title1"
        Title9.Text = "Statistiques d'eleves par classes"
        Chart2.Titles.Add(Title9)
        '
        'Guna2GradientPanel1
        '
        Guna2GradientPanel1.BorderRadius = 12
        Guna2GradientPanel1.Controls.Add(Guna2ImageButton28)
        Guna2GradientPanel1.Controls.Add(PictureBox4)
        Guna2GradientPanel1.Controls.Add(lab_nom_Ecole)
        Guna2GradientPanel1.Controls.Add(lab_Heure)
        Guna2GradientPanel1.Controls.Add(lab_date)
        Guna2Transition1.SetDecoration(Guna2GradientPanel1, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2GradientPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Guna2GradientPanel1.FillColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Guna2GradientPanel1.FillColor2 = System.Drawing.Color.SteelBlue
        Guna2GradientPanel1.Location = New System.Drawing.Point(0, 0)
        Guna2GradientPanel1.Margin = New System.Windows.Forms.Padding(2)
        Guna2GradientPanel1.Name = "Guna2GradientPanel1"
        Guna2GradientPanel1.Size = New System.Drawing.Size(1155, 84)
        Guna2GradientPanel1.TabIndex = 182
        '
        'Guna2ImageButton28
        '
        Guna2ImageButton28.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Guna2ImageButton28.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Guna2Transition1.SetDecoration(Guna2ImageButton28, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2ImageButton28.HoverState.ImageSize = New System.Drawing.Size(35, 35)
        Guna2ImageButton28.Image = Global.RENNEREX.My.Resources.Resources.reload
        Guna2ImageButton28.ImageOffset = New System.Drawing.Point(0, 0)
        Guna2ImageButton28.ImageRotate = 0!
        Guna2ImageButton28.ImageSize = New System.Drawing.Size(30, 30)
        Guna2ImageButton28.Location = New System.Drawing.Point(1089, 0)
        Guna2ImageButton28.Margin = New System.Windows.Forms.Padding(2)
        Guna2ImageButton28.Name = "Guna2ImageButton28"
        Guna2ImageButton28.PressedState.ImageSize = New System.Drawing.Size(35, 35)
        Guna2ImageButton28.Size = New System.Drawing.Size(64, 68)
        Guna2ImageButton28.TabIndex = 116
        '
        'PictureBox4
        '
        Guna2Transition1.SetDecoration(PictureBox4, Guna.UI2.AnimatorNS.DecorationType.None)
        PictureBox4.Image = Global.RENNEREX.My.Resources.Resources.placeholder
        PictureBox4.Location = New System.Drawing.Point(39, 14)
        PictureBox4.Margin = New System.Windows.Forms.Padding(4)
        PictureBox4.Name = "PictureBox4"
        PictureBox4.Size = New System.Drawing.Size(41, 42)
        PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PictureBox4.TabIndex = 183
        PictureBox4.TabStop = False
        '
        'lab_nom_Ecole
        '
        lab_nom_Ecole.BackColor = System.Drawing.Color.Transparent
        Guna2Transition1.SetDecoration(lab_nom_Ecole, Guna.UI2.AnimatorNS.DecorationType.None)
        lab_nom_Ecole.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lab_nom_Ecole.ForeColor = System.Drawing.Color.White
        lab_nom_Ecole.Location = New System.Drawing.Point(92, 14)
        lab_nom_Ecole.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        lab_nom_Ecole.Name = "lab_nom_Ecole"
        lab_nom_Ecole.Size = New System.Drawing.Size(672, 56)
        lab_nom_Ecole.TabIndex = 182
        lab_nom_Ecole.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lab_Heure
        '
        lab_Heure.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        lab_Heure.BackColor = System.Drawing.Color.Transparent
        Guna2Transition1.SetDecoration(lab_Heure, Guna.UI2.AnimatorNS.DecorationType.None)
        lab_Heure.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lab_Heure.ForeColor = System.Drawing.Color.Gainsboro
        lab_Heure.Location = New System.Drawing.Point(872, 14)
        lab_Heure.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        lab_Heure.Name = "lab_Heure"
        lab_Heure.Size = New System.Drawing.Size(218, 31)
        lab_Heure.TabIndex = 22
        lab_Heure.Text = "Heure:10:45"
        lab_Heure.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_date
        '
        lab_date.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Guna2Transition1.SetDecoration(lab_date, Guna.UI2.AnimatorNS.DecorationType.None)
        lab_date.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lab_date.ForeColor = System.Drawing.Color.Gainsboro
        lab_date.Location = New System.Drawing.Point(769, 51)
        lab_date.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        lab_date.Name = "lab_date"
        lab_date.Size = New System.Drawing.Size(315, 24)
        lab_date.TabIndex = 21
        lab_date.Text = "20/06/2020"
        lab_date.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Guna2CustomGradientPanel1
        '
        Guna2CustomGradientPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Guna2CustomGradientPanel1.BorderRadius = 20
        Guna2CustomGradientPanel1.Controls.Add(Label72)
        Guna2CustomGradientPanel1.Controls.Add(Lab_nom_user)
        Guna2CustomGradientPanel1.Controls.Add(Photo_profil_user)
        Guna2CustomGradientPanel1.Controls.Add(Guna2GradientButton14)
        Guna2CustomGradientPanel1.Controls.Add(Lab_Id_inscription)
        Guna2CustomGradientPanel1.Controls.Add(Lab_id_user)
        Guna2CustomGradientPanel1.Controls.Add(Lab_annee)
        Guna2CustomGradientPanel1.Controls.Add(Lab_profile)
        Guna2CustomGradientPanel1.CustomBorderColor = System.Drawing.Color.SteelBlue
        Guna2CustomGradientPanel1.CustomBorderThickness = New System.Windows.Forms.Padding(0, 40, 0, 0)
        Guna2Transition1.SetDecoration(Guna2CustomGradientPanel1, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2CustomGradientPanel1.FillColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Guna2CustomGradientPanel1.FillColor2 = System.Drawing.Color.SteelBlue
        Guna2CustomGradientPanel1.FillColor3 = System.Drawing.Color.DarkSlateGray
        Guna2CustomGradientPanel1.FillColor4 = System.Drawing.Color.Empty
        Guna2CustomGradientPanel1.Location = New System.Drawing.Point(872, 279)
        Guna2CustomGradientPanel1.Margin = New System.Windows.Forms.Padding(10)
        Guna2CustomGradientPanel1.Name = "Guna2CustomGradientPanel1"
        Guna2CustomGradientPanel1.ShadowDecoration.Color = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Guna2CustomGradientPanel1.Size = New System.Drawing.Size(273, 300)
        Guna2CustomGradientPanel1.TabIndex = 180
        '
        'Label72
        '
        Label72.Anchor = System.Windows.Forms.AnchorStyles.Top
        Label72.AutoSize = True
        Guna2Transition1.SetDecoration(Label72, Guna.UI2.AnimatorNS.DecorationType.None)
        Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label72.ForeColor = System.Drawing.Color.White
        Label72.Location = New System.Drawing.Point(101, 8)
        Label72.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label72.Name = "Label72"
        Label72.Size = New System.Drawing.Size(75, 29)
        Label72.TabIndex = 42
        Label72.Text = "Profil"
        Label72.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lab_nom_user
        '
        Lab_nom_user.Anchor = System.Windows.Forms.AnchorStyles.None
        Guna2Transition1.SetDecoration(Lab_nom_user, Guna.UI2.AnimatorNS.DecorationType.None)
        Lab_nom_user.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Lab_nom_user.ForeColor = System.Drawing.Color.Khaki
        Lab_nom_user.Location = New System.Drawing.Point(22, 168)
        Lab_nom_user.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Lab_nom_user.Name = "Lab_nom_user"
        Lab_nom_user.Size = New System.Drawing.Size(230, 60)
        Lab_nom_user.TabIndex = 42
        Lab_nom_user.Text = "Username"
        Lab_nom_user.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Photo_profil_user
        '
        Photo_profil_user.Anchor = System.Windows.Forms.AnchorStyles.None
        Photo_profil_user.BackColor = System.Drawing.Color.Transparent
        Photo_profil_user.Cursor = System.Windows.Forms.Cursors.Hand
        Guna2Transition1.SetDecoration(Photo_profil_user, Guna.UI2.AnimatorNS.DecorationType.None)
        Photo_profil_user.FillColor = System.Drawing.Color.Transparent
        Photo_profil_user.Image = Global.RENNEREX.My.Resources.Resources.attendant
        Photo_profil_user.ImageRotate = 0!
        Photo_profil_user.Location = New System.Drawing.Point(81, 56)
        Photo_profil_user.Margin = New System.Windows.Forms.Padding(2)
        Photo_profil_user.Name = "Photo_profil_user"
        Photo_profil_user.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Photo_profil_user.Size = New System.Drawing.Size(116, 114)
        Photo_profil_user.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Photo_profil_user.TabIndex = 40
        Photo_profil_user.TabStop = False
        '
        'Guna2GradientButton14
        '
        Guna2GradientButton14.Anchor = System.Windows.Forms.AnchorStyles.None
        Guna2GradientButton14.BackColor = System.Drawing.Color.Transparent
        Guna2GradientButton14.BorderColor = System.Drawing.Color.DimGray
        Guna2GradientButton14.BorderRadius = 12
        Guna2Transition1.SetDecoration(Guna2GradientButton14, Guna.UI2.AnimatorNS.DecorationType.None)
        Guna2GradientButton14.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Guna2GradientButton14.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Guna2GradientButton14.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Guna2GradientButton14.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Guna2GradientButton14.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Guna2GradientButton14.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Guna2GradientButton14.FillColor2 = System.Drawing.Color.SteelBlue
        Guna2GradientButton14.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Guna2GradientButton14.ForeColor = System.Drawing.Color.White
        Guna2GradientButton14.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Guna2GradientButton14.Location = New System.Drawing.Point(51, 250)
        Guna2GradientButton14.Margin = New System.Windows.Forms.Padding(2)
        Guna2GradientButton14.Name = "Guna2GradientButton14"
        Guna2GradientButton14.PressedColor = System.Drawing.Color.Peru
        Guna2GradientButton14.Size = New System.Drawing.Size(191, 34)
        Guna2GradientButton14.TabIndex = 39
        Guna2GradientButton14.Text = "Déconnecter"
        '
        'Lab_Id_inscription
        '
        Lab_Id_inscription.Anchor = System.Windows.Forms.AnchorStyles.None
        Lab_Id_inscription.AutoSize = True
        Lab_Id_inscription.BackColor = System.Drawing.Color.Transparent
        Guna2Transition1.SetDecoration(Lab_Id_inscription, Guna.UI2.AnimatorNS.DecorationType.None)
        Lab_Id_inscription.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Lab_Id_inscription.ForeColor = System.Drawing.Color.Gainsboro
        Lab_Id_inscription.Location = New System.Drawing.Point(275, 39)
        Lab_Id_inscription.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Lab_Id_inscription.Name = "Lab_Id_inscription"
        Lab_Id_inscription.Size = New System.Drawing.Size(95, 24)
        Lab_Id_inscription.TabIndex = 25
        Lab_Id_inscription.Text = "Inscription"
        Lab_Id_inscription.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Lab_Id_inscription.Visible = False
        '
        'Lab_id_user
        '
        Lab_id_user.Anchor = System.Windows.Forms.AnchorStyles.None
        Lab_id_user.AutoSize = True
        Guna2Transition1.SetDecoration(Lab_id_user, Guna.UI2.AnimatorNS.DecorationType.None)
        Lab_id_user.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Lab_id_user.ForeColor = System.Drawing.Color.Gainsboro
        Lab_id_user.Location = New System.Drawing.Point(386, 39)
        Lab_id_user.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Lab_id_user.Name = "Lab_id_user"
        Lab_id_user.Size = New System.Drawing.Size(20, 24)
        Lab_id_user.TabIndex = 24
        Lab_id_user.Text = "0"
        Lab_id_user.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Lab_id_user.Visible = False
        '
        'Lab_annee
        '
        Lab_annee.Anchor = System.Windows.Forms.AnchorStyles.None
        Lab_annee.BackColor = System.Drawing.Color.Transparent
        Guna2Transition1.SetDecoration(Lab_annee, Guna.UI2.AnimatorNS.DecorationType.None)
        Lab_annee.Font = New System.Drawing.Font("Microsoft Sans Serif", 22.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

    End Sub

End Class
