Partial Class invform
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(invform))
        '
        'mainExitbut
        '
        Me.mainExitbut.Tag = "Click to Exit Invoicing / Statements"
        Me.mainExitbut.Text = "  E&xit Invoicing"
        Me.mainExitbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.mainExitbut.UseVisualStyleBackColor = False
        '
        'agepayBut
        '
        Me.agepayBut.BackColor = System.Drawing.Color.Transparent
        Me.agepayBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.agepayBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.agepayBut.FlatAppearance.BorderSize = 0
        Me.agepayBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.agepayBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.agepayBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.agepayBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.agepayBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.agepayBut.Image = CType(resources.GetObject("agepayBut.Image"), System.Drawing.Image)
        Me.agepayBut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.agepayBut.Location = New System.Drawing.Point(37, 399)
        Me.agepayBut.Name = "agepayBut"
        Me.agepayBut.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.agepayBut.Size = New System.Drawing.Size(278, 47)
        Me.agepayBut.TabIndex = 5
        Me.agepayBut.Tag = "Click to view aging of  Invoices for Statements."
        Me.agepayBut.Text = "   &6  Aged Invoices and Statements"
        Me.agepayBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.agepayBut.UseVisualStyleBackColor = False
        '
        'menupanel
        '
        Me.menupanel.BackColor = System.Drawing.Color.Transparent
        Me.menupanel.Controls.Add(Me.menuBut)
        Me.menupanel.Controls.Add(Me.memoBut)
        Me.menupanel.Controls.Add(Me.wagesBut)
        Me.menupanel.Controls.Add(Me.creditorsbut)
        Me.menupanel.Controls.Add(Me.abkbut)
        Me.menupanel.Controls.Add(Me.calcubut)
        Me.menupanel.Controls.Add(Me.lettbut)
        Me.menupanel.Controls.Add(Me.pointbut)
        Me.menupanel.Controls.Add(Me.ordbut)
        Me.menupanel.Controls.Add(Me.pricebut)
        Me.menupanel.Controls.Add(Me.phonebut)
        Me.menupanel.Controls.Add(Me.diraybut)
        Me.menupanel.ForeColor = System.Drawing.Color.Peru
        Me.menupanel.Location = New System.Drawing.Point(215, 472)
        Me.menupanel.Name = "menupanel"
        Me.menupanel.Size = New System.Drawing.Size(495, 54)
        Me.menupanel.TabIndex = 16
        '
        'menuBut
        '
        Me.menuBut.BackColor = System.Drawing.Color.Transparent
        Me.menuBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.menuBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.menuBut.FlatAppearance.BorderSize = 0
        Me.menuBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.menuBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.menuBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.menuBut.Image = CType(resources.GetObject("menuBut.Image"), System.Drawing.Image)
        Me.menuBut.Location = New System.Drawing.Point(451, 11)
        Me.menuBut.Name = "menuBut"
        Me.menuBut.Size = New System.Drawing.Size(34, 32)
        Me.menuBut.TabIndex = 12
        Me.menuBut.Tag = "Click to load the Main Memu "
        Me.menuBut.UseVisualStyleBackColor = False
        '
        'memoBut
        '
        Me.memoBut.BackColor = System.Drawing.Color.Transparent
        Me.memoBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.memoBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.memoBut.FlatAppearance.BorderSize = 0
        Me.memoBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.memoBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.memoBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.memoBut.Image = CType(resources.GetObject("memoBut.Image"), System.Drawing.Image)
        Me.memoBut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.memoBut.Location = New System.Drawing.Point(10, 11)
        Me.memoBut.Name = "memoBut"
        Me.memoBut.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.memoBut.Size = New System.Drawing.Size(34, 32)
        Me.memoBut.TabIndex = 0
        Me.memoBut.Tag = "Click to load Memo Mail"
        Me.memoBut.UseVisualStyleBackColor = False
        '
        'wagesBut
        '
        Me.wagesBut.BackColor = System.Drawing.Color.Transparent
        Me.wagesBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.wagesBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.wagesBut.FlatAppearance.BorderSize = 0
        Me.wagesBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.wagesBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.wagesBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.wagesBut.Image = CType(resources.GetObject("wagesBut.Image"), System.Drawing.Image)
        Me.wagesBut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.wagesBut.Location = New System.Drawing.Point(331, 11)
        Me.wagesBut.Name = "wagesBut"
        Me.wagesBut.Size = New System.Drawing.Size(34, 32)
        Me.wagesBut.TabIndex = 9
        Me.wagesBut.Tag = "Click to load Wages Payroll"
        Me.wagesBut.UseVisualStyleBackColor = False
        '
        'creditorsbut
        '
        Me.creditorsbut.BackColor = System.Drawing.Color.Transparent
        Me.creditorsbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.creditorsbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.creditorsbut.FlatAppearance.BorderSize = 0
        Me.creditorsbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.creditorsbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.creditorsbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.creditorsbut.Image = CType(resources.GetObject("creditorsbut.Image"), System.Drawing.Image)
        Me.creditorsbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.creditorsbut.Location = New System.Drawing.Point(291, 11)
        Me.creditorsbut.Name = "creditorsbut"
        Me.creditorsbut.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.creditorsbut.Size = New System.Drawing.Size(34, 32)
        Me.creditorsbut.TabIndex = 8
        Me.creditorsbut.Tag = "Click to load Creditor module"
        Me.creditorsbut.UseVisualStyleBackColor = False
        '
        'abkbut
        '
        Me.abkbut.BackColor = System.Drawing.Color.Transparent
        Me.abkbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.abkbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.abkbut.FlatAppearance.BorderSize = 0
        Me.abkbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.abkbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.abkbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.abkbut.Image = CType(resources.GetObject("abkbut.Image"), System.Drawing.Image)
        Me.abkbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.abkbut.Location = New System.Drawing.Point(211, 11)
        Me.abkbut.Name = "abkbut"
        Me.abkbut.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.abkbut.Size = New System.Drawing.Size(34, 32)
        Me.abkbut.TabIndex = 6
        Me.abkbut.Tag = "Click to load the Ledger module"
        Me.abkbut.UseVisualStyleBackColor = False
        '
        'calcubut
        '
        Me.calcubut.BackColor = System.Drawing.Color.Transparent
        Me.calcubut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.calcubut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.calcubut.FlatAppearance.BorderSize = 0
        Me.calcubut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.calcubut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.calcubut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.calcubut.Image = CType(resources.GetObject("calcubut.Image"), System.Drawing.Image)
        Me.calcubut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.calcubut.Location = New System.Drawing.Point(411, 11)
        Me.calcubut.Name = "calcubut"
        Me.calcubut.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.calcubut.Size = New System.Drawing.Size(34, 32)
        Me.calcubut.TabIndex = 11
        Me.calcubut.Tag = "Click to load the Calculator module"
        Me.calcubut.UseVisualStyleBackColor = False
        '
        'lettbut
        '
        Me.lettbut.BackColor = System.Drawing.Color.Transparent
        Me.lettbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.lettbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.lettbut.FlatAppearance.BorderSize = 0
        Me.lettbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.lettbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.lettbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lettbut.Image = CType(resources.GetObject("lettbut.Image"), System.Drawing.Image)
        Me.lettbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lettbut.Location = New System.Drawing.Point(371, 11)
        Me.lettbut.Name = "lettbut"
        Me.lettbut.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lettbut.Size = New System.Drawing.Size(34, 32)
        Me.lettbut.TabIndex = 10
        Me.lettbut.Tag = "Click to load the Letter Head Designer module"
        Me.lettbut.UseVisualStyleBackColor = False
        '
        'pointbut
        '
        Me.pointbut.BackColor = System.Drawing.Color.Transparent
        Me.pointbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pointbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.pointbut.FlatAppearance.BorderSize = 0
        Me.pointbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.pointbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.pointbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.pointbut.Image = CType(resources.GetObject("pointbut.Image"), System.Drawing.Image)
        Me.pointbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.pointbut.Location = New System.Drawing.Point(251, 11)
        Me.pointbut.Name = "pointbut"
        Me.pointbut.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.pointbut.Size = New System.Drawing.Size(34, 32)
        Me.pointbut.TabIndex = 7
        Me.pointbut.Tag = "Click to load the Point of Sale module"
        Me.pointbut.UseVisualStyleBackColor = False
        '
        'ordbut
        '
        Me.ordbut.BackColor = System.Drawing.Color.Transparent
        Me.ordbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ordbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.ordbut.FlatAppearance.BorderSize = 0
        Me.ordbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.ordbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.ordbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ordbut.Image = CType(resources.GetObject("ordbut.Image"), System.Drawing.Image)
        Me.ordbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ordbut.Location = New System.Drawing.Point(171, 11)
        Me.ordbut.Name = "ordbut"
        Me.ordbut.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.ordbut.Size = New System.Drawing.Size(34, 32)
        Me.ordbut.TabIndex = 4
        Me.ordbut.Tag = "Click to load the Order Book Module"
        Me.ordbut.UseVisualStyleBackColor = False
        '
        'pricebut
        '
        Me.pricebut.BackColor = System.Drawing.Color.Transparent
        Me.pricebut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pricebut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.pricebut.FlatAppearance.BorderSize = 0
        Me.pricebut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.pricebut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.pricebut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.pricebut.Image = CType(resources.GetObject("pricebut.Image"), System.Drawing.Image)
        Me.pricebut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.pricebut.Location = New System.Drawing.Point(131, 11)
        Me.pricebut.Name = "pricebut"
        Me.pricebut.Padding = New System.Windows.Forms.Padding(8, 1, 0, 0)
        Me.pricebut.Size = New System.Drawing.Size(34, 32)
        Me.pricebut.TabIndex = 3
        Me.pricebut.Tag = "Click to load the Stock Price Book"
        Me.pricebut.UseVisualStyleBackColor = False
        '
        'phonebut
        '
        Me.phonebut.BackColor = System.Drawing.Color.Transparent
        Me.phonebut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.phonebut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.phonebut.FlatAppearance.BorderSize = 0
        Me.phonebut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.phonebut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.phonebut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.phonebut.Image = CType(resources.GetObject("phonebut.Image"), System.Drawing.Image)
        Me.phonebut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.phonebut.Location = New System.Drawing.Point(90, 11)
        Me.phonebut.Name = "phonebut"
        Me.phonebut.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.phonebut.Size = New System.Drawing.Size(34, 32)
        Me.phonebut.TabIndex = 2
        Me.phonebut.Tag = "Click to load the Phone Book module"
        Me.phonebut.UseVisualStyleBackColor = False
        '
        'diraybut
        '
        Me.diraybut.BackColor = System.Drawing.Color.Transparent
        Me.diraybut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.diraybut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.diraybut.FlatAppearance.BorderSize = 0
        Me.diraybut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.diraybut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.diraybut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.diraybut.Image = CType(resources.GetObject("diraybut.Image"), System.Drawing.Image)
        Me.diraybut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.diraybut.Location = New System.Drawing.Point(50, 11)
        Me.diraybut.Name = "diraybut"
        Me.diraybut.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.diraybut.Size = New System.Drawing.Size(34, 32)
        Me.diraybut.TabIndex = 1
        Me.diraybut.Tag = "Click to load the Diary module"
        Me.diraybut.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(333, 20)
        Me.PictureBox1.MaximumSize = New System.Drawing.Size(244, 324)
        Me.PictureBox1.MinimumSize = New System.Drawing.Size(244, 324)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(244, 324)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Tag = "Click Picture to Load last Invoice in the current Book."
        '
        'addbut
        '
        Me.addbut.BackColor = System.Drawing.Color.Transparent
        Me.addbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.addbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.addbut.FlatAppearance.BorderSize = 0
        Me.addbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.addbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.addbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.addbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.addbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.addbut.Image = CType(resources.GetObject("addbut.Image"), System.Drawing.Image)
        Me.addbut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.addbut.Location = New System.Drawing.Point(37, 46)
        Me.addbut.Name = "addbut"
        Me.addbut.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.addbut.Size = New System.Drawing.Size(278, 47)
        Me.addbut.TabIndex = 0
        Me.addbut.Tag = "Click to make a New Invoice OR Add/Edit Customers"
        Me.addbut.Text = "   &1  Add / Edit Customer list and" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "        Make a New Invoice"
        Me.addbut.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.addbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.addbut.UseVisualStyleBackColor = False
        '
        'listallbut
        '
        Me.listallbut.BackColor = System.Drawing.Color.Transparent
        Me.listallbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.listallbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.listallbut.FlatAppearance.BorderSize = 0
        Me.listallbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.listallbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.listallbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.listallbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listallbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.listallbut.Image = CType(resources.GetObject("listallbut.Image"), System.Drawing.Image)
        Me.listallbut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.listallbut.Location = New System.Drawing.Point(612, 46)
        Me.listallbut.Name = "listallbut"
        Me.listallbut.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.listallbut.Size = New System.Drawing.Size(278, 47)
        Me.listallbut.TabIndex = 6
        Me.listallbut.Tag = "Click to list and find Invoices"
        Me.listallbut.Text = "    &7  List and find Invoices"
        Me.listallbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.listallbut.UseVisualStyleBackColor = False
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Font = New System.Drawing.Font("Buxton Sketch", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.Sienna
        Me.Label62.Location = New System.Drawing.Point(613, 18)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(104, 26)
        Me.Label62.TabIndex = 38
        Me.Label62.Text = "List Invoices"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Font = New System.Drawing.Font("Buxton Sketch", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.Sienna
        Me.Label63.Location = New System.Drawing.Point(37, 17)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(98, 26)
        Me.Label63.TabIndex = 37
        Me.Label63.Text = "New Invoice"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.Font = New System.Drawing.Font("Buxton Sketch", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.Sienna
        Me.Label64.Location = New System.Drawing.Point(37, 167)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(80, 26)
        Me.Label64.TabIndex = 36
        Me.Label64.Text = "Load One"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        Me.Label66.Font = New System.Drawing.Font("Buxton Sketch", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Sienna
        Me.Label66.Location = New System.Drawing.Point(614, 221)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(142, 26)
        Me.Label66.TabIndex = 40
        Me.Label66.Text = "Servicing & Jobs"
        Me.Label66.UseMnemonic = False
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.BackColor = System.Drawing.Color.Transparent
        Me.Label65.Font = New System.Drawing.Font("Buxton Sketch", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.Sienna
        Me.Label65.Location = New System.Drawing.Point(37, 372)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(100, 26)
        Me.Label65.TabIndex = 39
        Me.Label65.Text = "Statements"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.BackColor = System.Drawing.Color.Transparent
        Me.Label67.Font = New System.Drawing.Font("Buxton Sketch", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.Sienna
        Me.Label67.Location = New System.Drawing.Point(391, 350)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(129, 20)
        Me.Label67.TabIndex = 41
        Me.Label67.Text = "Current Invoice Book"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Transparent
        Me.Button2.Enabled = False
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Location = New System.Drawing.Point(329, 359)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(254, 93)
        Me.Button2.TabIndex = 30
        Me.Button2.UseVisualStyleBackColor = False
        '
        'invsetupPanel
        '
        Me.invsetupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.invsetupPanel.BackgroundImage = CType(resources.GetObject("invsetupPanel.BackgroundImage"), System.Drawing.Image)
        Me.invsetupPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.invsetupPanel.Controls.Add(Me.QtyRightCk)
        Me.invsetupPanel.Controls.Add(Me.noEmailPr)
        Me.invsetupPanel.Controls.Add(Me.proformaCk)
        Me.invsetupPanel.Controls.Add(Me.StateFormBox)
        Me.invsetupPanel.Controls.Add(Me.D2xCk)
        Me.invsetupPanel.Controls.Add(Me.DevFormBox)
        Me.invsetupPanel.Controls.Add(Me.Label33)
        Me.invsetupPanel.Controls.Add(Me.QuoteFormBox)
        Me.invsetupPanel.Controls.Add(Me.conditionsF2Ck)
        Me.invsetupPanel.Controls.Add(Me.CondPaidCk)
        Me.invsetupPanel.Controls.Add(Me.discountChk)
        Me.invsetupPanel.Controls.Add(Me.PrtCatNumCk)
        Me.invsetupPanel.Controls.Add(Me.scrNoBox)
        Me.invsetupPanel.Controls.Add(Me.SignCk)
        Me.invsetupPanel.Controls.Add(Me.TwoAddressCK)
        Me.invsetupPanel.Controls.Add(Me.vlineHideCK)
        Me.invsetupPanel.Controls.Add(Me.BinCk)
        Me.invsetupPanel.Controls.Add(Me.xml2Ck)
        Me.invsetupPanel.Controls.Add(Me.DnCheckA4Ck)
        Me.invsetupPanel.Controls.Add(Me.statementTaxInvCk)
        Me.invsetupPanel.Controls.Add(Me.noqutCk)
        Me.invsetupPanel.Controls.Add(Me.PayonQuoteCk)
        Me.invsetupPanel.Controls.Add(Me.labourCk)
        Me.invsetupPanel.Controls.Add(Me.Label57)
        Me.invsetupPanel.Controls.Add(Me.prnCondCk)
        Me.invsetupPanel.Controls.Add(Me.BackPrnBut)
        Me.invsetupPanel.Controls.Add(Me.CondishBut)
        Me.invsetupPanel.Controls.Add(Me.loadLastBut1)
        Me.invsetupPanel.Controls.Add(Me.PrintSetBut1)
        Me.invsetupPanel.Controls.Add(Me.okBut1)
        Me.invsetupPanel.Controls.Add(Me.NoItemsCk)
        Me.invsetupPanel.Controls.Add(Me.InvStatementCk)
        Me.invsetupPanel.Controls.Add(Me.IndentCk)
        Me.invsetupPanel.Controls.Add(Me.LineAmtCk)
        Me.invsetupPanel.Controls.Add(Me.NoPartCk)
        Me.invsetupPanel.Controls.Add(Me.ExtaxTotCk)
        Me.invsetupPanel.Controls.Add(Me.s2xCk)
        Me.invsetupPanel.Controls.Add(Me.Q2xCk)
        Me.invsetupPanel.Controls.Add(Me.j2xCk)
        Me.invsetupPanel.Controls.Add(Me.I2xCk)
        Me.invsetupPanel.Controls.Add(Me.ItemStateCk)
        Me.invsetupPanel.Controls.Add(Me.RetailCk)
        Me.invsetupPanel.Controls.Add(Me.Label32)
        Me.invsetupPanel.Controls.Add(Me.Label31)
        Me.invsetupPanel.Controls.Add(Me.JobFormBox)
        Me.invsetupPanel.Controls.Add(Me.Label30)
        Me.invsetupPanel.Controls.Add(Me.InvFormBox)
        Me.invsetupPanel.Controls.Add(Me.Label29)
        Me.invsetupPanel.Controls.Add(Me.Label28)
        Me.invsetupPanel.Controls.Add(Me.Label25)
        Me.invsetupPanel.Controls.Add(Me.Label24)
        Me.invsetupPanel.Controls.Add(Me.Label23)
        Me.invsetupPanel.Controls.Add(Me.alineleftbox)
        Me.invsetupPanel.Controls.Add(Me.alinetopbox)
        Me.invsetupPanel.Controls.Add(Me.Label2)
        Me.invsetupPanel.Controls.Add(Me.Label1)
        Me.invsetupPanel.Controls.Add(Me.LheadBut)
        Me.invsetupPanel.Controls.Add(Me.BlueChk)
        Me.invsetupPanel.Controls.Add(Me.boxsChk)
        Me.invsetupPanel.Controls.Add(Me.LHeadChk)
        Me.invsetupPanel.Controls.Add(Me.PictureBox5)
        Me.invsetupPanel.Controls.Add(Me.PictureBox4)
        Me.invsetupPanel.Controls.Add(Me.PictureBox3)
        Me.invsetupPanel.Controls.Add(Me.PictureBox2)
        Me.invsetupPanel.Controls.Add(Me.Label18)
        Me.invsetupPanel.Controls.Add(Me.Label19)
        Me.invsetupPanel.Controls.Add(Me.Label20)
        Me.invsetupPanel.Controls.Add(Me.Label21)
        Me.invsetupPanel.Controls.Add(Me.Label22)
        Me.invsetupPanel.Controls.Add(Me.UnitWithTaxCk)
        Me.invsetupPanel.Controls.Add(Me.Label85)
        Me.invsetupPanel.Controls.Add(Me.TaxxQutCk)
        Me.invsetupPanel.Controls.Add(Me.taxpriceCk)
        Me.invsetupPanel.Controls.Add(Me.Label60)
        Me.invsetupPanel.Controls.Add(Me.FontCombo)
        Me.invsetupPanel.Controls.Add(Me.fontLabel)
        Me.invsetupPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.invsetupPanel.Location = New System.Drawing.Point(13, 110)
        Me.invsetupPanel.Name = "invsetupPanel"
        Me.invsetupPanel.Size = New System.Drawing.Size(924, 565)
        Me.invsetupPanel.TabIndex = 59
        Me.invsetupPanel.Tag = "Sample Software  0400000000    info@software.example"
        Me.invsetupPanel.Visible = False
        '
        'QtyRightCk
        '
        Me.QtyRightCk.AutoSize = True
        Me.QtyRightCk.BackColor = System.Drawing.Color.Transparent
        Me.QtyRightCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QtyRightCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.QtyRightCk.Location = New System.Drawing.Point(283, 162)
        Me.QtyRightCk.Name = "QtyRightCk"
        Me.QtyRightCk.Size = New System.Drawing.Size(129, 19)
        Me.QtyRightCk.TabIndex = 11
        Me.QtyRightCk.Tag = "Tick to Print Quantity on right side of Description."
        Me.QtyRightCk.Text = "Print Qty. on Right. "
        Me.QtyRightCk.UseVisualStyleBackColor = False
        '
        'noEmailPr
        '
        Me.noEmailPr.BackColor = System.Drawing.Color.Transparent
        Me.noEmailPr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.noEmailPr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.noEmailPr.Location = New System.Drawing.Point(775, 49)
        Me.noEmailPr.Name = "noEmailPr"
        Me.noEmailPr.Size = New System.Drawing.Size(146, 24)
        Me.noEmailPr.TabIndex = 174
        Me.noEmailPr.Tag = "Tick to not put customer email in address box"
        Me.noEmailPr.Text = "Dont print cust. email  "
        Me.noEmailPr.UseVisualStyleBackColor = False
        '
        'proformaCk
        '
        Me.proformaCk.AutoSize = True
        Me.proformaCk.BackColor = System.Drawing.Color.Transparent
        Me.proformaCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.proformaCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.proformaCk.Location = New System.Drawing.Point(447, 222)
        Me.proformaCk.Name = "proformaCk"
        Me.proformaCk.Size = New System.Drawing.Size(241, 19)
        Me.proformaCk.TabIndex = 171
        Me.proformaCk.Tag = "Tick to ask to print Quotes as Proforma Inv."
        Me.proformaCk.Text = "Ask to print Quotes as Proforma Invoice."
        Me.proformaCk.UseVisualStyleBackColor = False
        '
        'StateFormBox
        '
        Me.StateFormBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StateFormBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.StateFormBox.Location = New System.Drawing.Point(624, 242)
        Me.StateFormBox.MaxLength = 1
        Me.StateFormBox.Name = "StateFormBox"
        Me.StateFormBox.Size = New System.Drawing.Size(31, 21)
        Me.StateFormBox.TabIndex = 30
        Me.StateFormBox.Tag = "Enter the number of the form below you wish to use for Statements."
        Me.StateFormBox.Text = "1"
        Me.StateFormBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'D2xCk
        '
        Me.D2xCk.AutoSize = True
        Me.D2xCk.BackColor = System.Drawing.Color.Transparent
        Me.D2xCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D2xCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.D2xCk.Location = New System.Drawing.Point(661, 284)
        Me.D2xCk.Name = "D2xCk"
        Me.D2xCk.Size = New System.Drawing.Size(97, 19)
        Me.D2xCk.TabIndex = 34
        Me.D2xCk.Tag = "Tick to print out 2 copies when this form type is used."
        Me.D2xCk.Text = "Print 2 times."
        Me.D2xCk.UseVisualStyleBackColor = False
        '
        'DevFormBox
        '
        Me.DevFormBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DevFormBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DevFormBox.Location = New System.Drawing.Point(624, 282)
        Me.DevFormBox.MaxLength = 1
        Me.DevFormBox.Name = "DevFormBox"
        Me.DevFormBox.Size = New System.Drawing.Size(31, 21)
        Me.DevFormBox.TabIndex = 33
        Me.DevFormBox.Tag = "Enter the number of the form below you wish to use for Delivery dockets"
        Me.DevFormBox.Text = "1"
        Me.DevFormBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(444, 284)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(177, 15)
        Me.Label33.TabIndex = 34
        Me.Label33.Text = "Delivery docket form layout .....="
        '
        'QuoteFormBox
        '
        Me.QuoteFormBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QuoteFormBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.QuoteFormBox.Location = New System.Drawing.Point(624, 185)
        Me.QuoteFormBox.MaxLength = 1
        Me.QuoteFormBox.Name = "QuoteFormBox"
        Me.QuoteFormBox.Size = New System.Drawing.Size(31, 21)
        Me.QuoteFormBox.TabIndex = 27
        Me.QuoteFormBox.Tag = "Enter the number of the form below you wish to use for Quotes and Estimates."
        Me.QuoteFormBox.Text = "1"
        Me.QuoteFormBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'conditionsF2Ck
        '
        Me.conditionsF2Ck.BackColor = System.Drawing.Color.White
        Me.conditionsF2Ck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.conditionsF2Ck.ForeColor = System.Drawing.Color.Navy
        Me.conditionsF2Ck.Location = New System.Drawing.Point(422, 494)
        Me.conditionsF2Ck.Name = "conditionsF2Ck"
        Me.conditionsF2Ck.Size = New System.Drawing.Size(140, 49)
        Me.conditionsF2Ck.TabIndex = 170
        Me.conditionsF2Ck.Tag = "Tick to Print conditions of sales on Form 2 ."
        Me.conditionsF2Ck.Text = "Print Conditions of" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sale Form 2 only."
        Me.conditionsF2Ck.UseVisualStyleBackColor = False
        '
        'CondPaidCk
        '
        Me.CondPaidCk.BackColor = System.Drawing.Color.Transparent
        Me.CondPaidCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CondPaidCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CondPaidCk.Location = New System.Drawing.Point(775, 100)
        Me.CondPaidCk.Name = "CondPaidCk"
        Me.CondPaidCk.Size = New System.Drawing.Size(134, 29)
        Me.CondPaidCk.TabIndex = 161
        Me.CondPaidCk.Tag = "Tick to not Print Conditions of Sales if paid in full"
        Me.CondPaidCk.Text = "Do not Print" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Conditions if Paid."
        Me.CondPaidCk.UseCompatibleTextRendering = True
        Me.CondPaidCk.UseVisualStyleBackColor = False
        '
        'discountChk
        '
        Me.discountChk.AutoSize = True
        Me.discountChk.BackColor = System.Drawing.Color.Transparent
        Me.discountChk.Enabled = False
        Me.discountChk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.discountChk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.discountChk.Location = New System.Drawing.Point(266, 104)
        Me.discountChk.Name = "discountChk"
        Me.discountChk.Size = New System.Drawing.Size(154, 19)
        Me.discountChk.TabIndex = 160
        Me.discountChk.Tag = "Tick to print item Discount Percentage in column"
        Me.discountChk.Text = "Show Discount off retail"
        Me.discountChk.UseVisualStyleBackColor = False
        '
        'PrtCatNumCk
        '
        Me.PrtCatNumCk.AutoSize = True
        Me.PrtCatNumCk.BackColor = System.Drawing.Color.Transparent
        Me.PrtCatNumCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrtCatNumCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PrtCatNumCk.Location = New System.Drawing.Point(245, 181)
        Me.PrtCatNumCk.Name = "PrtCatNumCk"
        Me.PrtCatNumCk.Size = New System.Drawing.Size(163, 19)
        Me.PrtCatNumCk.TabIndex = 159
        Me.PrtCatNumCk.Tag = "Tick to stop Part numbers from printing on Forms and print catalog numbers instead" &
    "."
        Me.PrtCatNumCk.Text = "Print Catalog No. not Part"
        Me.PrtCatNumCk.UseVisualStyleBackColor = False
        '
        'scrNoBox
        '
        Me.scrNoBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scrNoBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.scrNoBox.Location = New System.Drawing.Point(381, 241)
        Me.scrNoBox.MaxLength = 1
        Me.scrNoBox.Name = "scrNoBox"
        Me.scrNoBox.Size = New System.Drawing.Size(31, 21)
        Me.scrNoBox.TabIndex = 157
        Me.scrNoBox.Tag = "Enter the number of the form below you wish to use for Invoicing."
        Me.scrNoBox.Text = " "
        Me.scrNoBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SignCk
        '
        Me.SignCk.AutoSize = True
        Me.SignCk.BackColor = System.Drawing.Color.Transparent
        Me.SignCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SignCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.SignCk.Location = New System.Drawing.Point(30, 243)
        Me.SignCk.Name = "SignCk"
        Me.SignCk.Size = New System.Drawing.Size(352, 19)
        Me.SignCk.TabIndex = 156
        Me.SignCk.Tag = "Tick to: Ask for a Signature On Unpaid Invoice A touch screen is required."
        Me.SignCk.Text = "Ask for Signature On Unpaid Invoices.>Use Screen Number "
        Me.SignCk.UseVisualStyleBackColor = False
        '
        'TwoAddressCK
        '
        Me.TwoAddressCK.AutoSize = True
        Me.TwoAddressCK.BackColor = System.Drawing.Color.Transparent
        Me.TwoAddressCK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TwoAddressCK.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TwoAddressCK.Location = New System.Drawing.Point(447, 67)
        Me.TwoAddressCK.Name = "TwoAddressCK"
        Me.TwoAddressCK.Size = New System.Drawing.Size(285, 19)
        Me.TwoAddressCK.TabIndex = 20
        Me.TwoAddressCK.Tag = "Tick to print both address on the form. ( Invoice To ) and ( Deliver To )"
        Me.TwoAddressCK.Text = "Print Both Address 1 and Address 2 on the form."
        Me.TwoAddressCK.UseVisualStyleBackColor = False
        '
        'vlineHideCK
        '
        Me.vlineHideCK.AutoSize = True
        Me.vlineHideCK.BackColor = System.Drawing.Color.Transparent
        Me.vlineHideCK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vlineHideCK.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.vlineHideCK.Location = New System.Drawing.Point(30, 264)
        Me.vlineHideCK.Name = "vlineHideCK"
        Me.vlineHideCK.Size = New System.Drawing.Size(390, 19)
        Me.vlineHideCK.TabIndex = 15
        Me.vlineHideCK.Tag = "Tick to stop lines printing with a  |  in front on Job Cards.  ( Invoices and Quot" &
    "es always hide the line )"
        Me.vlineHideCK.Text = "Tick to stop lines printing with a  |  in front on Job Cards (Inv. is Auto)"
        Me.vlineHideCK.UseVisualStyleBackColor = False
        '
        'BinCk
        '
        Me.BinCk.BackColor = System.Drawing.Color.Transparent
        Me.BinCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BinCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BinCk.Location = New System.Drawing.Point(30, 121)
        Me.BinCk.Name = "BinCk"
        Me.BinCk.Size = New System.Drawing.Size(384, 22)
        Me.BinCk.TabIndex = 7
        Me.BinCk.Tag = "Tick to Show Bin numbers on Invoice in Retail column after description "
        Me.BinCk.Text = "Show Bin numbers on Invoice in Retail column after Description . "
        Me.BinCk.UseVisualStyleBackColor = False
        '
        'xml2Ck
        '
        Me.xml2Ck.AutoSize = True
        Me.xml2Ck.BackColor = System.Drawing.Color.Transparent
        Me.xml2Ck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xml2Ck.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.xml2Ck.Location = New System.Drawing.Point(448, 301)
        Me.xml2Ck.Name = "xml2Ck"
        Me.xml2Ck.Size = New System.Drawing.Size(284, 19)
        Me.xml2Ck.TabIndex = 35
        Me.xml2Ck.Tag = "Tick for XML file  type2 (Tellaren layout) or Untick for XML file type1 (STD)"
        Me.xml2Ck.Text = "Use XML 2 or Untick for XML 1  (Default Untick)"
        Me.xml2Ck.UseVisualStyleBackColor = False
        '
        'DnCheckA4Ck
        '
        Me.DnCheckA4Ck.AutoSize = True
        Me.DnCheckA4Ck.BackColor = System.Drawing.Color.Transparent
        Me.DnCheckA4Ck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DnCheckA4Ck.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DnCheckA4Ck.Location = New System.Drawing.Point(222, 24)
        Me.DnCheckA4Ck.Name = "DnCheckA4Ck"
        Me.DnCheckA4Ck.Size = New System.Drawing.Size(186, 19)
        Me.DnCheckA4Ck.TabIndex = 1
        Me.DnCheckA4Ck.Tag = "Tick to Always check printer is set to A4 ."
        Me.DnCheckA4Ck.Text = "Dont check Printer Page size."
        Me.DnCheckA4Ck.UseVisualStyleBackColor = False
        '
        'statementTaxInvCk
        '
        Me.statementTaxInvCk.AutoSize = True
        Me.statementTaxInvCk.BackColor = System.Drawing.Color.Transparent
        Me.statementTaxInvCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.statementTaxInvCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.statementTaxInvCk.Location = New System.Drawing.Point(30, 64)
        Me.statementTaxInvCk.Name = "statementTaxInvCk"
        Me.statementTaxInvCk.Size = New System.Drawing.Size(396, 19)
        Me.statementTaxInvCk.TabIndex = 3
        Me.statementTaxInvCk.Tag = "Tick to Print "" Invoice / Statement ""on Statement so it can be used as a Tax In" &
    "voice"
        Me.statementTaxInvCk.Text = "Print ""Invoice / Statement"" on Statement so it can be used as Invoice."
        Me.statementTaxInvCk.UseVisualStyleBackColor = False
        '
        'noqutCk
        '
        Me.noqutCk.AutoSize = True
        Me.noqutCk.BackColor = System.Drawing.Color.Transparent
        Me.noqutCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.noqutCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.noqutCk.Location = New System.Drawing.Point(30, 162)
        Me.noqutCk.Name = "noqutCk"
        Me.noqutCk.Size = New System.Drawing.Size(249, 19)
        Me.noqutCk.TabIndex = 10
        Me.noqutCk.Tag = "Tick to ask if you wish to print the each Item's  Quantity on the form. "
        Me.noqutCk.Text = "Do not show Quantity on Invoice print out."
        Me.noqutCk.UseVisualStyleBackColor = False
        '
        'PayonQuoteCk
        '
        Me.PayonQuoteCk.AutoSize = True
        Me.PayonQuoteCk.BackColor = System.Drawing.Color.Transparent
        Me.PayonQuoteCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PayonQuoteCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PayonQuoteCk.Location = New System.Drawing.Point(447, 203)
        Me.PayonQuoteCk.Name = "PayonQuoteCk"
        Me.PayonQuoteCk.Size = New System.Drawing.Size(268, 19)
        Me.PayonQuoteCk.TabIndex = 29
        Me.PayonQuoteCk.Tag = "Tick to print the Payment options on Quotes & Estimates."
        Me.PayonQuoteCk.Text = "Put Payment options on Quotes && Estimates."
        Me.PayonQuoteCk.UseVisualStyleBackColor = False
        '
        'labourCk
        '
        Me.labourCk.AutoSize = True
        Me.labourCk.BackColor = System.Drawing.Color.Transparent
        Me.labourCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labourCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.labourCk.Location = New System.Drawing.Point(30, 222)
        Me.labourCk.Name = "labourCk"
        Me.labourCk.Size = New System.Drawing.Size(384, 19)
        Me.labourCk.TabIndex = 13
        Me.labourCk.Tag = "Tick to Show (Labour) amounts on printout  when amounts are turned off, just like " &
    "Subtotal and totals. "
        Me.labourCk.Text = "Show (Labour) amounts on printout  when amounts are turned off."
        Me.labourCk.UseVisualStyleBackColor = False
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label57.Location = New System.Drawing.Point(25, 6)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(731, 15)
        Me.Label57.TabIndex = 149
        Me.Label57.Text = "NOTE : Some Changes may not take place until Invoicing is restarted..  Payment op" &
    "tions are set from within the Letter Head Designer. "
        '
        'prnCondCk
        '
        Me.prnCondCk.BackColor = System.Drawing.Color.Transparent
        Me.prnCondCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prnCondCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.prnCondCk.Location = New System.Drawing.Point(774, 69)
        Me.prnCondCk.Name = "prnCondCk"
        Me.prnCondCk.Size = New System.Drawing.Size(135, 36)
        Me.prnCondCk.TabIndex = 40
        Me.prnCondCk.Tag = "Tick to Print Conditions of Sales on Invoice layouts 0,1,2,3. Conditions wil print" &
    " after items on Forms 0,1,3. "
        Me.prnCondCk.Text = "Print Conditions of" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sale on all forms."
        Me.prnCondCk.UseCompatibleTextRendering = True
        Me.prnCondCk.UseVisualStyleBackColor = False
        '
        'BackPrnBut
        '
        Me.BackPrnBut.BackColor = System.Drawing.Color.Transparent
        Me.BackPrnBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BackPrnBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.BackPrnBut.FlatAppearance.BorderSize = 0
        Me.BackPrnBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
        Me.BackPrnBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.BackPrnBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BackPrnBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackPrnBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BackPrnBut.Image = CType(resources.GetObject("BackPrnBut.Image"), System.Drawing.Image)
        Me.BackPrnBut.Location = New System.Drawing.Point(785, 274)
        Me.BackPrnBut.Name = "BackPrnBut"
        Me.BackPrnBut.Size = New System.Drawing.Size(107, 64)
        Me.BackPrnBut.TabIndex = 44
        Me.BackPrnBut.Tag = "Click to Print Conditions of sales on the back of Invoices."
        Me.BackPrnBut.Text = "Print &Back of Page"
        Me.BackPrnBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BackPrnBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BackPrnBut.UseVisualStyleBackColor = True
        '
        'CondishBut
        '
        Me.CondishBut.BackColor = System.Drawing.Color.Transparent
        Me.CondishBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.CondishBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.CondishBut.FlatAppearance.BorderSize = 0
        Me.CondishBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
        Me.CondishBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.CondishBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CondishBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CondishBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CondishBut.Image = CType(resources.GetObject("CondishBut.Image"), System.Drawing.Image)
        Me.CondishBut.Location = New System.Drawing.Point(785, 134)
        Me.CondishBut.Name = "CondishBut"
        Me.CondishBut.Size = New System.Drawing.Size(107, 64)
        Me.CondishBut.TabIndex = 45
        Me.CondishBut.Tag = "Click to Input conditions of sales."
        Me.CondishBut.Text = "&Conditions of Sales"
        Me.CondishBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CondishBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CondishBut.UseVisualStyleBackColor = True
        '
        'loadLastBut1
        '
        Me.loadLastBut1.BackColor = System.Drawing.Color.Transparent
        Me.loadLastBut1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.loadLastBut1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.loadLastBut1.FlatAppearance.BorderSize = 0
        Me.loadLastBut1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
        Me.loadLastBut1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.loadLastBut1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.loadLastBut1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.loadLastBut1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.loadLastBut1.Image = CType(resources.GetObject("loadLastBut1.Image"), System.Drawing.Image)
        Me.loadLastBut1.Location = New System.Drawing.Point(785, 204)
        Me.loadLastBut1.Name = "loadLastBut1"
        Me.loadLastBut1.Size = New System.Drawing.Size(107, 64)
        Me.loadLastBut1.TabIndex = 46
        Me.loadLastBut1.Tag = "Click to Load the last saved settings, this will change the settings in all secti" &
    "ons of the program. "
        Me.loadLastBut1.Text = "&Load Last Saved Settings"
        Me.loadLastBut1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.loadLastBut1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.loadLastBut1.UseVisualStyleBackColor = True
        '
        'PrintSetBut1
        '
        Me.PrintSetBut1.BackColor = System.Drawing.Color.Transparent
        Me.PrintSetBut1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
    End Sub
End Class
