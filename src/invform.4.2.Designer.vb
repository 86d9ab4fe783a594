Partial Class invform
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(invform))
        Me.TotalsPanel.Controls.Add(Me.Label50)
        Me.TotalsPanel.Controls.Add(Me.Label133)
        Me.TotalsPanel.Controls.Add(Me.Label132)
        Me.TotalsPanel.Controls.Add(Me.Label131)
        Me.TotalsPanel.Controls.Add(Me.Label130)
        Me.TotalsPanel.Controls.Add(Me.Label129)
        Me.TotalsPanel.Controls.Add(Me.Label128)
        Me.TotalsPanel.Controls.Add(Me.Label127)
        Me.TotalsPanel.Controls.Add(Me.Label125)
        Me.TotalsPanel.Controls.Add(Me.Label122)
        Me.TotalsPanel.Controls.Add(Me.Label121)
        Me.TotalsPanel.Controls.Add(Me.pointsLabel)
        Me.TotalsPanel.Controls.Add(Me.TotCostLabel)
        Me.TotalsPanel.Controls.Add(Me.TotMarkExLabel)
        Me.TotalsPanel.Controls.Add(Me.labsellLabel)
        Me.TotalsPanel.Controls.Add(Me.ExTaxTotLabel)
        Me.TotalsPanel.Controls.Add(Me.InvTotLabel)
        Me.TotalsPanel.Controls.Add(Me.PartPaidLabel)
        Me.TotalsPanel.Controls.Add(Me.TaxTotLabel)
        Me.TotalsPanel.Controls.Add(Me.partsellLabel)
        Me.TotalsPanel.Controls.Add(Me.OStandingLabel)
        Me.TotalsPanel.Location = New System.Drawing.Point(39, 64)
        Me.TotalsPanel.Name = "TotalsPanel"
        Me.TotalsPanel.Size = New System.Drawing.Size(323, 443)
        Me.TotalsPanel.TabIndex = 170
        Me.TotalsPanel.Tag = "Help Box."
        '
        'Label50
        '
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label50.Location = New System.Drawing.Point(118, 42)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(185, 19)
        Me.Label50.TabIndex = 191
        Me.Label50.Text = "Points on fully Paid Invoices only"
        '
        'Label133
        '
        Me.Label133.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label133.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label133.Location = New System.Drawing.Point(10, 404)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(127, 19)
        Me.Label133.TabIndex = 190
        Me.Label133.Text = "NOT PAID TOTAL"
        Me.Label133.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label132
        '
        Me.Label132.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label132.Location = New System.Drawing.Point(16, 364)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(121, 19)
        Me.Label132.TabIndex = 189
        Me.Label132.Text = "AMOUNT PAID"
        Me.Label132.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label131
        '
        Me.Label131.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label131.Location = New System.Drawing.Point(13, 322)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(124, 19)
        Me.Label131.TabIndex = 188
        Me.Label131.Text = "FULL TOTAL"
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label130
        '
        Me.Label130.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label130.Location = New System.Drawing.Point(16, 280)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(121, 19)
        Me.Label130.TabIndex = 187
        Me.Label130.Text = "Tax Total"
        Me.Label130.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label129
        '
        Me.Label129.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label129.Location = New System.Drawing.Point(16, 248)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(121, 19)
        Me.Label129.TabIndex = 186
        Me.Label129.Text = "Extax Total "
        Me.Label129.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label128
        '
        Me.Label128.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label128.Location = New System.Drawing.Point(16, 119)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(121, 19)
        Me.Label128.TabIndex = 185
        Me.Label128.Text = "Total Markup ExTax"
        Me.Label128.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label127
        '
        Me.Label127.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label127.Location = New System.Drawing.Point(16, 86)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(121, 19)
        Me.Label127.TabIndex = 184
        Me.Label127.Text = "Total Cost"
        Me.Label127.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label125
        '
        Me.Label125.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label125.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label125.Location = New System.Drawing.Point(16, 186)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(121, 19)
        Me.Label125.TabIndex = 182
        Me.Label125.Text = "Sell Labour + Tax"
        Me.Label125.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label122
        '
        Me.Label122.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label122.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label122.Location = New System.Drawing.Point(16, 154)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(121, 19)
        Me.Label122.TabIndex = 179
        Me.Label122.Text = "Sell Parts + Tax"
        Me.Label122.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label121
        '
        Me.Label121.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label121.Location = New System.Drawing.Point(5, 21)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(132, 19)
        Me.Label121.TabIndex = 178
        Me.Label121.Text = "Total Loyalty Points"
        Me.Label121.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'pointsLabel
        '
        Me.pointsLabel.BackColor = System.Drawing.Color.Cornsilk
        Me.pointsLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pointsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pointsLabel.Location = New System.Drawing.Point(143, 19)
        Me.pointsLabel.Name = "pointsLabel"
        Me.pointsLabel.Size = New System.Drawing.Size(156, 21)
        Me.pointsLabel.TabIndex = 177
        Me.pointsLabel.Text = "0"
        Me.pointsLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TotCostLabel
        '
        Me.TotCostLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TotCostLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TotCostLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotCostLabel.Location = New System.Drawing.Point(143, 86)
        Me.TotCostLabel.Name = "TotCostLabel"
        Me.TotCostLabel.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.TotCostLabel.Size = New System.Drawing.Size(156, 21)
        Me.TotCostLabel.TabIndex = 176
        Me.TotCostLabel.Text = "$0.00"
        Me.TotCostLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TotMarkExLabel
        '
        Me.TotMarkExLabel.BackColor = System.Drawing.Color.Lavender
        Me.TotMarkExLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TotMarkExLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotMarkExLabel.Location = New System.Drawing.Point(143, 119)
        Me.TotMarkExLabel.Name = "TotMarkExLabel"
        Me.TotMarkExLabel.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.TotMarkExLabel.Size = New System.Drawing.Size(156, 21)
        Me.TotMarkExLabel.TabIndex = 172
        Me.TotMarkExLabel.Text = "$0.00"
        Me.TotMarkExLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'labsellLabel
        '
        Me.labsellLabel.BackColor = System.Drawing.Color.LightCyan
        Me.labsellLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.labsellLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labsellLabel.Location = New System.Drawing.Point(143, 185)
        Me.labsellLabel.Name = "labsellLabel"
        Me.labsellLabel.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.labsellLabel.Size = New System.Drawing.Size(156, 21)
        Me.labsellLabel.TabIndex = 171
        Me.labsellLabel.Text = "$0.00"
        Me.labsellLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ExTaxTotLabel
        '
        Me.ExTaxTotLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ExTaxTotLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExTaxTotLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExTaxTotLabel.Location = New System.Drawing.Point(143, 245)
        Me.ExTaxTotLabel.Name = "ExTaxTotLabel"
        Me.ExTaxTotLabel.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.ExTaxTotLabel.Size = New System.Drawing.Size(156, 21)
        Me.ExTaxTotLabel.TabIndex = 170
        Me.ExTaxTotLabel.Text = "$0.00"
        Me.ExTaxTotLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'InvTotLabel
        '
        Me.InvTotLabel.BackColor = System.Drawing.Color.White
        Me.InvTotLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.InvTotLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InvTotLabel.Location = New System.Drawing.Point(143, 319)
        Me.InvTotLabel.Name = "InvTotLabel"
        Me.InvTotLabel.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.InvTotLabel.Size = New System.Drawing.Size(156, 21)
        Me.InvTotLabel.TabIndex = 169
        Me.InvTotLabel.Text = "$0.00"
        Me.InvTotLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PartPaidLabel
        '
        Me.PartPaidLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PartPaidLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PartPaidLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PartPaidLabel.Location = New System.Drawing.Point(143, 361)
        Me.PartPaidLabel.Name = "PartPaidLabel"
        Me.PartPaidLabel.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.PartPaidLabel.Size = New System.Drawing.Size(156, 21)
        Me.PartPaidLabel.TabIndex = 168
        Me.PartPaidLabel.Text = "$0.00"
        Me.PartPaidLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TaxTotLabel
        '
        Me.TaxTotLabel.BackColor = System.Drawing.Color.LavenderBlush
        Me.TaxTotLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TaxTotLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TaxTotLabel.Location = New System.Drawing.Point(143, 278)
        Me.TaxTotLabel.Name = "TaxTotLabel"
        Me.TaxTotLabel.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.TaxTotLabel.Size = New System.Drawing.Size(156, 21)
        Me.TaxTotLabel.TabIndex = 167
        Me.TaxTotLabel.Text = "$0.00"
        Me.TaxTotLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'partsellLabel
        '
        Me.partsellLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.partsellLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.partsellLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.partsellLabel.Location = New System.Drawing.Point(143, 152)
        Me.partsellLabel.Name = "partsellLabel"
        Me.partsellLabel.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.partsellLabel.Size = New System.Drawing.Size(156, 21)
        Me.partsellLabel.TabIndex = 166
        Me.partsellLabel.Text = "$0.00"
        Me.partsellLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OStandingLabel
        '
        Me.OStandingLabel.BackColor = System.Drawing.Color.Salmon
        Me.OStandingLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.OStandingLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OStandingLabel.Location = New System.Drawing.Point(143, 401)
        Me.OStandingLabel.Name = "OStandingLabel"
        Me.OStandingLabel.Size = New System.Drawing.Size(156, 21)
        Me.OStandingLabel.TabIndex = 165
        Me.OStandingLabel.Text = "$0.00"
        Me.OStandingLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'listBut
        '
        Me.listBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.listBut.BackColor = System.Drawing.Color.Transparent
        Me.listBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.listBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.listBut.FlatAppearance.BorderSize = 0
        Me.listBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.listBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.listBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.listBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.listBut.Image = CType(resources.GetObject("listBut.Image"), System.Drawing.Image)
        Me.listBut.Location = New System.Drawing.Point(779, 439)
        Me.listBut.Name = "listBut"
        Me.listBut.Size = New System.Drawing.Size(111, 68)
        Me.listBut.TabIndex = 4
        Me.listBut.Tag = "Click to Total Invoices as per the option set on screen."
        Me.listBut.Text = "T&otal as Selected"
        Me.listBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.listBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.listBut.UseCompatibleTextRendering = True
        Me.listBut.UseVisualStyleBackColor = False
        '
        'printBut
        '
        Me.printBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.printBut.BackColor = System.Drawing.Color.Transparent
        Me.printBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.printBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.printBut.FlatAppearance.BorderSize = 0
        Me.printBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.printBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.printBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.printBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.printBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.printBut.Image = CType(resources.GetObject("printBut.Image"), System.Drawing.Image)
        Me.printBut.Location = New System.Drawing.Point(779, 352)
        Me.printBut.Name = "printBut"
        Me.printBut.Size = New System.Drawing.Size(111, 68)
        Me.printBut.TabIndex = 3
        Me.printBut.Tag = "Click to Print Total as per Screen"
        Me.printBut.Text = "Pri&nt Totals"
        Me.printBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.printBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.printBut.UseVisualStyleBackColor = False
        '
        'ExittotBut
        '
        Me.ExittotBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ExittotBut.BackColor = System.Drawing.Color.Transparent
        Me.ExittotBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ExittotBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.ExittotBut.FlatAppearance.BorderSize = 0
        Me.ExittotBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.ExittotBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ExittotBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ExittotBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExittotBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExittotBut.Image = CType(resources.GetObject("ExittotBut.Image"), System.Drawing.Image)
        Me.ExittotBut.Location = New System.Drawing.Point(779, 86)
        Me.ExittotBut.Name = "ExittotBut"
        Me.ExittotBut.Size = New System.Drawing.Size(111, 68)
        Me.ExittotBut.TabIndex = 0
        Me.ExittotBut.Tag = "Click to return to Main Invoice menu"
        Me.ExittotBut.Text = "E&xit"
        Me.ExittotBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ExittotBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ExittotBut.UseVisualStyleBackColor = False
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(0, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(188, 2)
        Me.Label17.TabIndex = 31
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.OliveDrab
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label14.Location = New System.Drawing.Point(922, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(2, 563)
        Me.Label14.TabIndex = 30
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.OliveDrab
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(2, 563)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(922, 2)
        Me.Label15.TabIndex = 29
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(367, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(563, 2)
        Me.Label12.TabIndex = 26
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.White
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label13.Location = New System.Drawing.Point(0, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(2, 565)
        Me.Label13.TabIndex = 25
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Panel1.Controls.Add(Me.datesetPanel)
        Me.Panel1.Controls.Add(Me.noDateOpt)
        Me.Panel1.Controls.Add(Me.YOpt)
        Me.Panel1.Controls.Add(Me.MYOpt)
        Me.Panel1.Location = New System.Drawing.Point(389, 243)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(369, 73)
        Me.Panel1.TabIndex = 7
        '
        'datesetPanel
        '
        Me.datesetPanel.Controls.Add(Me.Label49)
        Me.datesetPanel.Controls.Add(Me.monBox)
        Me.datesetPanel.Controls.Add(Me.mLabel)
        Me.datesetPanel.Controls.Add(Me.YearBox)
        Me.datesetPanel.Controls.Add(Me.yLabel)
        Me.datesetPanel.Location = New System.Drawing.Point(155, 2)
        Me.datesetPanel.Name = "datesetPanel"
        Me.datesetPanel.Size = New System.Drawing.Size(198, 39)
        Me.datesetPanel.TabIndex = 0
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label49.Location = New System.Drawing.Point(31, -1)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(157, 13)
        Me.Label49.TabIndex = 203
        Me.Label49.Text = "Searches on Creation Date only"
        '
        'monBox
        '
        Me.monBox.BackColor = System.Drawing.Color.White
        Me.monBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.monBox.Location = New System.Drawing.Point(54, 13)
        Me.monBox.MaxLength = 2
        Me.monBox.Name = "monBox"
        Me.monBox.Size = New System.Drawing.Size(29, 22)
        Me.monBox.TabIndex = 172
        Me.monBox.Tag = "Enter the Month to search for in the creation date."
        Me.monBox.Text = "00"
        Me.monBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'mLabel
        '
        Me.mLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mLabel.Location = New System.Drawing.Point(5, 16)
        Me.mLabel.Name = "mLabel"
        Me.mLabel.Size = New System.Drawing.Size(48, 18)
        Me.mLabel.TabIndex = 202
        Me.mLabel.Text = "Month"
        Me.mLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'YearBox
        '
        Me.YearBox.BackColor = System.Drawing.Color.White
        Me.YearBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YearBox.Location = New System.Drawing.Point(123, 13)
        Me.YearBox.MaxLength = 4
        Me.YearBox.Name = "YearBox"
        Me.YearBox.Size = New System.Drawing.Size(53, 22)
        Me.YearBox.TabIndex = 200
        Me.YearBox.Tag = "Enter the Year to search for in the creation date."
        Me.YearBox.Text = "0000"
        Me.YearBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'yLabel
        '
        Me.yLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.yLabel.Location = New System.Drawing.Point(36, 15)
        Me.yLabel.Name = "yLabel"
        Me.yLabel.Size = New System.Drawing.Size(87, 18)
        Me.yLabel.TabIndex = 201
        Me.yLabel.Text = "Year"
        Me.yLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'noDateOpt
        '
        Me.noDateOpt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.noDateOpt.AutoSize = True
        Me.noDateOpt.Checked = True
        Me.noDateOpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.noDateOpt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.noDateOpt.Location = New System.Drawing.Point(18, 16)
        Me.noDateOpt.Name = "noDateOpt"
        Me.noDateOpt.Size = New System.Drawing.Size(139, 20)
        Me.noDateOpt.TabIndex = 0
        Me.noDateOpt.TabStop = True
        Me.noDateOpt.Tag = "Select this option to not search by date. "
        Me.noDateOpt.Text = "No &Date Searching"
        Me.noDateOpt.UseVisualStyleBackColor = True
        '
        'YOpt
        '
        Me.YOpt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.YOpt.AutoSize = True
        Me.YOpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YOpt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.YOpt.Location = New System.Drawing.Point(188, 42)
        Me.YOpt.Name = "YOpt"
        Me.YOpt.Size = New System.Drawing.Size(126, 20)
        Me.YOpt.TabIndex = 2
        Me.YOpt.Tag = "Select this option to Total only in 1 Tax Year "
        Me.YOpt.Text = "Find in &Year Only"
        Me.YOpt.UseVisualStyleBackColor = True
        '
        'MYOpt
        '
        Me.MYOpt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MYOpt.AutoSize = True
        Me.MYOpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MYOpt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MYOpt.Location = New System.Drawing.Point(18, 42)
        Me.MYOpt.Name = "MYOpt"
        Me.MYOpt.Size = New System.Drawing.Size(150, 20)
        Me.MYOpt.TabIndex = 1
        Me.MYOpt.Tag = "Select this option to total only 1 months Invoices."
        Me.MYOpt.Text = "Find in &Month && Year "
        Me.MYOpt.UseVisualStyleBackColor = True
        '
        'setupPanel
        '
        Me.setupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.setupPanel.BackgroundImage = CType(resources.GetObject("setupPanel.BackgroundImage"), System.Drawing.Image)
        Me.setupPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.setupPanel.Controls.Add(Me.WeightCk)
        Me.setupPanel.Controls.Add(Me.TotInvBox)
        Me.setupPanel.Controls.Add(Me.Label16)
        Me.setupPanel.Controls.Add(Me.PointsBox)
        Me.setupPanel.Controls.Add(Me.buildAskCk)
        Me.setupPanel.Controls.Add(Me.defaultTaxBox)
        Me.setupPanel.Controls.Add(Me.SoundCk)
        Me.setupPanel.Controls.Add(Me.DelLastInvbut)
        Me.setupPanel.Controls.Add(Me.posBut)
        Me.setupPanel.Controls.Add(Me.loadLastBut)
        Me.setupPanel.Controls.Add(Me.DockPrintCk)
        Me.setupPanel.Controls.Add(Me.PrintSetBut)
        Me.setupPanel.Controls.Add(Me.okBut)
        Me.setupPanel.Controls.Add(Me.lettHeadBut)
        Me.setupPanel.Controls.Add(Me.CodeOnInvCk)
        Me.setupPanel.Controls.Add(Me.SpareOnInvCk)
        Me.setupPanel.Controls.Add(Me.CodeBox)
        Me.setupPanel.Controls.Add(Me.SpareBox)
        Me.setupPanel.Controls.Add(Me.Label45)
        Me.setupPanel.Controls.Add(Me.Label46)
        Me.setupPanel.Controls.Add(Me.JobBox)
        Me.setupPanel.Controls.Add(Me.orderBox)
        Me.setupPanel.Controls.Add(Me.Label43)
        Me.setupPanel.Controls.Add(Me.Label44)
        Me.setupPanel.Controls.Add(Me.ShowPrintOnlyCk)
        Me.setupPanel.Controls.Add(Me.daysOldBox)
        Me.setupPanel.Controls.Add(Me.PaidOnStateCk)
        Me.setupPanel.Controls.Add(Me.Label42)
        Me.setupPanel.Controls.Add(Me.AutoTaxRateCk)
        Me.setupPanel.Controls.Add(Me.FourDecCk)
        Me.setupPanel.Controls.Add(Me.FiveCentCk)
        Me.setupPanel.Controls.Add(Me.GstCk)
        Me.setupPanel.Controls.Add(Me.HireBox)
        Me.setupPanel.Controls.Add(Me.LaybuyBox)
        Me.setupPanel.Controls.Add(Me.Label40)
        Me.setupPanel.Controls.Add(Me.Label41)
        Me.setupPanel.Controls.Add(Me.EstBox)
        Me.setupPanel.Controls.Add(Me.QuoteBox)
        Me.setupPanel.Controls.Add(Me.Label38)
        Me.setupPanel.Controls.Add(Me.Label39)
        Me.setupPanel.Controls.Add(Me.StatementBox)
        Me.setupPanel.Controls.Add(Me.OverdueBox)
        Me.setupPanel.Controls.Add(Me.Label36)
        Me.setupPanel.Controls.Add(Me.Label37)
        Me.setupPanel.Controls.Add(Me.PaidBox)
        Me.setupPanel.Controls.Add(Me.notpaidBox)
        Me.setupPanel.Controls.Add(Me.Label34)
        Me.setupPanel.Controls.Add(Me.Label35)
        Me.setupPanel.Controls.Add(Me.noteBox2)
        Me.setupPanel.Controls.Add(Me.noteBox1)
        Me.setupPanel.Controls.Add(Me.Label27)
        Me.setupPanel.Controls.Add(Me.Label26)
        Me.setupPanel.Controls.Add(Me.emailCk)
        Me.setupPanel.Controls.Add(Me.Label7)
        Me.setupPanel.Controls.Add(Me.Label6)
        Me.setupPanel.Controls.Add(Me.Label5)
        Me.setupPanel.Controls.Add(Me.Label4)
        Me.setupPanel.Controls.Add(Me.Label3)
        Me.setupPanel.Controls.Add(Me.Label48)
        Me.setupPanel.Controls.Add(Me.Label58)
        Me.setupPanel.Controls.Add(Me.Label59)
        Me.setupPanel.Controls.Add(Me.sermanCk)
        Me.setupPanel.Controls.Add(Me.RepNoPrtCk)
        Me.setupPanel.Location = New System.Drawing.Point(37, 115)
        Me.setupPanel.Name = "setupPanel"
        Me.setupPanel.Size = New System.Drawing.Size(924, 541)
        Me.setupPanel.TabIndex = 12
        Me.setupPanel.Tag = "ExampleWare Software  0400000000    info@exampleware.example"
        Me.setupPanel.Visible = False
        '
        'WeightCk
        '
        Me.WeightCk.AutoSize = True
        Me.WeightCk.BackColor = System.Drawing.Color.Transparent
        Me.WeightCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WeightCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.WeightCk.Location = New System.Drawing.Point(177, 173)
        Me.WeightCk.Name = "WeightCk"
        Me.WeightCk.Size = New System.Drawing.Size(203, 19)
        Me.WeightCk.TabIndex = 9
        Me.WeightCk.Tag = "Tick to Calculate Weight & Cubic Meters ( Turn Off if not using Weights )"
        Me.WeightCk.Text = "Calc Weight & Cubic Meters (Off)"
        Me.WeightCk.UseMnemonic = False
        Me.WeightCk.UseVisualStyleBackColor = False
        '
        'TotInvBox
        '
        Me.TotInvBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotInvBox.Location = New System.Drawing.Point(30, 34)
        Me.TotInvBox.MaxLength = 4
        Me.TotInvBox.Name = "TotInvBox"
        Me.TotInvBox.Size = New System.Drawing.Size(60, 21)
        Me.TotInvBox.TabIndex = 1
        Me.TotInvBox.Tag = "Enter the amount of invoices Per book you wish to have 100 to 9999"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(28, 10)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(752, 15)
        Me.Label16.TabIndex = 150
        Me.Label16.Text = "NOTE : Some Changes may not take place until Invoicing is restarted..         Payme" &
    "nt options are set from within the Letter Head Designer. "
        '
        'PointsBox
        '
        Me.PointsBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PointsBox.Location = New System.Drawing.Point(158, 305)
        Me.PointsBox.MaxLength = 1
        Me.PointsBox.Name = "PointsBox"
        Me.PointsBox.Size = New System.Drawing.Size(32, 21)
        Me.PointsBox.TabIndex = 16
        Me.PointsBox.Tag = "Enter the number of Point per Dollar as a Default Minimum for all Invoice Lines."
        '
        'defaultTaxBox
        '
        Me.defaultTaxBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.defaultTaxBox.Location = New System.Drawing.Point(237, 115)
        Me.defaultTaxBox.MaxLength = 4
        Me.defaultTaxBox.Name = "defaultTaxBox"
        Me.defaultTaxBox.Size = New System.Drawing.Size(41, 21)
        Me.defaultTaxBox.TabIndex = 6
        Me.defaultTaxBox.Tag = "Enter the Tax Rate Percentage (number only)"
        Me.defaultTaxBox.Text = "10"
        Me.defaultTaxBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SoundCk
        '
        Me.SoundCk.AutoSize = True
        Me.SoundCk.BackColor = System.Drawing.Color.Transparent
        Me.SoundCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SoundCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SoundCk.Location = New System.Drawing.Point(269, 36)
        Me.SoundCk.Name = "SoundCk"
        Me.SoundCk.Size = New System.Drawing.Size(111, 19)
        Me.SoundCk.TabIndex = 2
        Me.SoundCk.Tag = "Tick to Turn Sounds Off."
        Me.SoundCk.Text = "Turn Sound Off."
        Me.SoundCk.UseVisualStyleBackColor = False
        '
        'DelLastInvbut
        '
        Me.DelLastInvbut.BackColor = System.Drawing.Color.Transparent
        Me.DelLastInvbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.DelLastInvbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.DelLastInvbut.FlatAppearance.BorderSize = 0
        Me.DelLastInvbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.DelLastInvbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.DelLastInvbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DelLastInvbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DelLastInvbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DelLastInvbut.Image = CType(resources.GetObject("DelLastInvbut.Image"), System.Drawing.Image)
        Me.DelLastInvbut.Location = New System.Drawing.Point(456, 442)
        Me.DelLastInvbut.Name = "DelLastInvbut"
        Me.DelLastInvbut.Size = New System.Drawing.Size(100, 70)
        Me.DelLastInvbut.TabIndex = 37
        Me.DelLastInvbut.Tag = "Click to Delete the a Invoice from the Program."
        Me.DelLastInvbut.Text = "&Delete a Invoice"
        Me.DelLastInvbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.DelLastInvbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.DelLastInvbut.UseVisualStyleBackColor = False
        '
        'posBut
        '
        Me.posBut.Location = New System.Drawing.Point(220, 55)
        Me.posBut.Name = "posBut"
        Me.posBut.Size = New System.Drawing.Size(134, 31)
        Me.posBut.TabIndex = 19
        Me.posBut.Tag = "Click to setup port setting for Docket Printer and Cash Draw."
        Me.posBut.Text = "POS Hardware Setups"
        Me.posBut.UseVisualStyleBackColor = True
        '
        'loadLastBut
        '
        Me.loadLastBut.BackColor = System.Drawing.Color.Transparent
        Me.loadLastBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.loadLastBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.loadLastBut.FlatAppearance.BorderSize = 0
        Me.loadLastBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.loadLastBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.loadLastBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.loadLastBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.loadLastBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.loadLastBut.Image = CType(resources.GetObject("loadLastBut.Image"), System.Drawing.Image)
        Me.loadLastBut.Location = New System.Drawing.Point(343, 442)
        Me.loadLastBut.Name = "loadLastBut"
        Me.loadLastBut.Size = New System.Drawing.Size(100, 70)
        Me.loadLastBut.TabIndex = 38
        Me.loadLastBut.Tag = "Click to Load the last saved settings, this will change the settings in all secti" &
    "ons of ExampleWare.  "
        Me.loadLastBut.Text = "&Load Last Saved Settings"
        Me.loadLastBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.loadLastBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.loadLastBut.UseVisualStyleBackColor = False
        '
        'DockPrintCk
        '
        Me.DockPrintCk.AutoSize = True
        Me.DockPrintCk.BackColor = System.Drawing.Color.Transparent
        Me.DockPrintCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DockPrintCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DockPrintCk.Location = New System.Drawing.Point(30, 62)
        Me.DockPrintCk.Name = "DockPrintCk"
        Me.DockPrintCk.Size = New System.Drawing.Size(191, 19)
        Me.DockPrintCk.TabIndex = 3
        Me.DockPrintCk.Tag = "Tick to print all Invoices to the Docket Printer "
        Me.DockPrintCk.Text = "Print Invoices to Docket Printer"
        Me.DockPrintCk.UseVisualStyleBackColor = False
        '
        'PrintSetBut
        '
        Me.PrintSetBut.BackColor = System.Drawing.Color.Transparent
        Me.PrintSetBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PrintSetBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.PrintSetBut.FlatAppearance.BorderSize = 0
        Me.PrintSetBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.PrintSetBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.PrintSetBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PrintSetBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintSetBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PrintSetBut.Image = CType(resources.GetObject("PrintSetBut.Image"), System.Drawing.Image)
        Me.PrintSetBut.Location = New System.Drawing.Point(682, 442)
        Me.PrintSetBut.Name = "PrintSetBut"
        Me.PrintSetBut.Size = New System.Drawing.Size(100, 70)
        Me.PrintSetBut.TabIndex = 35
        Me.PrintSetBut.Tag = "Click to Select the printer and it's setting."
        Me.PrintSetBut.Text = "Pri&nter Setup"
        Me.PrintSetBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PrintSetBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PrintSetBut.UseVisualStyleBackColor = False
        '
        'okBut
        '
        Me.okBut.BackColor = System.Drawing.Color.Transparent
        Me.okBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.okBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.okBut.FlatAppearance.BorderSize = 0
        Me.okBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.okBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.okBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.okBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.okBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.okBut.Image = CType(resources.GetObject("okBut.Image"), System.Drawing.Image)
        Me.okBut.Location = New System.Drawing.Point(795, 442)
        Me.okBut.Name = "okBut"
        Me.okBut.Size = New System.Drawing.Size(100, 70)
        Me.okBut.TabIndex = 0
        Me.okBut.Tag = "Click to return to main screen and save. "
        Me.okBut.Text = "&Ok Save"
        Me.okBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.okBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.okBut.UseVisualStyleBackColor = False
        '
        'lettHeadBut
        '
        Me.lettHeadBut.BackColor = System.Drawing.Color.Transparent
        Me.lettHeadBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.lettHeadBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lettHeadBut.FlatAppearance.BorderSize = 0
        Me.lettHeadBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lettHeadBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.lettHeadBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lettHeadBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lettHeadBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lettHeadBut.Image = CType(resources.GetObject("lettHeadBut.Image"), System.Drawing.Image)
        Me.lettHeadBut.Location = New System.Drawing.Point(569, 442)
        Me.lettHeadBut.Name = "lettHeadBut"
        Me.lettHeadBut.Size = New System.Drawing.Size(100, 70)
        Me.lettHeadBut.TabIndex = 36
        Me.lettHeadBut.Tag = "Click to show  and edit your letter head."
        Me.lettHeadBut.Text = "Letter &Head"
        Me.lettHeadBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lettHeadBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.lettHeadBut.UseVisualStyleBackColor = False
        '
        'CodeOnInvCk
        '
        Me.CodeOnInvCk.AutoSize = True
        Me.CodeOnInvCk.BackColor = System.Drawing.Color.Transparent
        Me.CodeOnInvCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodeOnInvCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CodeOnInvCk.Location = New System.Drawing.Point(158, 504)
        Me.CodeOnInvCk.Name = "CodeOnInvCk"
        Me.CodeOnInvCk.Size = New System.Drawing.Size(163, 19)
        Me.CodeOnInvCk.TabIndex = 24
        Me.CodeOnInvCk.Tag = "Tick to Print the code field on the Invoice ect."
        Me.CodeOnInvCk.Text = "Print Code field on forms."
        Me.CodeOnInvCk.UseVisualStyleBackColor = False
        '
        'SpareOnInvCk
        '
        Me.SpareOnInvCk.AutoSize = True
        Me.SpareOnInvCk.BackColor = System.Drawing.Color.Transparent
        Me.SpareOnInvCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SpareOnInvCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SpareOnInvCk.Location = New System.Drawing.Point(158, 459)
        Me.SpareOnInvCk.Name = "SpareOnInvCk"
        Me.SpareOnInvCk.Size = New System.Drawing.Size(167, 19)
        Me.SpareOnInvCk.TabIndex = 22
        Me.SpareOnInvCk.Tag = "Tick to Print the code field on the Invoice ect."
        Me.SpareOnInvCk.Text = "Print Spare field on forms."
        Me.SpareOnInvCk.UseVisualStyleBackColor = False
        '
        'CodeBox
        '
        Me.CodeBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodeBox.Location = New System.Drawing.Point(158, 481)
        Me.CodeBox.MaxLength = 60
        Me.CodeBox.Name = "CodeBox"
        Me.CodeBox.Size = New System.Drawing.Size(157, 21)
        Me.CodeBox.TabIndex = 23
        Me.CodeBox.Tag = "Enter a new Name for the Code field if you wish to rename the field."
        '
        'SpareBox
        '
        Me.SpareBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SpareBox.Location = New System.Drawing.Point(158, 436)
        Me.SpareBox.MaxLength = 60
        Me.SpareBox.Name = "SpareBox"
        Me.SpareBox.Size = New System.Drawing.Size(157, 21)
        Me.SpareBox.TabIndex = 21
        Me.SpareBox.Tag = "Enter a new Name for the Spare field if you wish to rename the field."
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label45.Location = New System.Drawing.Point(20, 484)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(138, 15)
        Me.Label45.TabIndex = 20
        Me.Label45.Text = "Rename Code Field."
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label46.Location = New System.Drawing.Point(18, 439)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(143, 15)
        Me.Label46.TabIndex = 17
        Me.Label46.Text = "Rename Spare Field."
        '
        'JobBox
        '
        Me.JobBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JobBox.Location = New System.Drawing.Point(158, 394)
        Me.JobBox.MaxLength = 60
        Me.JobBox.Name = "JobBox"
        Me.JobBox.Size = New System.Drawing.Size(157, 21)
        Me.JobBox.TabIndex = 20
        Me.JobBox.Tag = "Enter a new Name for the Job field if you wish to rename the field."
        '
        'orderBox
        '
        Me.orderBox.AcceptsReturn = True
        Me.orderBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.orderBox.Location = New System.Drawing.Point(158, 353)
        Me.orderBox.MaxLength = 60
        Me.orderBox.Name = "orderBox"
        Me.orderBox.Size = New System.Drawing.Size(157, 21)
        Me.orderBox.TabIndex = 19
        Me.orderBox.Tag = "Enter a new Name for the Order field if you wish to rename the field."
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label43.Location = New System.Drawing.Point(19, 397)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(132, 15)
        Me.Label43.TabIndex = 15
        Me.Label43.Text = "Rename Job Field. "
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label44.Location = New System.Drawing.Point(18, 356)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(141, 15)
        Me.Label44.TabIndex = 13
        Me.Label44.Text = "Rename Order Field."
        '
        'ShowPrintOnlyCk
        '
        Me.ShowPrintOnlyCk.AutoSize = True
        Me.ShowPrintOnlyCk.BackColor = System.Drawing.Color.Transparent
        Me.ShowPrintOnlyCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShowPrintOnlyCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ShowPrintOnlyCk.Location = New System.Drawing.Point(30, 229)
        Me.ShowPrintOnlyCk.Name = "ShowPrintOnlyCk"
        Me.ShowPrintOnlyCk.Size = New System.Drawing.Size(321, 19)
        Me.ShowPrintOnlyCk.TabIndex = 11
        Me.ShowPrintOnlyCk.Tag = "Tick to  Show printed Invoices only on Statements and Aged lists. "
        Me.ShowPrintOnlyCk.Text = "Show Printed Invoices Only on Statements && Aged list. "
        Me.ShowPrintOnlyCk.UseVisualStyleBackColor = False
        '
        'daysOldBox
        '
        Me.daysOldBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.daysOldBox.Location = New System.Drawing.Point(259, 256)
        Me.daysOldBox.MaxLength = 2
        Me.daysOldBox.Name = "daysOldBox"
        Me.daysOldBox.Size = New System.Drawing.Size(32, 21)
        Me.daysOldBox.TabIndex = 13
        Me.daysOldBox.Tag = "Enter the number of days old to show paid Invoices on Statements."
        '
        'PaidOnStateCk
        '
        Me.PaidOnStateCk.AutoSize = True
        Me.PaidOnStateCk.BackColor = System.Drawing.Color.Transparent
        Me.PaidOnStateCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PaidOnStateCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PaidOnStateCk.Location = New System.Drawing.Point(30, 257)
        Me.PaidOnStateCk.Name = "PaidOnStateCk"
        Me.PaidOnStateCk.Size = New System.Drawing.Size(319, 19)
        Me.PaidOnStateCk.TabIndex = 12
        Me.PaidOnStateCk.Tag = "Click to Show paid invoices on statements up to  so many ?? Day old."
        Me.PaidOnStateCk.Text = "Put paid Invoices on Statements up to               Day old."
        Me.PaidOnStateCk.UseVisualStyleBackColor = False
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
    End Sub

End Class
