Partial Class invform
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(invform))
        Me.Panel1.Controls.Add(Me.noDateOpt)
        Me.Panel1.Controls.Add(Me.YOpt)
        Me.Panel1.Controls.Add(Me.MYOpt)
        Me.Panel1.Location = New System.Drawing.Point(389, 243)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(369, 73)
        Me.Panel1.TabIndex = 7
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
        Me.setupPanel.Tag = "GarroNex Software  0400000000    info@garronex.example"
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
        Me.Label16.Text = "NOTE : Some Changes may not take place until Invoicing is restarted..         Paym" & _
    "ent options are set from within the Letter Head Designer. "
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
        Me.loadLastBut.Tag = "Click to Load the last saved settings, this will change the settings in all secti" & _
    "ons of BW.  "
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
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label42.Location = New System.Drawing.Point(402, 405)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(55, 15)
        Me.Label42.TabIndex = 121
        Me.Label42.Text = "Estimate"
        '
        'AutoTaxRateCk
        '
        Me.AutoTaxRateCk.AutoSize = True
        Me.AutoTaxRateCk.BackColor = System.Drawing.Color.Transparent
        Me.AutoTaxRateCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoTaxRateCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AutoTaxRateCk.Location = New System.Drawing.Point(30, 117)
        Me.AutoTaxRateCk.Name = "AutoTaxRateCk"
        Me.AutoTaxRateCk.Size = New System.Drawing.Size(350, 19)
        Me.AutoTaxRateCk.TabIndex = 5
        Me.AutoTaxRateCk.Tag = "Tick to Automatically put Tax rate in Tax column if a Rate is not typed in, You m" & _
    "ust enter 0 for No GST. "
        Me.AutoTaxRateCk.Text = "Automatically put Default Tax rate                  in Tax column.   "
        Me.AutoTaxRateCk.UseVisualStyleBackColor = False
        '
        'FourDecCk
        '
        Me.FourDecCk.AutoSize = True
        Me.FourDecCk.BackColor = System.Drawing.Color.Transparent
        Me.FourDecCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FourDecCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FourDecCk.Location = New System.Drawing.Point(30, 201)
        Me.FourDecCk.Name = "FourDecCk"
        Me.FourDecCk.Size = New System.Drawing.Size(293, 19)
        Me.FourDecCk.TabIndex = 10
        Me.FourDecCk.Tag = "Tick to Total ExTax Amounts to 4 decimal places .  Always Tick with G.S.T.)"
        Me.FourDecCk.Text = "Total ExTax to 4 decimal places (Tick with G.S.T.)"
        Me.FourDecCk.UseVisualStyleBackColor = False
        '
        'FiveCentCk
        '
        Me.FiveCentCk.AutoSize = True
        Me.FiveCentCk.BackColor = System.Drawing.Color.Transparent
        Me.FiveCentCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FiveCentCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FiveCentCk.Location = New System.Drawing.Point(30, 173)
        Me.FiveCentCk.Name = "FiveCentCk"
        Me.FiveCentCk.Size = New System.Drawing.Size(147, 19)
        Me.FiveCentCk.TabIndex = 8
        Me.FiveCentCk.Tag = "Tick to Round the total of the Invoice to 5 cents."
        Me.FiveCentCk.Text = "Round total to 5 cents."
        Me.FiveCentCk.UseVisualStyleBackColor = False
        '
        'GstCk
        '
        Me.GstCk.AutoSize = True
        Me.GstCk.BackColor = System.Drawing.Color.Transparent
        Me.GstCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GstCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GstCk.Location = New System.Drawing.Point(30, 89)
        Me.GstCk.Name = "GstCk"
        Me.GstCk.Size = New System.Drawing.Size(350, 19)
        Me.GstCk.TabIndex = 4
        Me.GstCk.Tag = "Tick to use G.S.T = Tax on sell Price OR Untick for Sales Tax = Tax on Buy Price"
        Me.GstCk.Text = "G.S.Tax = Tax on sell Price  OR  Untick for Tax on Buy Price."
        Me.GstCk.UseVisualStyleBackColor = False
        '
        'HireBox
        '
        Me.HireBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HireBox.Location = New System.Drawing.Point(485, 197)
        Me.HireBox.MaxLength = 60
        Me.HireBox.Name = "HireBox"
        Me.HireBox.Size = New System.Drawing.Size(411, 21)
        Me.HireBox.TabIndex = 29
        Me.HireBox.Tag = "Click to enter a 2nd message you would like to print on your remittance."
        '
        'LaybuyBox
        '
        Me.LaybuyBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaybuyBox.Location = New System.Drawing.Point(485, 156)
        Me.LaybuyBox.MaxLength = 60
        Me.LaybuyBox.Name = "LaybuyBox"
        Me.LaybuyBox.Size = New System.Drawing.Size(411, 21)
        Me.LaybuyBox.TabIndex = 28
        Me.LaybuyBox.Tag = "Click to enter any message you would like to print on your remittance."
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label40.Location = New System.Drawing.Point(397, 200)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(76, 15)
        Me.Label40.TabIndex = 110
        Me.Label40.Text = "Hire Notpaid"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label41.Location = New System.Drawing.Point(390, 159)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(87, 15)
        Me.Label41.TabIndex = 109
        Me.Label41.Text = "Lay by Notpaid"
        '
        'EstBox
        '
        Me.EstBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EstBox.Location = New System.Drawing.Point(485, 402)
        Me.EstBox.MaxLength = 60
        Me.EstBox.Name = "EstBox"
        Me.EstBox.Size = New System.Drawing.Size(411, 21)
        Me.EstBox.TabIndex = 34
        Me.EstBox.Tag = "Click to enter a 2nd message you would like to print on your remittance."
        '
        'QuoteBox
        '
        Me.QuoteBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QuoteBox.Location = New System.Drawing.Point(485, 361)
        Me.QuoteBox.MaxLength = 60
        Me.QuoteBox.Name = "QuoteBox"
        Me.QuoteBox.Size = New System.Drawing.Size(411, 21)
        Me.QuoteBox.TabIndex = 33
        Me.QuoteBox.Tag = "Click to enter any message you would like to print on your remittance."
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label38.Location = New System.Drawing.Point(91, 37)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(169, 15)
        Me.Label38.TabIndex = 106
        Me.Label38.Text = "Invoices Per Book 100 - 9999 "
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label39.Location = New System.Drawing.Point(402, 358)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(62, 30)
        Me.Label39.TabIndex = 105
        Me.Label39.Text = "Quote & " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ProForma"
        Me.Label39.UseMnemonic = False
        '
        'StatementBox
        '
        Me.StatementBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatementBox.Location = New System.Drawing.Point(485, 320)
        Me.StatementBox.MaxLength = 60
        Me.StatementBox.Name = "StatementBox"
        Me.StatementBox.Size = New System.Drawing.Size(411, 21)
        Me.StatementBox.TabIndex = 32
        Me.StatementBox.Tag = "Click to enter a 2nd message you would like to print on your remittance."
        '
        'OverdueBox
        '
        Me.OverdueBox.AcceptsReturn = True
        Me.OverdueBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OverdueBox.Location = New System.Drawing.Point(485, 279)
        Me.OverdueBox.MaxLength = 60
        Me.OverdueBox.Name = "OverdueBox"
        Me.OverdueBox.Size = New System.Drawing.Size(411, 21)
        Me.OverdueBox.TabIndex = 31
        Me.OverdueBox.Tag = "Click to enter any message you would like to print on your remittance."
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label36.Location = New System.Drawing.Point(402, 323)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(63, 15)
        Me.Label36.TabIndex = 102
        Me.Label36.Text = "Statement"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label37.Location = New System.Drawing.Point(399, 282)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(74, 15)
        Me.Label37.TabIndex = 101
        Me.Label37.Text = "Overdue Inv."
        '
        'PaidBox
        '
        Me.PaidBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PaidBox.Location = New System.Drawing.Point(486, 238)
        Me.PaidBox.MaxLength = 60
        Me.PaidBox.Name = "PaidBox"
        Me.PaidBox.Size = New System.Drawing.Size(411, 21)
        Me.PaidBox.TabIndex = 30
        Me.PaidBox.Tag = "Click to enter a 2nd message you would like to print on your remittance."
        '
        'notpaidBox
        '
        Me.notpaidBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.notpaidBox.Location = New System.Drawing.Point(485, 115)
        Me.notpaidBox.MaxLength = 60
        Me.notpaidBox.Name = "notpaidBox"
        Me.notpaidBox.Size = New System.Drawing.Size(411, 21)
        Me.notpaidBox.TabIndex = 27
        Me.notpaidBox.Tag = "Click to enter any message you would like to print on your remittance."
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(395, 241)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(83, 15)
        Me.Label34.TabIndex = 98
        Me.Label34.Text = "Paid / Receipt"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(390, 118)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(91, 15)
        Me.Label35.TabIndex = 97
        Me.Label35.Text = "Invoice Notpaid"
        '
        'noteBox2
        '
        Me.noteBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.noteBox2.Location = New System.Drawing.Point(485, 74)
        Me.noteBox2.MaxLength = 60
        Me.noteBox2.Name = "noteBox2"
        Me.noteBox2.Size = New System.Drawing.Size(411, 21)
        Me.noteBox2.TabIndex = 26
        Me.noteBox2.Tag = "Click to enter a 2nd message you would like to print on your remittance."
        '
        'noteBox1
        '
        Me.noteBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.noteBox1.Location = New System.Drawing.Point(486, 33)
        Me.noteBox1.MaxLength = 60
        Me.noteBox1.Name = "noteBox1"
        Me.noteBox1.Size = New System.Drawing.Size(411, 21)
        Me.noteBox1.TabIndex = 25
        Me.noteBox1.Tag = "Click to enter any message you would like to print on your remittance."
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(390, 77)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(90, 15)
        Me.Label27.TabIndex = 94
        Me.Label27.Text = "Message No 2."
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(390, 36)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(90, 15)
        Me.Label26.TabIndex = 93
        Me.Label26.Text = "Message No 1."
        '
        'emailCk
        '
        Me.emailCk.AutoSize = True
        Me.emailCk.BackColor = System.Drawing.Color.Transparent
        Me.emailCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.emailCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.emailCk.Location = New System.Drawing.Point(30, 145)
        Me.emailCk.Name = "emailCk"
        Me.emailCk.Size = New System.Drawing.Size(328, 19)
        Me.emailCk.TabIndex = 7
        Me.emailCk.Tag = "Click to use Microsoft Outlook to email rather than GarroNex internal emailer"
        Me.emailCk.Text = "Email using Outlook not GarroNex.  (Default is unticked)"
        Me.emailCk.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(373, 2)
        Me.Label7.TabIndex = 24
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(552, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(375, 2)
        Me.Label6.TabIndex = 23
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(2, 539)
        Me.Label5.TabIndex = 22
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label4.Location = New System.Drawing.Point(922, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(2, 539)
        Me.Label4.TabIndex = 21
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label3.Location = New System.Drawing.Point(0, 539)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(924, 2)
        Me.Label3.TabIndex = 20
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label48.Location = New System.Drawing.Point(30, 308)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(334, 15)
        Me.Label48.TabIndex = 15
        Me.Label48.Tag = "Enter the number of Point per Dollar as a Default Minimum for all Invoice Lines. "
        Me.Label48.Text = "Points Per Dollar 1-9                  Default Minimum for all lines."
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label58.Location = New System.Drawing.Point(33, 374)
        Me.Label58.Name = "Label58"
    End Sub

End Class
