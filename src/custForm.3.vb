Partial Public Class custForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(custForm))
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.notePanel = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.custlist = New System.Windows.Forms.ListView()
        Me.custnumcol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Namecol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContactCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Add1Col = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Add2Col = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Emailcol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.BalCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Ratecol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.termCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.araynumCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker()
        Me.scrollPanel = New System.Windows.Forms.Panel()
        Me.openBut = New System.Windows.Forms.Button()
        Me.LeftBut = New System.Windows.Forms.Button()
        Me.PDnBut = New System.Windows.Forms.Button()
        Me.DnBut = New System.Windows.Forms.Button()
        Me.RighBut = New System.Windows.Forms.Button()
        Me.PUpBut = New System.Windows.Forms.Button()
        Me.upBut = New System.Windows.Forms.Button()
        Me.PBotBut = New System.Windows.Forms.Button()
        Me.PTopBut = New System.Windows.Forms.Button()
        Me.newIvPanel = New System.Windows.Forms.Panel()
        Me.CreditBox = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.allactCk = New System.Windows.Forms.CheckBox()
        Me.bookbox = New System.Windows.Forms.TextBox()
        Me.JobLenBox = New System.Windows.Forms.TextBox()
        Me.classEditBut = New System.Windows.Forms.Button()
        Me.jobclassCombo = New System.Windows.Forms.ComboBox()
        Me.JobStatCombo = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.changBut = New System.Windows.Forms.Button()
        Me.serviceCombo = New System.Windows.Forms.ComboBox()
        Me.lockSalesManCk = New System.Windows.Forms.CheckBox()
        Me.saveuserBut = New System.Windows.Forms.Button()
        Me.PDACk = New System.Windows.Forms.CheckBox()
        Me.minBox = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.hrBox = New System.Windows.Forms.ComboBox()
        Me.DatePicker = New System.Windows.Forms.DateTimePicker()
        Me.UserChangeBut = New System.Windows.Forms.Button()
        Me.salesCombo = New System.Windows.Forms.ComboBox()
        Me.UserLabel = New System.Windows.Forms.Label()
        Me.lastContactCk = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TotBox = New System.Windows.Forms.TextBox()
        Me.odueBox = New System.Windows.Forms.TextBox()
        Me.TotalsCk = New System.Windows.Forms.CheckBox()
        Me.LastServiceCk = New System.Windows.Forms.CheckBox()
        Me.Spare1Box = New System.Windows.Forms.TextBox()
        Me.code1Box = New System.Windows.Forms.TextBox()
        Me.Code1Label = New System.Windows.Forms.Label()
        Me.OrderBox = New System.Windows.Forms.TextBox()
        Me.HirenewBut = New System.Windows.Forms.Button()
        Me.BackordNewBut = New System.Windows.Forms.Button()
        Me.laybuyNewBut = New System.Windows.Forms.Button()
        Me.EstNewBut = New System.Windows.Forms.Button()
        Me.QuoteNewBut = New System.Windows.Forms.Button()
        Me.jobNewBut = New System.Windows.Forms.Button()
        Me.newinvBut = New System.Windows.Forms.Button()
        Me.ExitNewBut = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.dueBox = New System.Windows.Forms.TextBox()
        Me.jobbox = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.jobLabel = New System.Windows.Forms.Label()
        Me.orderLabel = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Spare1Label = New System.Windows.Forms.Label()
        Me.totLb = New System.Windows.Forms.Label()
        Me.ovDueLb = New System.Windows.Forms.Label()
        Me.duecntLab = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.openSBarBut = New System.Windows.Forms.Button()
        Me.findPanel = New System.Windows.Forms.Panel()
        Me.otherCk = New System.Windows.Forms.CheckBox()
        Me.HideCk = New System.Windows.Forms.CheckBox()
        Me.SubFindBut = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.noteCk = New System.Windows.Forms.CheckBox()
        Me.finduntickBut = New System.Windows.Forms.Button()
        Me.findtickBut = New System.Windows.Forms.Button()
        Me.EmailCk = New System.Windows.Forms.CheckBox()
        Me.findsavebut = New System.Windows.Forms.Button()
        Me.FirstCk = New System.Windows.Forms.CheckBox()
        Me.MobCk = New System.Windows.Forms.CheckBox()
        Me.CodeCk = New System.Windows.Forms.CheckBox()
        Me.SpareCk = New System.Windows.Forms.CheckBox()
        Me.ContactCk = New System.Windows.Forms.CheckBox()
        Me.PhCk = New System.Windows.Forms.CheckBox()
        Me.PostCk = New System.Windows.Forms.CheckBox()
        Me.cityCk = New System.Windows.Forms.CheckBox()
        Me.AddCk = New System.Windows.Forms.CheckBox()
        Me.NameCk = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.findLetBox = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.findTextBox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.findOkBut = New System.Windows.Forms.Button()
        Me.FindExitBut = New System.Windows.Forms.Button()
        Me.totalPanel = New System.Windows.Forms.Panel()
        Me.FaxBox = New System.Windows.Forms.Label()
        Me.PhBox = New System.Windows.Forms.Label()
        Me.sparebox = New System.Windows.Forms.Label()
        Me.mobbox = New System.Windows.Forms.Label()
        Me.codebox = New System.Windows.Forms.Label()
        Me.FaxLabel = New System.Windows.Forms.Label()
        Me.PhLabel = New System.Windows.Forms.Label()
        Me.mobLabel = New System.Windows.Forms.Label()
        Me.spareLabel = New System.Windows.Forms.Label()
        Me.CodeLabel = New System.Windows.Forms.Label()
        Me.listPanel = New System.Windows.Forms.Panel()
        Me.memoMBut = New System.Windows.Forms.Button()
        Me.LastInvBut = New System.Windows.Forms.Button()
        Me.LNotPaid = New System.Windows.Forms.Button()
        Me.DocBut = New System.Windows.Forms.Button()
        Me.listbut = New System.Windows.Forms.Button()
        Me.findBut = New System.Windows.Forms.Button()
        Me.Emailbut = New System.Windows.Forms.Button()
        Me.printBut = New System.Windows.Forms.Button()
        Me.undeletebut = New System.Windows.Forms.Button()
        Me.deletebut = New System.Windows.Forms.Button()
        Me.Selectbut = New System.Windows.Forms.Button()
        Me.changebut = New System.Windows.Forms.Button()
        Me.addbut = New System.Windows.Forms.Button()
        Me.exitbut = New System.Windows.Forms.Button()
        Me.toppanel = New System.Windows.Forms.Panel()
        Me.topbutpanel = New System.Windows.Forms.Panel()
        Me.helpBut = New System.Windows.Forms.Button()
        Me.tmaxbut = New System.Windows.Forms.Button()
        Me.texitbut = New System.Windows.Forms.Button()
        Me.Tminbut = New System.Windows.Forms.Button()
        Me.DeactivateCK = New System.Windows.Forms.CheckBox()
        Me.recentBut = New System.Windows.Forms.Button()
        Me.recentList = New System.Windows.Forms.ComboBox()
        Me.findLabel = New System.Windows.Forms.Label()
        Me.CountLabel = New System.Windows.Forms.Label()
        Me.toplabel = New System.Windows.Forms.Label()
        Me.botpanel = New System.Windows.Forms.Panel()
        Me.refreshBut = New System.Windows.Forms.Button()
        Me.MemoLabel = New System.Windows.Forms.Label()
        Me.helpbox = New System.Windows.Forms.Label()
        Me.notePanel.SuspendLayout()
        Me.scrollPanel.SuspendLayout()
        Me.newIvPanel.SuspendLayout()
        Me.findPanel.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.totalPanel.SuspendLayout()
        Me.listPanel.SuspendLayout()
        Me.toppanel.SuspendLayout()
        Me.topbutpanel.SuspendLayout()
        Me.botpanel.SuspendLayout()
        Me.SuspendLayout
        '
        'notePanel
        '
        Me.notePanel.BackColor = System.Drawing.Color.LawnGreen
        Me.notePanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.notePanel.Controls.Add(Me.Label16)
        Me.notePanel.Location = New System.Drawing.Point(559, 71)
        Me.notePanel.Name = "notePanel"
        Me.notePanel.Size = New System.Drawing.Size(312, 100)
        Me.notePanel.TabIndex = 74
        Me.notePanel.Visible = false
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label16.Image = CType(resources.GetObject("Label16.Image"),System.Drawing.Image)
        Me.Label16.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label16.Location = New System.Drawing.Point(58, 35)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(219, 33)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Email Working"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer1
        '
        Me.Timer1.Interval = 250
        '
        'custlist
        '
        Me.custlist.Alignment = System.Windows.Forms.ListViewAlignment.[Default]
        Me.custlist.AllowColumnReorder = true
        Me.custlist.AutoArrange = false
        Me.custlist.BackColor = System.Drawing.Color.FromArgb(CType(CType(247,Byte),Integer), CType(CType(238,Byte),Integer), CType(CType(196,Byte),Integer))
        Me.custlist.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.custnumcol, Me.Namecol, Me.ContactCol, Me.Add1Col, Me.Add2Col, Me.Emailcol, Me.BalCol, Me.Ratecol, Me.termCol, Me.araynumCol})
        Me.custlist.Dock = System.Windows.Forms.DockStyle.Fill
        Me.custlist.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.custlist.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.custlist.FullRowSelect = true
        Me.custlist.GridLines = true
        Me.custlist.HideSelection = false
        Me.custlist.Location = New System.Drawing.Point(0, 42)
        Me.custlist.Margin = New System.Windows.Forms.Padding(0)
        Me.custlist.Name = "custlist"
        Me.custlist.Size = New System.Drawing.Size(955, 487)
        Me.custlist.TabIndex = 0
        Me.custlist.Tag = "To highlight more than 1 part, hold down the [Ctrl] key and click.  "
        Me.custlist.UseCompatibleStateImageBehavior = false
        Me.custlist.View = System.Windows.Forms.View.Details
        Me.custlist.VirtualMode = true
        '
        'custnumcol
        '
        Me.custnumcol.Text = " No."
        Me.custnumcol.Width = 52
        '
        'Namecol
        '
        Me.Namecol.Text = "*      Name / First      # = Account Linked"
        Me.Namecol.Width = 259
        '
        'ContactCol
        '
        Me.ContactCol.Text = "         Contact Name"
        Me.ContactCol.Width = 197
        '
        'Add1Col
        '
        Me.Add1Col.Text = "          Address 1"
        Me.Add1Col.Width = 461
        '
        'Add2Col
        '
        Me.Add2Col.Text = "          Address 2"
        Me.Add2Col.Width = 461
        '
        'Emailcol
        '
        Me.Emailcol.Text = "         Email Address"
        Me.Emailcol.Width = 359
        '
        'BalCol
        '
        Me.BalCol.Text = "Points"
        Me.BalCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.BalCol.Width = 80
        '
        'Ratecol
        '
        Me.Ratecol.Text = "Rate"
        Me.Ratecol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ratecol.Width = 50
        '
        'termCol
        '
        Me.termCol.Text = "Term"
        Me.termCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.termCol.Width = 50
        '
        'araynumCol
        '
        Me.araynumCol.Text = "Item No"
        Me.araynumCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BackgroundWorker2
        '
        '
        'scrollPanel
        '
        Me.scrollPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(247,Byte),Integer), CType(CType(238,Byte),Integer), CType(CType(196,Byte),Integer))
        Me.scrollPanel.Controls.Add(Me.openBut)
        Me.scrollPanel.Controls.Add(Me.LeftBut)
        Me.scrollPanel.Controls.Add(Me.PDnBut)
        Me.scrollPanel.Controls.Add(Me.DnBut)
        Me.scrollPanel.Controls.Add(Me.RighBut)
        Me.scrollPanel.Controls.Add(Me.PUpBut)
        Me.scrollPanel.Controls.Add(Me.upBut)
        Me.scrollPanel.Controls.Add(Me.PBotBut)
        Me.scrollPanel.Controls.Add(Me.PTopBut)
        Me.scrollPanel.Dock = System.Windows.Forms.DockStyle.Right
        Me.scrollPanel.Location = New System.Drawing.Point(955, 42)
        Me.scrollPanel.Name = "scrollPanel"
        Me.scrollPanel.Size = New System.Drawing.Size(53, 487)
        Me.scrollPanel.TabIndex = 75
        Me.scrollPanel.Visible = false
        '
        'openBut
        '
        Me.openBut.Dock = System.Windows.Forms.DockStyle.Top
        Me.openBut.Image = CType(resources.GetObject("openBut.Image"),System.Drawing.Image)
        Me.openBut.Location = New System.Drawing.Point(0, 212)
        Me.openBut.Margin = New System.Windows.Forms.Padding(0)
        Me.openBut.Name = "openBut"
        Me.openBut.Size = New System.Drawing.Size(53, 53)
        Me.openBut.TabIndex = 8
        Me.openBut.TabStop = false
        Me.openBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.openBut.UseVisualStyleBackColor = true
        '
        'LeftBut
        '
        Me.LeftBut.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LeftBut.Image = CType(resources.GetObject("LeftBut.Image"),System.Drawing.Image)
        Me.LeftBut.Location = New System.Drawing.Point(0, 275)
        Me.LeftBut.Margin = New System.Windows.Forms.Padding(0)
        Me.LeftBut.Name = "LeftBut"
        Me.LeftBut.Size = New System.Drawing.Size(53, 53)
        Me.LeftBut.TabIndex = 7
        Me.LeftBut.TabStop = false
        Me.LeftBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.LeftBut.UseCompatibleTextRendering = true
        Me.LeftBut.UseVisualStyleBackColor = true
        '
        'PDnBut
        '
        Me.PDnBut.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PDnBut.Image = CType(resources.GetObject("PDnBut.Image"),System.Drawing.Image)
        Me.PDnBut.Location = New System.Drawing.Point(0, 328)
        Me.PDnBut.Margin = New System.Windows.Forms.Padding(0)
        Me.PDnBut.Name = "PDnBut"
        Me.PDnBut.Size = New System.Drawing.Size(53, 53)
        Me.PDnBut.TabIndex = 6
        Me.PDnBut.TabStop = false
        Me.PDnBut.UseVisualStyleBackColor = true
        '
        'DnBut
        '
        Me.DnBut.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DnBut.Image = CType(resources.GetObject("DnBut.Image"),System.Drawing.Image)
        Me.DnBut.Location = New System.Drawing.Point(0, 381)
        Me.DnBut.Margin = New System.Windows.Forms.Padding(0)
        Me.DnBut.Name = "DnBut"
        Me.DnBut.Size = New System.Drawing.Size(53, 53)
        Me.DnBut.TabIndex = 5
        Me.DnBut.TabStop = false
        Me.DnBut.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.DnBut.UseVisualStyleBackColor = true
        '
        'RighBut
        '
        Me.RighBut.Dock = System.Windows.Forms.DockStyle.Top
        Me.RighBut.Image = CType(resources.GetObject("RighBut.Image"),System.Drawing.Image)
        Me.RighBut.Location = New System.Drawing.Point(0, 159)
        Me.RighBut.Margin = New System.Windows.Forms.Padding(0)
        Me.RighBut.Name = "RighBut"
        Me.RighBut.Size = New System.Drawing.Size(53, 53)
        Me.RighBut.TabIndex = 4
        Me.RighBut.TabStop = false
        Me.RighBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.RighBut.UseVisualStyleBackColor = true
        '
        'PUpBut
        '
        Me.PUpBut.Dock = System.Windows.Forms.DockStyle.Top
        Me.PUpBut.Image = CType(resources.GetObject("PUpBut.Image"),System.Drawing.Image)
        Me.PUpBut.Location = New System.Drawing.Point(0, 106)
        Me.PUpBut.Margin = New System.Windows.Forms.Padding(0)
        Me.PUpBut.Name = "PUpBut"
        Me.PUpBut.Size = New System.Drawing.Size(53, 53)
        Me.PUpBut.TabIndex = 3
        Me.PUpBut.TabStop = false
        Me.PUpBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PUpBut.UseVisualStyleBackColor = true
        '
        'upBut
        '
        Me.upBut.Dock = System.Windows.Forms.DockStyle.Top
        Me.upBut.Image = CType(resources.GetObject("upBut.Image"),System.Drawing.Image)
        Me.upBut.Location = New System.Drawing.Point(0, 53)
        Me.upBut.Margin = New System.Windows.Forms.Padding(0)
        Me.upBut.Name = "upBut"
        Me.upBut.Size = New System.Drawing.Size(53, 53)
        Me.upBut.TabIndex = 2
        Me.upBut.TabStop = false
        Me.upBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.upBut.UseVisualStyleBackColor = true
        '
        'PBotBut
        '
        Me.PBotBut.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PBotBut.Image = CType(resources.GetObject("PBotBut.Image"),System.Drawing.Image)
        Me.PBotBut.Location = New System.Drawing.Point(0, 434)
        Me.PBotBut.Margin = New System.Windows.Forms.Padding(0)
        Me.PBotBut.Name = "PBotBut"
        Me.PBotBut.Size = New System.Drawing.Size(53, 53)
        Me.PBotBut.TabIndex = 1
        Me.PBotBut.TabStop = false
        Me.PBotBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PBotBut.UseVisualStyleBackColor = true
        '
        'PTopBut
        '
        Me.PTopBut.Dock = System.Windows.Forms.DockStyle.Top
        Me.PTopBut.Image = CType(resources.GetObject("PTopBut.Image"),System.Drawing.Image)
        Me.PTopBut.Location = New System.Drawing.Point(0, 0)
        Me.PTopBut.Margin = New System.Windows.Forms.Padding(0)
        Me.PTopBut.Name = "PTopBut"
        Me.PTopBut.Size = New System.Drawing.Size(53, 53)
        Me.PTopBut.TabIndex = 0
        Me.PTopBut.TabStop = false
        Me.PTopBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PTopBut.UseVisualStyleBackColor = true
        '
        'newIvPanel
        '
        Me.newIvPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(241,Byte),Integer), CType(CType(221,Byte),Integer), CType(CType(158,Byte),Integer))
        Me.newIvPanel.BackgroundImage = CType(resources.GetObject("newIvPanel.BackgroundImage"),System.Drawing.Image)
        Me.newIvPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.newIvPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.newIvPanel.Controls.Add(Me.CreditBox)
        Me.newIvPanel.Controls.Add(Me.Label25)
        Me.newIvPanel.Controls.Add(Me.allactCk)
        Me.newIvPanel.Controls.Add(Me.bookbox)
        Me.newIvPanel.Controls.Add(Me.JobLenBox)
        Me.newIvPanel.Controls.Add(Me.classEditBut)
        Me.newIvPanel.Controls.Add(Me.jobclassCombo)
        Me.newIvPanel.Controls.Add(Me.JobStatCombo)
        Me.newIvPanel.Controls.Add(Me.Label21)
        Me.newIvPanel.Controls.Add(Me.changBut)
        Me.newIvPanel.Controls.Add(Me.serviceCombo)
        Me.newIvPanel.Controls.Add(Me.lockSalesManCk)
        Me.newIvPanel.Controls.Add(Me.saveuserBut)
        Me.newIvPanel.Controls.Add(Me.PDACk)
        Me.newIvPanel.Controls.Add(Me.minBox)
        Me.newIvPanel.Controls.Add(Me.Label14)
        Me.newIvPanel.Controls.Add(Me.hrBox)
        Me.newIvPanel.Controls.Add(Me.DatePicker)
        Me.newIvPanel.Controls.Add(Me.UserChangeBut)
        Me.newIvPanel.Controls.Add(Me.salesCombo)
        Me.newIvPanel.Controls.Add(Me.UserLabel)
        Me.newIvPanel.Controls.Add(Me.lastContactCk)
        Me.newIvPanel.Controls.Add(Me.Label1)
        Me.newIvPanel.Controls.Add(Me.TotBox)
        Me.newIvPanel.Controls.Add(Me.odueBox)
        Me.newIvPanel.Controls.Add(Me.TotalsCk)
        Me.newIvPanel.Controls.Add(Me.LastServiceCk)
        Me.newIvPanel.Controls.Add(Me.Spare1Box)
        Me.newIvPanel.Controls.Add(Me.code1Box)
        Me.newIvPanel.Controls.Add(Me.Code1Label)
        Me.newIvPanel.Controls.Add(Me.OrderBox)
        Me.newIvPanel.Controls.Add(Me.HirenewBut)
        Me.newIvPanel.Controls.Add(Me.BackordNewBut)
        Me.newIvPanel.Controls.Add(Me.laybuyNewBut)
        Me.newIvPanel.Controls.Add(Me.EstNewBut)
        Me.newIvPanel.Controls.Add(Me.QuoteNewBut)
        Me.newIvPanel.Controls.Add(Me.jobNewBut)
        Me.newIvPanel.Controls.Add(Me.newinvBut)
        Me.newIvPanel.Controls.Add(Me.ExitNewBut)
        Me.newIvPanel.Controls.Add(Me.Label8)
        Me.newIvPanel.Controls.Add(Me.Label9)
        Me.newIvPanel.Controls.Add(Me.Label10)
        Me.newIvPanel.Controls.Add(Me.Label11)
        Me.newIvPanel.Controls.Add(Me.dueBox)
        Me.newIvPanel.Controls.Add(Me.jobbox)
        Me.newIvPanel.Controls.Add(Me.Label18)
        Me.newIvPanel.Controls.Add(Me.Label20)
        Me.newIvPanel.Controls.Add(Me.Label22)
        Me.newIvPanel.Controls.Add(Me.Label13)
        Me.newIvPanel.Controls.Add(Me.Label23)
        Me.newIvPanel.Controls.Add(Me.Label24)
        Me.newIvPanel.Controls.Add(Me.jobLabel)
        Me.newIvPanel.Controls.Add(Me.orderLabel)
        Me.newIvPanel.Controls.Add(Me.Label26)
        Me.newIvPanel.Controls.Add(Me.Spare1Label)
        Me.newIvPanel.Controls.Add(Me.totLb)
        Me.newIvPanel.Controls.Add(Me.ovDueLb)
        Me.newIvPanel.Controls.Add(Me.duecntLab)
        Me.newIvPanel.Controls.Add(Me.Label17)
        Me.newIvPanel.Controls.Add(Me.Label15)
        Me.newIvPanel.Controls.Add(Me.Label12)
        Me.newIvPanel.Controls.Add(Me.Label19)
        Me.newIvPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.newIvPanel.Location = New System.Drawing.Point(13, 71)
        Me.newIvPanel.Name = "newIvPanel"
        Me.newIvPanel.Size = New System.Drawing.Size(652, 508)
        Me.newIvPanel.TabIndex = 22
        Me.newIvPanel.Visible = false
        '
        'CreditBox
        '
        Me.CreditBox.BackColor = System.Drawing.Color.White
        Me.CreditBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.CreditBox.Location = New System.Drawing.Point(465, 320)
        Me.CreditBox.MaxLength = 6
        Me.CreditBox.Name = "CreditBox"
        Me.CreditBox.Size = New System.Drawing.Size(130, 26)
        Me.CreditBox.TabIndex = 66
        Me.CreditBox.TabStop = false
        Me.CreditBox.Tag = "Credit Limit for this customer."
        Me.CreditBox.Text = "0"
        Me.CreditBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(246,Byte),Integer), CType(CType(226,Byte),Integer), CType(CType(163,Byte),Integer))
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label25.Location = New System.Drawing.Point(377, 168)
        Me.Label25.Name = "Label25"
        Me.Label25.Padding = New System.Windows.Forms.Padding(0, 0, 1, 0)
        Me.Label25.Size = New System.Drawing.Size(248, 15)
        Me.Label25.TabIndex = 65
        Me.Label25.Tag = ""
        Me.Label25.Text = "Invoice book prefix's to look for outstanding."
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'allactCk
        '
        Me.allactCk.AutoSize = true
        Me.allactCk.BackColor = System.Drawing.Color.FromArgb(CType(CType(246,Byte),Integer), CType(CType(226,Byte),Integer), CType(CType(163,Byte),Integer))
        Me.allactCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.allactCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.allactCk.Location = New System.Drawing.Point(377, 124)
        Me.allactCk.Name = "allactCk"
        Me.allactCk.Size = New System.Drawing.Size(250, 19)
        Me.allactCk.TabIndex = 64
        Me.allactCk.TabStop = false
        Me.allactCk.Tag = "Tick to show out standing total master accounts. "
        Me.allactCk.Text = "Show out standing totals from master act."
        Me.allactCk.UseVisualStyleBackColor = false
        '
        'bookbox
        '
        Me.bookbox.BackColor = System.Drawing.Color.White
        Me.bookbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.bookbox.Location = New System.Drawing.Point(377, 185)
        Me.bookbox.Name = "bookbox"
        Me.bookbox.Size = New System.Drawing.Size(242, 21)
        Me.bookbox.TabIndex = 62
        Me.bookbox.Tag = "Enter the Book Prefixs to  search."
        '
        'JobLenBox
        '
        Me.JobLenBox.BackColor = System.Drawing.Color.White
        Me.JobLenBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.JobLenBox.Location = New System.Drawing.Point(201, 360)
        Me.JobLenBox.MaxLength = 4
        Me.JobLenBox.Name = "JobLenBox"
        Me.JobLenBox.Size = New System.Drawing.Size(44, 22)
        Me.JobLenBox.TabIndex = 55
        Me.JobLenBox.Tag = "Enter the text for this field."
        Me.JobLenBox.Text = "0"
        Me.JobLenBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'classEditBut
        '
        Me.classEditBut.Location = New System.Drawing.Point(181, 297)
        Me.classEditBut.Name = "classEditBut"
        Me.classEditBut.Size = New System.Drawing.Size(66, 25)
        Me.classEditBut.TabIndex = 54
        Me.classEditBut.Tag = "Click to add or change a name in the user list"
        Me.classEditBut.Text = "Add/Edit"
        Me.classEditBut.UseVisualStyleBackColor = true
        '
        'jobclassCombo
        '
        Me.jobclassCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.jobclassCombo.FormattingEnabled = true
        Me.jobclassCombo.Location = New System.Drawing.Point(251, 298)
        Me.jobclassCombo.Name = "jobclassCombo"
        Me.jobclassCombo.Size = New System.Drawing.Size(96, 23)
        Me.jobclassCombo.TabIndex = 53
        '
        'JobStatCombo
        '
        Me.JobStatCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.JobStatCombo.FormattingEnabled = true
        Me.JobStatCombo.Items.AddRange(New Object() {"0 - Ready", "1 - On Order", "2 - Delayed", "3 - In Production", "4 - In Transit", "5 - Back Order", "6 - Postponed", "7 - Wait for client", "8 - Ring to book", "9 - Completed"})
        Me.JobStatCombo.Location = New System.Drawing.Point(183, 329)
        Me.JobStatCombo.Name = "JobStatCombo"
        Me.JobStatCombo.Size = New System.Drawing.Size(164, 23)
        Me.JobStatCombo.TabIndex = 52
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label21.Location = New System.Drawing.Point(9, 298)
        Me.Label21.Name = "Label21"
        Me.Label21.Padding = New System.Windows.Forms.Padding(0, 0, 1, 0)
        Me.Label21.Size = New System.Drawing.Size(170, 25)
        Me.Label21.TabIndex = 50
        Me.Label21.Tag = "Job Class Code is a short code eg. Repare Job = RJ or New Install = NI"
        Me.Label21.Text = "Type of Job Class "
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'changBut
        '
        Me.changBut.Location = New System.Drawing.Point(114, 88)
        Me.changBut.Name = "changBut"
        Me.changBut.Size = New System.Drawing.Size(66, 26)
        Me.changBut.TabIndex = 48
        Me.changBut.Tag = "Click to add or change a name in the user list"
        Me.changBut.Text = "Add/Edit"
        Me.changBut.UseVisualStyleBackColor = true
        '
        'serviceCombo
        '
        Me.serviceCombo.DropDownHeight = 150
        Me.serviceCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.serviceCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.serviceCombo.IntegralHeight = false
        Me.serviceCombo.Location = New System.Drawing.Point(183, 89)
        Me.serviceCombo.Name = "serviceCombo"
        Me.serviceCombo.Size = New System.Drawing.Size(165, 24)
        Me.serviceCombo.TabIndex = 46
        '
        'lockSalesManCk
        '
        Me.lockSalesManCk.AutoSize = true
        Me.lockSalesManCk.BackColor = System.Drawing.Color.Transparent
        Me.lockSalesManCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lockSalesManCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.lockSalesManCk.Location = New System.Drawing.Point(377, 91)
        Me.lockSalesManCk.Name = "lockSalesManCk"
        Me.lockSalesManCk.Size = New System.Drawing.Size(254, 20)
        Me.lockSalesManCk.TabIndex = 45
        Me.lockSalesManCk.TabStop = false
        Me.lockSalesManCk.Tag = "Tick to  lock sales person as defalt for this Customer."
        Me.lockSalesManCk.Text = "Tick to lock sales person to customer. "
        Me.lockSalesManCk.UseVisualStyleBackColor = false
        '
        'saveuserBut
        '
        Me.saveuserBut.Location = New System.Drawing.Point(354, 56)
        Me.saveuserBut.Name = "saveuserBut"
        Me.saveuserBut.Size = New System.Drawing.Size(275, 26)
        Me.saveuserBut.TabIndex = 16
        Me.saveuserBut.Tag = "Do not set if not the Default User for this computer."
        Me.saveuserBut.Text = "Set Sales Person as Default &User for computer"
        Me.saveuserBut.UseVisualStyleBackColor = true
        '
        'PDACk
        '
        Me.PDACk.AutoSize = true
        Me.PDACk.BackColor = System.Drawing.Color.Transparent
        Me.PDACk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.PDACk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.PDACk.Location = New System.Drawing.Point(26, 389)
        Me.PDACk.Name = "PDACk"
        Me.PDACk.Size = New System.Drawing.Size(294, 20)
        Me.PDACk.TabIndex = 20
        Me.PDACk.TabStop = false
        Me.PDACk.Tag = "Tick to Sync Invoice up to a Mobile Computer Device. "
        Me.PDACk.Text = "Ask to Sync Invoice up to a Mobile Computer."
        Me.PDACk.UseVisualStyleBackColor = false
        '
        'minBox
        '
        Me.minBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.minBox.FormattingEnabled = true
        Me.minBox.Items.AddRange(New Object() {"00", "10", "20", "30", "40", "50"})
        Me.minBox.Location = New System.Drawing.Point(290, 268)
        Me.minBox.Name = "minBox"
        Me.minBox.Size = New System.Drawing.Size(57, 23)
        Me.minBox.TabIndex = 7
        '
        'Label14
        '
        Me.Label14.AutoSize = true
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label14.Location = New System.Drawing.Point(270, 273)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(20, 16)
        Me.Label14.TabIndex = 42
        Me.Label14.Text = "M"
        '
        'hrBox
        '
        Me.hrBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hrBox.FormattingEnabled = true
        Me.hrBox.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24"})
        Me.hrBox.Location = New System.Drawing.Point(205, 268)
        Me.hrBox.Name = "hrBox"
        Me.hrBox.Size = New System.Drawing.Size(57, 23)
        Me.hrBox.TabIndex = 6
        '
        'DatePicker
        '
        Me.DatePicker.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.DatePicker.Location = New System.Drawing.Point(93, 238)
        Me.DatePicker.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.DatePicker.Name = "DatePicker"
        Me.DatePicker.Size = New System.Drawing.Size(254, 21)
        Me.DatePicker.TabIndex = 5
        '
        'UserChangeBut
        '
        Me.UserChangeBut.Location = New System.Drawing.Point(114, 56)
        Me.UserChangeBut.Name = "UserChangeBut"
        Me.UserChangeBut.Size = New System.Drawing.Size(66, 26)
        Me.UserChangeBut.TabIndex = 21
        Me.UserChangeBut.Tag = "Click to add or change a name in the user list"
        Me.UserChangeBut.Text = "Add/Edit"
        Me.UserChangeBut.UseVisualStyleBackColor = true
        '
        'salesCombo
        '
        Me.salesCombo.DropDownHeight = 150
        Me.salesCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.salesCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.salesCombo.IntegralHeight = false
        Me.salesCombo.Location = New System.Drawing.Point(183, 57)
        Me.salesCombo.Name = "salesCombo"
        Me.salesCombo.Size = New System.Drawing.Size(165, 24)
        Me.salesCombo.TabIndex = 0
        '
        'UserLabel
        '
        Me.UserLabel.BackColor = System.Drawing.Color.Transparent
        Me.UserLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.UserLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.UserLabel.Location = New System.Drawing.Point(12, 51)
        Me.UserLabel.Name = "UserLabel"
        Me.UserLabel.Padding = New System.Windows.Forms.Padding(0, 0, 235, 0)
        Me.UserLabel.Size = New System.Drawing.Size(617, 34)
        Me.UserLabel.TabIndex = 35
        Me.UserLabel.Tag = "This Field is renamable in setup"
        Me.UserLabel.Text = "Sales Person"
        Me.UserLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lastContactCk
        '
        Me.lastContactCk.AutoSize = true
        Me.lastContactCk.BackColor = System.Drawing.Color.Transparent
        Me.lastContactCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lastContactCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.lastContactCk.Location = New System.Drawing.Point(376, 367)
        Me.lastContactCk.Name = "lastContactCk"
        Me.lastContactCk.Size = New System.Drawing.Size(244, 19)
        Me.lastContactCk.TabIndex = 18
        Me.lastContactCk.TabStop = false
        Me.lastContactCk.Tag = "Tick to log this new Invoice as the Date of the last contact. "
        Me.lastContactCk.Text = "Tick to Log Invoice as Last Contact Date."
        Me.lastContactCk.UseVisualStyleBackColor = false
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(4, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(640, 34)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "Start a New Invoice "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TotBox
        '
        Me.TotBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(245,Byte),Integer), CType(CType(225,Byte),Integer), CType(CType(165,Byte),Integer))
        Me.TotBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TotBox.Location = New System.Drawing.Point(494, 278)
        Me.TotBox.Name = "TotBox"
        Me.TotBox.ReadOnly = true
        Me.TotBox.Size = New System.Drawing.Size(126, 24)
        Me.TotBox.TabIndex = 28
        Me.TotBox.TabStop = false
        Me.TotBox.Tag = "Enter letters [ABC] ect. to show names starting with the first letter only"
        Me.TotBox.Text = "0.00"
        Me.TotBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'odueBox
        '
        Me.odueBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(245,Byte),Integer), CType(CType(225,Byte),Integer), CType(CType(165,Byte),Integer))
        Me.odueBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.odueBox.Location = New System.Drawing.Point(494, 248)
        Me.odueBox.Name = "odueBox"
        Me.odueBox.ReadOnly = true
        Me.odueBox.Size = New System.Drawing.Size(126, 24)
        Me.odueBox.TabIndex = 27
        Me.odueBox.TabStop = false
        Me.odueBox.Tag = "Enter letters [ABC] ect. to show names starting with the first letter only"
        Me.odueBox.Text = "0.00"
        Me.odueBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TotalsCk
        '
        Me.TotalsCk.AutoSize = true
        Me.TotalsCk.BackColor = System.Drawing.Color.FromArgb(CType(CType(246,Byte),Integer), CType(CType(226,Byte),Integer), CType(CType(163,Byte),Integer))
        Me.TotalsCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TotalsCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.TotalsCk.Location = New System.Drawing.Point(377, 146)
        Me.TotalsCk.Name = "TotalsCk"
        Me.TotalsCk.Size = New System.Drawing.Size(248, 19)
        Me.TotalsCk.TabIndex = 17
        Me.TotalsCk.TabStop = false
        Me.TotalsCk.Tag = "Tick to show out standing amounts for this customer."
        Me.TotalsCk.Text = "Show out standing totals in Books below."
        Me.TotalsCk.UseVisualStyleBackColor = false
        '
        'LastServiceCk
        '
        Me.LastServiceCk.AutoSize = true
        Me.LastServiceCk.BackColor = System.Drawing.Color.Transparent
        Me.LastServiceCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LastServiceCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.LastServiceCk.Location = New System.Drawing.Point(376, 390)
        Me.LastServiceCk.Name = "LastServiceCk"
        Me.LastServiceCk.Size = New System.Drawing.Size(236, 19)
        Me.LastServiceCk.TabIndex = 19
        Me.LastServiceCk.TabStop = false
        Me.LastServiceCk.Tag = "Tick to log this new Invoice as the last service and date. "
        Me.LastServiceCk.Text = "Tick to Log this Invoice as Last Service."
        Me.LastServiceCk.UseVisualStyleBackColor = false
        '
        'Spare1Box
        '
        Me.Spare1Box.BackColor = System.Drawing.Color.White
        Me.Spare1Box.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Spare1Box.Location = New System.Drawing.Point(149, 208)
        Me.Spare1Box.MaxLength = 26
        Me.Spare1Box.Name = "Spare1Box"
        Me.Spare1Box.Size = New System.Drawing.Size(199, 22)
        Me.Spare1Box.TabIndex = 4
        Me.Spare1Box.Tag = "Enter the text for this field."
        '
        'code1Box
        '
        Me.code1Box.BackColor = System.Drawing.Color.White
        Me.code1Box.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.code1Box.Location = New System.Drawing.Point(183, 179)
        Me.code1Box.MaxLength = 16
        Me.code1Box.Name = "code1Box"
        Me.code1Box.Size = New System.Drawing.Size(165, 22)
        Me.code1Box.TabIndex = 3
        Me.code1Box.Tag = "Enter the text for this field."
        '
        'Code1Label
        '
        Me.Code1Label.BackColor = System.Drawing.Color.Transparent
        Me.Code1Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Code1Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Code1Label.Location = New System.Drawing.Point(19, 172)
        Me.Code1Label.Name = "Code1Label"
        Me.Code1Label.Padding = New System.Windows.Forms.Padding(0, 0, 170, 0)
        Me.Code1Label.Size = New System.Drawing.Size(335, 34)
        Me.Code1Label.TabIndex = 22
        Me.Code1Label.Tag = "This Field is renamable in setup"
        Me.Code1Label.Text = "Code Field   "
        Me.Code1Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OrderBox
        '
        Me.OrderBox.BackColor = System.Drawing.Color.White
        Me.OrderBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.OrderBox.Location = New System.Drawing.Point(183, 150)
        Me.OrderBox.MaxLength = 16
        Me.OrderBox.Name = "OrderBox"
        Me.OrderBox.Size = New System.Drawing.Size(165, 22)
        Me.OrderBox.TabIndex = 2
        Me.OrderBox.Tag = "Enter the text for this field."
        '
        'HirenewBut
        '
        Me.HirenewBut.BackColor = System.Drawing.Color.Transparent
        Me.HirenewBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.HirenewBut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.HirenewBut.FlatAppearance.BorderSize = 0
        Me.HirenewBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.HirenewBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(245,Byte),Integer), CType(CType(190,Byte),Integer))
        Me.HirenewBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.HirenewBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.HirenewBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.HirenewBut.Image = CType(resources.GetObject("HirenewBut.Image"),System.Drawing.Image)
        Me.HirenewBut.Location = New System.Drawing.Point(251, 420)
        Me.HirenewBut.Name = "HirenewBut"
        Me.HirenewBut.Size = New System.Drawing.Size(70, 68)
        Me.HirenewBut.TabIndex = 10
        Me.HirenewBut.Tag = "Click to start a new Hire Invoice"
        Me.HirenewBut.Text = "&Hire Invoice"
        Me.HirenewBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.HirenewBut.UseVisualStyleBackColor = false
        '
        'BackordNewBut
        '
        Me.BackordNewBut.BackColor = System.Drawing.Color.Transparent
        Me.BackordNewBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BackordNewBut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.BackordNewBut.FlatAppearance.BorderSize = 0
        Me.BackordNewBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.BackordNewBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(245,Byte),Integer), CType(CType(190,Byte),Integer))
        Me.BackordNewBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BackordNewBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.BackordNewBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.BackordNewBut.Image = CType(resources.GetObject("BackordNewBut.Image"),System.Drawing.Image)
        Me.BackordNewBut.Location = New System.Drawing.Point(403, 420)
        Me.BackordNewBut.Name = "BackordNewBut"
        Me.BackordNewBut.Size = New System.Drawing.Size(70, 68)
        Me.BackordNewBut.TabIndex = 12
        Me.BackordNewBut.Tag = "Click to start a new BackOrder"
        Me.BackordNewBut.Text = "&Back Order"
        Me.BackordNewBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BackordNewBut.UseVisualStyleBackColor = false
        '
        'laybuyNewBut
        '
        Me.laybuyNewBut.BackColor = System.Drawing.Color.Transparent
        Me.laybuyNewBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.laybuyNewBut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.laybuyNewBut.FlatAppearance.BorderSize = 0
        Me.laybuyNewBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.laybuyNewBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(245,Byte),Integer), CType(CType(190,Byte),Integer))
        Me.laybuyNewBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.laybuyNewBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.laybuyNewBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.laybuyNewBut.Image = CType(resources.GetObject("laybuyNewBut.Image"),System.Drawing.Image)
        Me.laybuyNewBut.Location = New System.Drawing.Point(175, 420)
        Me.laybuyNewBut.Name = "laybuyNewBut"
        Me.laybuyNewBut.Size = New System.Drawing.Size(70, 68)
        Me.laybuyNewBut.TabIndex = 9
        Me.laybuyNewBut.Tag = "Click to start a new Lay by"
        Me.laybuyNewBut.Text = "&Lay by"
        Me.laybuyNewBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.laybuyNewBut.UseVisualStyleBackColor = false
        '
        'EstNewBut
        '
        Me.EstNewBut.BackColor = System.Drawing.Color.Transparent
        Me.EstNewBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.EstNewBut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.EstNewBut.FlatAppearance.BorderSize = 0
        Me.EstNewBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.EstNewBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(245,Byte),Integer), CType(CType(190,Byte),Integer))
        Me.EstNewBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EstNewBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.EstNewBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.EstNewBut.Image = CType(resources.GetObject("EstNewBut.Image"),System.Drawing.Image)
        Me.EstNewBut.Location = New System.Drawing.Point(555, 420)
        Me.EstNewBut.Name = "EstNewBut"
        Me.EstNewBut.Size = New System.Drawing.Size(70, 68)
        Me.EstNewBut.TabIndex = 14
        Me.EstNewBut.Tag = "Click to start a new Estimate"
        Me.EstNewBut.Text = "&Estimate"
        Me.EstNewBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.EstNewBut.UseVisualStyleBackColor = false
        '
        'QuoteNewBut
        '
        Me.QuoteNewBut.BackColor = System.Drawing.Color.Transparent
        Me.QuoteNewBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.QuoteNewBut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.QuoteNewBut.FlatAppearance.BorderSize = 0
        Me.QuoteNewBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.QuoteNewBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(245,Byte),Integer), CType(CType(190,Byte),Integer))
        Me.QuoteNewBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.QuoteNewBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.QuoteNewBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.QuoteNewBut.Image = CType(resources.GetObject("QuoteNewBut.Image"),System.Drawing.Image)
        Me.QuoteNewBut.Location = New System.Drawing.Point(479, 420)
        Me.QuoteNewBut.Name = "QuoteNewBut"
        Me.QuoteNewBut.Size = New System.Drawing.Size(70, 68)
        Me.QuoteNewBut.TabIndex = 13
        Me.QuoteNewBut.Tag = "Click to start a new Quote"
        Me.QuoteNewBut.Text = "&Quote"
        Me.QuoteNewBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.QuoteNewBut.UseVisualStyleBackColor = false
        '
        'jobNewBut
        '
        Me.jobNewBut.BackColor = System.Drawing.Color.Transparent
        Me.jobNewBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.jobNewBut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.jobNewBut.FlatAppearance.BorderSize = 0
        Me.jobNewBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.jobNewBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(245,Byte),Integer), CType(CType(190,Byte),Integer))
        Me.jobNewBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.jobNewBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.jobNewBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.jobNewBut.Image = CType(resources.GetObject("jobNewBut.Image"),System.Drawing.Image)
        Me.jobNewBut.Location = New System.Drawing.Point(327, 420)
        Me.jobNewBut.Name = "jobNewBut"
        Me.jobNewBut.Size = New System.Drawing.Size(70, 68)
        Me.jobNewBut.TabIndex = 11
        Me.jobNewBut.Tag = "Click to start a new Job Card"
        Me.jobNewBut.Text = "&Job card"
        Me.jobNewBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.jobNewBut.UseVisualStyleBackColor = false
        '
        'newinvBut
        '
        Me.newinvBut.BackColor = System.Drawing.Color.Transparent
        Me.newinvBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.newinvBut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.newinvBut.FlatAppearance.BorderSize = 0
        Me.newinvBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.newinvBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(245,Byte),Integer), CType(CType(190,Byte),Integer))
        Me.newinvBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.newinvBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.newinvBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.newinvBut.Image = CType(resources.GetObject("newinvBut.Image"),System.Drawing.Image)
        Me.newinvBut.Location = New System.Drawing.Point(99, 420)
        Me.newinvBut.Name = "newinvBut"
        Me.newinvBut.Size = New System.Drawing.Size(70, 68)
        Me.newinvBut.TabIndex = 8
        Me.newinvBut.Tag = "Click to start a new Invoice"
        Me.newinvBut.Text = "&Invoice"
        Me.newinvBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.newinvBut.UseVisualStyleBackColor = false
        '
        'ExitNewBut
        '
        Me.ExitNewBut.BackColor = System.Drawing.Color.Transparent
        Me.ExitNewBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ExitNewBut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.ExitNewBut.FlatAppearance.BorderSize = 0
        Me.ExitNewBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.ExitNewBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(245,Byte),Integer), CType(CType(190,Byte),Integer))
        Me.ExitNewBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ExitNewBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ExitNewBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.ExitNewBut.Image = CType(resources.GetObject("ExitNewBut.Image"),System.Drawing.Image)
        Me.ExitNewBut.Location = New System.Drawing.Point(23, 420)
        Me.ExitNewBut.Name = "ExitNewBut"
        Me.ExitNewBut.Size = New System.Drawing.Size(70, 68)
        Me.ExitNewBut.TabIndex = 15
        Me.ExitNewBut.Tag = "Click to Exit "
        Me.ExitNewBut.Text = "E&xit"
        Me.ExitNewBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ExitNewBut.UseVisualStyleBackColor = false
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label8.Location = New System.Drawing.Point(647, 3)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(3, 500)
        Me.Label8.TabIndex = 7
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Linen
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label9.Location = New System.Drawing.Point(0, 3)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(3, 500)
        Me.Label9.TabIndex = 10
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label10.Location = New System.Drawing.Point(0, 503)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(650, 3)
        Me.Label10.TabIndex = 9
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Linen
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label11.Location = New System.Drawing.Point(0, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(650, 3)
        Me.Label11.TabIndex = 8
        '
        'dueBox
        '
        Me.dueBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(245,Byte),Integer), CType(CType(225,Byte),Integer), CType(CType(165,Byte),Integer))
        Me.dueBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.dueBox.Location = New System.Drawing.Point(494, 218)
        Me.dueBox.Name = "dueBox"
        Me.dueBox.ReadOnly = true
        Me.dueBox.Size = New System.Drawing.Size(126, 24)
        Me.dueBox.TabIndex = 1
        Me.dueBox.TabStop = false
        Me.dueBox.Tag = "Enter letters [ABC] ect. to show names starting with the first letter only"
        Me.dueBox.Text = "0.00"
        Me.dueBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'jobbox
        '
        Me.jobbox.BackColor = System.Drawing.Color.White
        Me.jobbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.jobbox.Location = New System.Drawing.Point(183, 121)
        Me.jobbox.MaxLength = 16
        Me.jobbox.Name = "jobbox"
        Me.jobbox.Size = New System.Drawing.Size(165, 22)
        Me.jobbox.TabIndex = 1
        Me.jobbox.Tag = "Enter the text for this field."
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label18.Location = New System.Drawing.Point(12, 230)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(91, 34)
        Me.Label18.TabIndex = 43
        Me.Label18.Text = "Creation or Start  Date"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label20.Location = New System.Drawing.Point(23, 83)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(137, 34)
        Me.Label20.TabIndex = 47
        Me.Label20.Text = "Serviceman"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label22.Location = New System.Drawing.Point(7, 328)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(179, 25)
        Me.Label22.TabIndex = 51
        Me.Label22.Text = "Parts Ordered or Job Status"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label13.Location = New System.Drawing.Point(19, 264)
        Me.Label13.Name = "Label13"
        Me.Label13.Padding = New System.Windows.Forms.Padding(0, 0, 150, 0)
        Me.Label13.Size = New System.Drawing.Size(335, 34)
        Me.Label13.TabIndex = 36
        Me.Label13.Tag = ""
        Me.Label13.Text = "Job Time If Required   H"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label23.Location = New System.Drawing.Point(12, 359)
        Me.Label23.Name = "Label23"
        Me.Label23.Padding = New System.Windows.Forms.Padding(0, 0, 1, 0)
        Me.Label23.Size = New System.Drawing.Size(206, 25)
        Me.Label23.TabIndex = 56
        Me.Label23.Tag = ""
        Me.Label23.Text = "Estimated Job Hours Length. "
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.AutoSize = true
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label24.Location = New System.Drawing.Point(23, 132)
        Me.Label24.Name = "Label24"
        Me.Label24.Padding = New System.Windows.Forms.Padding(0, 0, 1, 0)
        Me.Label24.Size = New System.Drawing.Size(157, 12)
        Me.Label24.TabIndex = 63
        Me.Label24.Tag = "Job Class Code is a short code eg. Repare Job = RJ or New Install = NI"
        Me.Label24.Text = "Keep empty if using mobile Invoicing "
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'jobLabel
        '
        Me.jobLabel.BackColor = System.Drawing.Color.Transparent
        Me.jobLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.jobLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.jobLabel.Location = New System.Drawing.Point(19, 110)
        Me.jobLabel.Name = "jobLabel"
        Me.jobLabel.Padding = New System.Windows.Forms.Padding(0, 0, 170, 0)
        Me.jobLabel.Size = New System.Drawing.Size(335, 34)
        Me.jobLabel.TabIndex = 4
        Me.jobLabel.Tag = "This Field is renamable in setup"
        Me.jobLabel.Text = "Job Number Field   "
        Me.jobLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'orderLabel
        '
        Me.orderLabel.BackColor = System.Drawing.Color.Transparent
        Me.orderLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.orderLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.orderLabel.Location = New System.Drawing.Point(19, 144)
        Me.orderLabel.Name = "orderLabel"
        Me.orderLabel.Padding = New System.Windows.Forms.Padding(0, 0, 170, 0)
        Me.orderLabel.Size = New System.Drawing.Size(335, 34)
        Me.orderLabel.TabIndex = 20
        Me.orderLabel.Tag = "This Field is renamable in setup"
        Me.orderLabel.Text = "Order Number Field   "
        Me.orderLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(246,Byte),Integer), CType(CType(226,Byte),Integer), CType(CType(163,Byte),Integer))
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label26.Location = New System.Drawing.Point(377, 320)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(86, 26)
        Me.Label26.TabIndex = 67
        Me.Label26.Text = "Credit Limit $"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Spare1Label
        '
        Me.Spare1Label.BackColor = System.Drawing.Color.Transparent
        Me.Spare1Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Spare1Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Spare1Label.Location = New System.Drawing.Point(10, 202)
        Me.Spare1Label.Name = "Spare1Label"
        Me.Spare1Label.Padding = New System.Windows.Forms.Padding(0, 0, 170, 0)
        Me.Spare1Label.Size = New System.Drawing.Size(311, 34)
        Me.Spare1Label.TabIndex = 24
        Me.Spare1Label.Tag = "This Field is renamable in setup"
        Me.Spare1Label.Text = "Spare Field   "
        Me.Spare1Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'totLb
        '
        Me.totLb.BackColor = System.Drawing.Color.Transparent
        Me.totLb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.totLb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.totLb.Location = New System.Drawing.Point(443, 279)
        Me.totLb.Name = "totLb"
        Me.totLb.Size = New System.Drawing.Size(46, 20)
        Me.totLb.TabIndex = 70
        Me.totLb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ovDueLb
        '
        Me.ovDueLb.BackColor = System.Drawing.Color.Transparent
        Me.ovDueLb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ovDueLb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.ovDueLb.Location = New System.Drawing.Point(443, 249)
        Me.ovDueLb.Name = "ovDueLb"
        Me.ovDueLb.Size = New System.Drawing.Size(46, 20)
        Me.ovDueLb.TabIndex = 69
        Me.ovDueLb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'duecntLab
        '
        Me.duecntLab.BackColor = System.Drawing.Color.Transparent
        Me.duecntLab.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.duecntLab.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.duecntLab.Location = New System.Drawing.Point(443, 220)
        Me.duecntLab.Name = "duecntLab"
        Me.duecntLab.Size = New System.Drawing.Size(46, 20)
        Me.duecntLab.TabIndex = 68
        Me.duecntLab.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(246,Byte),Integer), CType(CType(226,Byte),Integer), CType(CType(163,Byte),Integer))
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label17.Location = New System.Drawing.Point(377, 278)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(66, 26)
        Me.Label17.TabIndex = 31
        Me.Label17.Text = "Total"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(246,Byte),Integer), CType(CType(226,Byte),Integer), CType(CType(163,Byte),Integer))
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label15.Location = New System.Drawing.Point(377, 248)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(66, 26)
        Me.Label15.TabIndex = 30
        Me.Label15.Text = "Over Due"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(246,Byte),Integer), CType(CType(226,Byte),Integer), CType(CType(163,Byte),Integer))
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Label12.Location = New System.Drawing.Point(377, 218)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(66, 26)
        Me.Label12.TabIndex = 29
        Me.Label12.Text = "Due"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(246,Byte),Integer), CType(CType(226,Byte),Integer), CType(CType(163,Byte),Integer))
        Me.Label19.Location = New System.Drawing.Point(369, 119)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(260, 234)
        Me.Label19.TabIndex = 44
        '
        'openSBarBut
        '
        Me.openSBarBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.openSBarBut.BackColor = System.Drawing.Color.Transparent
        Me.openSBarBut.FlatAppearance.BorderSize = 0
        Me.openSBarBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.openSBarBut.Image = CType(resources.GetObject("openSBarBut.Image"),System.Drawing.Image)
        Me.openSBarBut.Location = New System.Drawing.Point(953, 268)
        Me.openSBarBut.Name = "openSBarBut"
        Me.openSBarBut.Size = New System.Drawing.Size(34, 34)
        Me.openSBarBut.TabIndex = 76
        Me.openSBarBut.TabStop = false
        Me.openSBarBut.UseVisualStyleBackColor = false
        '
        'findPanel
        '
        Me.findPanel.BackColor = System.Drawing.Color.LightGray
        Me.findPanel.BackgroundImage = CType(resources.GetObject("findPanel.BackgroundImage"),System.Drawing.Image)
        Me.findPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.findPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.findPanel.Controls.Add(Me.HideCk)
        Me.findPanel.Controls.Add(Me.SubFindBut)
        Me.findPanel.Controls.Add(Me.GroupBox1)
        Me.findPanel.Controls.Add(Me.Label4)
        Me.findPanel.Controls.Add(Me.Label7)
        Me.findPanel.Controls.Add(Me.Label6)
        Me.findPanel.Controls.Add(Me.Label5)
        Me.findPanel.Controls.Add(Me.findLetBox)
        Me.findPanel.Controls.Add(Me.Label3)
        Me.findPanel.Controls.Add(Me.findTextBox)
        Me.findPanel.Controls.Add(Me.Label2)
        Me.findPanel.Controls.Add(Me.findOkBut)
        Me.findPanel.Controls.Add(Me.FindExitBut)
        Me.findPanel.Location = New System.Drawing.Point(535, 229)
        Me.findPanel.Name = "findPanel"
        Me.findPanel.Size = New System.Drawing.Size(461, 300)
        Me.findPanel.TabIndex = 19
        Me.findPanel.Visible = false
        '
        'otherCk
        '
        Me.otherCk.AutoSize = true
        Me.otherCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.otherCk.Location = New System.Drawing.Point(6, 235)
        Me.otherCk.Name = "otherCk"
        Me.otherCk.Size = New System.Drawing.Size(177, 19)
        Me.otherCk.TabIndex = 84
        Me.otherCk.TabStop = false
        Me.otherCk.Tag = "Searchs in all 5 contacts for each company (will take a bit longer)"
        Me.otherCk.Text = "&Find in all 5 Contacts (Slow)"
        Me.otherCk.UseVisualStyleBackColor = true
        '
        'HideCk
        '
        Me.HideCk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.HideCk.AutoSize = true
        Me.HideCk.BackColor = System.Drawing.Color.Magenta
        Me.HideCk.Checked = true
        Me.HideCk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.HideCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.HideCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.HideCk.Location = New System.Drawing.Point(32, 158)
        Me.HideCk.Name = "HideCk"
        Me.HideCk.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.HideCk.Size = New System.Drawing.Size(137, 19)
        Me.HideCk.TabIndex = 83
        Me.HideCk.Tag = "This option Hides or Shows Customers who are deactivated."
        Me.HideCk.Text = "Hide Deactivated"
        Me.HideCk.UseVisualStyleBackColor = false
        '
        'SubFindBut
        '
        Me.SubFindBut.BackColor = System.Drawing.Color.Transparent
        Me.SubFindBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SubFindBut.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.SubFindBut.FlatAppearance.BorderSize = 0
        Me.SubFindBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.SubFindBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240,Byte),Integer), CType(CType(240,Byte),Integer), CType(CType(240,Byte),Integer))
        Me.SubFindBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SubFindBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SubFindBut.ForeColor = System.Drawing.Color.Black
        Me.SubFindBut.Image = CType(resources.GetObject("SubFindBut.Image"),System.Drawing.Image)
        Me.SubFindBut.Location = New System.Drawing.Point(89, 199)
        Me.SubFindBut.Name = "SubFindBut"
        Me.SubFindBut.Size = New System.Drawing.Size(66, 80)
        Me.SubFindBut.TabIndex = 3
        Me.SubFindBut.Tag = "Click to find in the current list only."
        Me.SubFindBut.Text = "&List Find"
        Me.SubFindBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.SubFindBut.UseVisualStyleBackColor = false
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.otherCk)
        Me.GroupBox1.Controls.Add(Me.noteCk)
        Me.GroupBox1.Controls.Add(Me.finduntickBut)
        Me.GroupBox1.Controls.Add(Me.findtickBut)
        Me.GroupBox1.Controls.Add(Me.EmailCk)
        Me.GroupBox1.Controls.Add(Me.findsavebut)
        Me.GroupBox1.Controls.Add(Me.FirstCk)
        Me.GroupBox1.Controls.Add(Me.MobCk)
        Me.GroupBox1.Controls.Add(Me.CodeCk)
        Me.GroupBox1.Controls.Add(Me.SpareCk)
        Me.GroupBox1.Controls.Add(Me.ContactCk)
        Me.GroupBox1.Controls.Add(Me.PhCk)
        Me.GroupBox1.Controls.Add(Me.PostCk)
        Me.GroupBox1.Controls.Add(Me.cityCk)
        Me.GroupBox1.Controls.Add(Me.AddCk)
        Me.GroupBox1.Controls.Add(Me.NameCk)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(242, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(198, 275)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = false
        Me.GroupBox1.Text = "Search only in fields selected."
        '
        'noteCk
        '
        Me.noteCk.AutoSize = true
        Me.noteCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.noteCk.Location = New System.Drawing.Point(6, 256)
        Me.noteCk.Name = "noteCk"
        Me.noteCk.Size = New System.Drawing.Size(96, 19)
        Me.noteCk.TabIndex = 85
        Me.noteCk.TabStop = false
        Me.noteCk.Tag = "Search in notes field (will take a bit longer)"
        Me.noteCk.Text = "&Notes (Slow)"
        Me.noteCk.UseVisualStyleBackColor = true
        '
        'finduntickBut
        '
        Me.finduntickBut.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.finduntickBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.finduntickBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240,Byte),Integer), CType(CType(240,Byte),Integer), CType(CType(240,Byte),Integer))
        Me.finduntickBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.finduntickBut.Location = New System.Drawing.Point(131, 103)
        Me.finduntickBut.Name = "finduntickBut"
        Me.finduntickBut.Size = New System.Drawing.Size(57, 36)
        Me.finduntickBut.TabIndex = 17
        Me.finduntickBut.TabStop = false
        Me.finduntickBut.Tag = "Click to untick all the options on this panel."
        Me.finduntickBut.Text = "&Untick"
        Me.finduntickBut.UseVisualStyleBackColor = true
        '
        'findtickBut
        '
        Me.findtickBut.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.findtickBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.findtickBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240,Byte),Integer), CType(CType(240,Byte),Integer), CType(CType(240,Byte),Integer))
        Me.findtickBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.findtickBut.Location = New System.Drawing.Point(131, 61)
        Me.findtickBut.Name = "findtickBut"
        Me.findtickBut.Size = New System.Drawing.Size(57, 36)
        Me.findtickBut.TabIndex = 16
        Me.findtickBut.TabStop = false
        Me.findtickBut.Tag = "Click to tick all the options on this panel."
        Me.findtickBut.Text = "&Tick All"
        Me.findtickBut.UseVisualStyleBackColor = true
        '
        'EmailCk
        '
        Me.EmailCk.AutoSize = true
        Me.EmailCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.EmailCk.Location = New System.Drawing.Point(6, 215)
        Me.EmailCk.Name = "EmailCk"
        Me.EmailCk.Size = New System.Drawing.Size(58, 19)
        Me.EmailCk.TabIndex = 10
        Me.EmailCk.TabStop = false
        Me.EmailCk.Tag = "Select the field to search in."
        Me.EmailCk.Text = "&Email"
        Me.EmailCk.UseVisualStyleBackColor = true
        '
        'findsavebut
        '
        Me.findsavebut.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.findsavebut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.findsavebut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240,Byte),Integer), CType(CType(240,Byte),Integer), CType(CType(240,Byte),Integer))
        Me.findsavebut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.findsavebut.Location = New System.Drawing.Point(131, 19)
        Me.findsavebut.Name = "findsavebut"
        Me.findsavebut.Size = New System.Drawing.Size(57, 36)
        Me.findsavebut.TabIndex = 11
        Me.findsavebut.TabStop = false
        Me.findsavebut.Tag = "Click to save the setups on this panel."
        Me.findsavebut.Text = "&Save"
        Me.findsavebut.UseVisualStyleBackColor = true
        '
        'FirstCk
        '
        Me.FirstCk.AutoSize = true
        Me.FirstCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.FirstCk.Location = New System.Drawing.Point(6, 15)
        Me.FirstCk.Name = "FirstCk"
        Me.FirstCk.Size = New System.Drawing.Size(96, 19)
        Me.FirstCk.TabIndex = 0
        Me.FirstCk.TabStop = false
        Me.FirstCk.Tag = "Select the field to search in."
        Me.FirstCk.Text = "&0 First Name"
        Me.FirstCk.UseVisualStyleBackColor = true
        '
        'MobCk
        '
        Me.MobCk.AutoSize = true
        Me.MobCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.MobCk.Location = New System.Drawing.Point(6, 195)
        Me.MobCk.Name = "MobCk"
        Me.MobCk.Size = New System.Drawing.Size(122, 19)
        Me.MobCk.TabIndex = 9
        Me.MobCk.TabStop = false
        Me.MobCk.Tag = "Select the field to search in."
        Me.MobCk.Text = "&9 Mobile Number"
        Me.MobCk.UseVisualStyleBackColor = true
        '
        'CodeCk
        '
        Me.CodeCk.AutoSize = true
        Me.CodeCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.CodeCk.Location = New System.Drawing.Point(6, 175)
        Me.CodeCk.Name = "CodeCk"
        Me.CodeCk.Size = New System.Drawing.Size(65, 19)
        Me.CodeCk.TabIndex = 8
        Me.CodeCk.TabStop = false
        Me.CodeCk.Tag = "Select the field to search in."
        Me.CodeCk.Text = "&8 Code"
        Me.CodeCk.UseVisualStyleBackColor = true
        '
        'SpareCk
        '
        Me.SpareCk.AutoSize = true
        Me.SpareCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SpareCk.Location = New System.Drawing.Point(6, 155)
        Me.SpareCk.Name = "SpareCk"
        Me.SpareCk.Size = New System.Drawing.Size(69, 19)
        Me.SpareCk.TabIndex = 7
        Me.SpareCk.TabStop = false
        Me.SpareCk.Tag = "Select the field to search in."
        Me.SpareCk.Text = "&7 Spare"
        Me.SpareCk.UseVisualStyleBackColor = true
        '
        'ContactCk
        '
        Me.ContactCk.AutoSize = true
        Me.ContactCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ContactCk.Location = New System.Drawing.Point(6, 135)
        Me.ContactCk.Name = "ContactCk"
        Me.ContactCk.Size = New System.Drawing.Size(114, 19)
        Me.ContactCk.TabIndex = 6
        Me.ContactCk.TabStop = false
        Me.ContactCk.Tag = "Select the field to search in."
        Me.ContactCk.Text = "&6 Contact Name"
        Me.ContactCk.UseVisualStyleBackColor = true
        '
        'PhCk
        '
        Me.PhCk.AutoSize = true
        Me.PhCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.PhCk.Location = New System.Drawing.Point(6, 115)
        Me.PhCk.Name = "PhCk"
        Me.PhCk.Size = New System.Drawing.Size(120, 19)
        Me.PhCk.TabIndex = 5
        Me.PhCk.TabStop = false
        Me.PhCk.Tag = "Select the field to search in."
        Me.PhCk.Text = "&5 Phone Number"
        Me.PhCk.UseVisualStyleBackColor = true
        '
        'PostCk
        '
        Me.PostCk.AutoSize = true
        Me.PostCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.PostCk.Location = New System.Drawing.Point(6, 95)
        Me.PostCk.Name = "PostCk"
        Me.PostCk.Size = New System.Drawing.Size(92, 19)
        Me.PostCk.TabIndex = 4
        Me.PostCk.TabStop = false
        Me.PostCk.Tag = "Select the field to search in."
        Me.PostCk.Text = "&4 Post Code"
        Me.PostCk.UseVisualStyleBackColor = true
        '
        'cityCk
        '
        Me.cityCk.AutoSize = true
        Me.cityCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cityCk.Location = New System.Drawing.Point(6, 75)
        Me.cityCk.Name = "cityCk"
        Me.cityCk.Size = New System.Drawing.Size(92, 19)
        Me.cityCk.TabIndex = 3
        Me.cityCk.TabStop = false
        Me.cityCk.Tag = "Select the field to search in."
        Me.cityCk.Text = "&3 City / State"
        Me.cityCk.UseVisualStyleBackColor = true
        '
        'AddCk
        '
        Me.AddCk.AutoSize = true
        Me.AddCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.AddCk.Location = New System.Drawing.Point(6, 55)
        Me.AddCk.Name = "AddCk"
        Me.AddCk.Size = New System.Drawing.Size(80, 19)
        Me.AddCk.TabIndex = 2
        Me.AddCk.TabStop = false
        Me.AddCk.Tag = "Select the field to search in."
        Me.AddCk.Text = "&2 Address"
        Me.AddCk.UseVisualStyleBackColor = true
        '
        'NameCk
        '
        Me.NameCk.AutoSize = true
        Me.NameCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.NameCk.Location = New System.Drawing.Point(6, 35)
        Me.NameCk.Name = "NameCk"
        Me.NameCk.Size = New System.Drawing.Size(70, 19)
        Me.NameCk.TabIndex = 1
        Me.NameCk.TabStop = false
        Me.NameCk.Tag = "Select the field to search in."
        Me.NameCk.Text = "&1 Name"
        Me.NameCk.UseVisualStyleBackColor = true
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.DarkGray
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label4.Location = New System.Drawing.Point(456, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(3, 292)
        Me.Label4.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label7.Location = New System.Drawing.Point(0, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(3, 292)
        Me.Label7.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.DarkGray
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label6.Location = New System.Drawing.Point(0, 295)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(459, 3)
        Me.Label6.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(459, 3)
        Me.Label5.TabIndex = 8
        '
        'findLetBox
        '
        Me.findLetBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(230,Byte),Integer), CType(CType(230,Byte),Integer), CType(CType(230,Byte),Integer))
        Me.findLetBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.findLetBox.Location = New System.Drawing.Point(28, 122)
        Me.findLetBox.Name = "findLetBox"
        Me.findLetBox.Size = New System.Drawing.Size(191, 26)
        Me.findLetBox.TabIndex = 1
        Me.findLetBox.Tag = "Enter letters [ABC] ect. to show names starting with the first letter only"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label3.Location = New System.Drawing.Point(17, 86)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(211, 69)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Find names starting with the 1st. letter. [ABC] or [Blank] = all. "
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'findTextBox
        '
        Me.findTextBox.BackColor = System.Drawing.Color.White
        Me.findTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.findTextBox.Location = New System.Drawing.Point(28, 45)
        Me.findTextBox.Name = "findTextBox"
        Me.findTextBox.Size = New System.Drawing.Size(191, 26)
        Me.findTextBox.TabIndex = 0
        Me.findTextBox.Tag = "Enter the text you wish to find."
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label2.Location = New System.Drawing.Point(17, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(211, 54)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Type text to find in list."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'findOkBut
        '
        Me.findOkBut.BackColor = System.Drawing.Color.Transparent
        Me.findOkBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.findOkBut.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.findOkBut.FlatAppearance.BorderSize = 0
        Me.findOkBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.findOkBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240,Byte),Integer), CType(CType(240,Byte),Integer), CType(CType(240,Byte),Integer))
        Me.findOkBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.findOkBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.findOkBut.ForeColor = System.Drawing.Color.Black
        Me.findOkBut.Image = CType(resources.GetObject("findOkBut.Image"),System.Drawing.Image)
        Me.findOkBut.Location = New System.Drawing.Point(162, 199)
        Me.findOkBut.Name = "findOkBut"
        Me.findOkBut.Size = New System.Drawing.Size(66, 80)
        Me.findOkBut.TabIndex = 2
        Me.findOkBut.Tag = "click to find in the full date base of names."
        Me.findOkBut.Text = "All &Find"
        Me.findOkBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.findOkBut.UseVisualStyleBackColor = false
        '
        'FindExitBut
        '
        Me.FindExitBut.BackColor = System.Drawing.Color.Transparent
        Me.FindExitBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.FindExitBut.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.FindExitBut.FlatAppearance.BorderSize = 0
        Me.FindExitBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.FindExitBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240,Byte),Integer), CType(CType(240,Byte),Integer), CType(CType(240,Byte),Integer))
        Me.FindExitBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FindExitBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.FindExitBut.ForeColor = System.Drawing.Color.Black
        Me.FindExitBut.Image = CType(resources.GetObject("FindExitBut.Image"),System.Drawing.Image)
        Me.FindExitBut.Location = New System.Drawing.Point(16, 199)
        Me.FindExitBut.Name = "FindExitBut"
        Me.FindExitBut.Size = New System.Drawing.Size(66, 80)
        Me.FindExitBut.TabIndex = 0
        Me.FindExitBut.Tag = "Click to exit screen"
        Me.FindExitBut.Text = " E&xit"
        Me.FindExitBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.FindExitBut.UseVisualStyleBackColor = false
        '
        'totalPanel
        '
        Me.totalPanel.BackColor = System.Drawing.Color.Silver
        Me.totalPanel.BackgroundImage = CType(resources.GetObject("totalPanel.BackgroundImage"),System.Drawing.Image)
        Me.totalPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.totalPanel.Controls.Add(Me.FaxBox)
        Me.totalPanel.Controls.Add(Me.PhBox)
        Me.totalPanel.Controls.Add(Me.sparebox)
        Me.totalPanel.Controls.Add(Me.mobbox)
        Me.totalPanel.Controls.Add(Me.codebox)
        Me.totalPanel.Controls.Add(Me.FaxLabel)
        Me.totalPanel.Controls.Add(Me.PhLabel)
        Me.totalPanel.Controls.Add(Me.mobLabel)
        Me.totalPanel.Controls.Add(Me.spareLabel)
        Me.totalPanel.Controls.Add(Me.CodeLabel)
        Me.totalPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.totalPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.totalPanel.Location = New System.Drawing.Point(0, 529)
        Me.totalPanel.Name = "totalPanel"
        Me.totalPanel.Size = New System.Drawing.Size(1008, 37)
        Me.totalPanel.TabIndex = 17
        '
        'FaxBox
        '
        Me.FaxBox.BackColor = System.Drawing.Color.AntiqueWhite
        Me.FaxBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.FaxBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.FaxBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.FaxBox.Location = New System.Drawing.Point(183, 8)
        Me.FaxBox.Name = "FaxBox"
        Me.FaxBox.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.FaxBox.Size = New System.Drawing.Size(110, 20)
        Me.FaxBox.TabIndex = 8
        Me.FaxBox.Tag = "Click to send Number to Clipboard."
        Me.FaxBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PhBox
        '
        Me.PhBox.BackColor = System.Drawing.Color.AntiqueWhite
        Me.PhBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PhBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.PhBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.PhBox.Location = New System.Drawing.Point(35, 8)
        Me.PhBox.Name = "PhBox"
        Me.PhBox.Size = New System.Drawing.Size(110, 20)
        Me.PhBox.TabIndex = 6
        Me.PhBox.Tag = "Click to send Number to Clipboard. / Double Click to Dial Number"
        Me.PhBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'sparebox
        '
        Me.sparebox.BackColor = System.Drawing.Color.AntiqueWhite
        Me.sparebox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.sparebox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.sparebox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.sparebox.Location = New System.Drawing.Point(568, 8)
        Me.sparebox.Name = "sparebox"
        Me.sparebox.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.sparebox.Size = New System.Drawing.Size(153, 20)
        Me.sparebox.TabIndex = 2
        Me.sparebox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mobbox
        '
        Me.mobbox.BackColor = System.Drawing.Color.AntiqueWhite
        Me.mobbox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.mobbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.mobbox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.mobbox.Location = New System.Drawing.Point(336, 8)
        Me.mobbox.Name = "mobbox"
        Me.mobbox.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.mobbox.Size = New System.Drawing.Size(110, 20)
        Me.mobbox.TabIndex = 1
        Me.mobbox.Tag = "Click to send Number to Clipboard. /  Double Click to Dial Number"
        Me.mobbox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'codebox
        '
        Me.codebox.BackColor = System.Drawing.Color.AntiqueWhite
        Me.codebox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.codebox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.codebox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.codebox.Location = New System.Drawing.Point(847, 8)
        Me.codebox.Name = "codebox"
        Me.codebox.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.codebox.Size = New System.Drawing.Size(153, 20)
        Me.codebox.TabIndex = 0
        Me.codebox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FaxLabel
        '
        Me.FaxLabel.AutoSize = true
        Me.FaxLabel.BackColor = System.Drawing.Color.Transparent
        Me.FaxLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.FaxLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.FaxLabel.Location = New System.Drawing.Point(153, 11)
        Me.FaxLabel.Name = "FaxLabel"
        Me.FaxLabel.Size = New System.Drawing.Size(27, 15)
        Me.FaxLabel.TabIndex = 9
        Me.FaxLabel.Tag = ""
        Me.FaxLabel.Text = "Fax"
        Me.FaxLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PhLabel
        '
        Me.PhLabel.AutoSize = true
        Me.PhLabel.BackColor = System.Drawing.Color.Transparent
        Me.PhLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.PhLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.PhLabel.Location = New System.Drawing.Point(4, 11)
        Me.PhLabel.Name = "PhLabel"
        Me.PhLabel.Size = New System.Drawing.Size(28, 15)
        Me.PhLabel.TabIndex = 7
        Me.PhLabel.Text = " Ph."
        Me.PhLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mobLabel
        '
        Me.mobLabel.AutoSize = true
        Me.mobLabel.BackColor = System.Drawing.Color.Transparent
        Me.mobLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.mobLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.mobLabel.Location = New System.Drawing.Point(301, 11)
        Me.mobLabel.Name = "mobLabel"
        Me.mobLabel.Size = New System.Drawing.Size(32, 15)
        Me.mobLabel.TabIndex = 5
        Me.mobLabel.Tag = ""
        Me.mobLabel.Text = "Mob"
        Me.mobLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'spareLabel
        '
        Me.spareLabel.BackColor = System.Drawing.Color.Transparent
        Me.spareLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.spareLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.spareLabel.Location = New System.Drawing.Point(455, 11)
        Me.spareLabel.Name = "spareLabel"
        Me.spareLabel.Size = New System.Drawing.Size(106, 15)
        Me.spareLabel.TabIndex = 4
        Me.spareLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CodeLabel
        '
        Me.CodeLabel.BackColor = System.Drawing.Color.Transparent
        Me.CodeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.CodeLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.CodeLabel.Location = New System.Drawing.Point(731, 11)
        Me.CodeLabel.Name = "CodeLabel"
        Me.CodeLabel.Size = New System.Drawing.Size(110, 15)
        Me.CodeLabel.TabIndex = 3
        Me.CodeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'listPanel
        '
        Me.listPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(241,Byte),Integer), CType(CType(221,Byte),Integer), CType(CType(158,Byte),Integer))
        Me.listPanel.BackgroundImage = CType(resources.GetObject("listPanel.BackgroundImage"),System.Drawing.Image)
        Me.listPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.listPanel.Controls.Add(Me.memoMBut)
        Me.listPanel.Controls.Add(Me.LastInvBut)
        Me.listPanel.Controls.Add(Me.LNotPaid)
        Me.listPanel.Controls.Add(Me.DocBut)
        Me.listPanel.Controls.Add(Me.listbut)
        Me.listPanel.Controls.Add(Me.findBut)
        Me.listPanel.Controls.Add(Me.Emailbut)
        Me.listPanel.Controls.Add(Me.printBut)
        Me.listPanel.Controls.Add(Me.undeletebut)
        Me.listPanel.Controls.Add(Me.deletebut)
        Me.listPanel.Controls.Add(Me.Selectbut)
        Me.listPanel.Controls.Add(Me.changebut)
        Me.listPanel.Controls.Add(Me.addbut)
        Me.listPanel.Controls.Add(Me.exitbut)
        Me.listPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.listPanel.Location = New System.Drawing.Point(0, 566)
        Me.listPanel.Name = "listPanel"
        Me.listPanel.Size = New System.Drawing.Size(1008, 80)
        Me.listPanel.TabIndex = 1
        Me.listPanel.Visible = false
        '
        'memoMBut
        '
        Me.memoMBut.BackColor = System.Drawing.Color.Transparent
        Me.memoMBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.memoMBut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.memoMBut.FlatAppearance.BorderSize = 0
        Me.memoMBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.memoMBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(245,Byte),Integer), CType(CType(190,Byte),Integer))
        Me.memoMBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.memoMBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.memoMBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.memoMBut.Image = CType(resources.GetObject("memoMBut.Image"),System.Drawing.Image)
        Me.memoMBut.Location = New System.Drawing.Point(567, 6)
        Me.memoMBut.Name = "memoMBut"
        Me.memoMBut.Size = New System.Drawing.Size(66, 68)
        Me.memoMBut.TabIndex = 8
        Me.memoMBut.Tag = "Click to Put customer on Memo"
        Me.memoMBut.Text = "Memo Mail"
        Me.memoMBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.memoMBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.memoMBut.UseVisualStyleBackColor = false
        '
        'LastInvBut
        '
        Me.LastInvBut.BackColor = System.Drawing.Color.Transparent
        Me.LastInvBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.LastInvBut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.LastInvBut.FlatAppearance.BorderSize = 0
        Me.LastInvBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.LastInvBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(245,Byte),Integer), CType(CType(190,Byte),Integer))
        Me.LastInvBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LastInvBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LastInvBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.LastInvBut.Image = CType(resources.GetObject("LastInvBut.Image"),System.Drawing.Image)
        Me.LastInvBut.Location = New System.Drawing.Point(847, 6)
        Me.LastInvBut.Name = "LastInvBut"
        Me.LastInvBut.Size = New System.Drawing.Size(68, 68)
        Me.LastInvBut.TabIndex = 12
        Me.LastInvBut.Tag = "Click to Show the last invoice for the currently highlighted Customer"
        Me.LastInvBut.Text = "Last &Inv. for Client"
        Me.LastInvBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.LastInvBut.UseCompatibleTextRendering = true
        Me.LastInvBut.UseVisualStyleBackColor = false
        '
        'LNotPaid
        '
        Me.LNotPaid.BackColor = System.Drawing.Color.Transparent
        Me.LNotPaid.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.LNotPaid.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.LNotPaid.FlatAppearance.BorderSize = 0
        Me.LNotPaid.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.LNotPaid.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(245,Byte),Integer), CType(CType(190,Byte),Integer))
        Me.LNotPaid.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LNotPaid.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LNotPaid.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.LNotPaid.Image = CType(resources.GetObject("LNotPaid.Image"),System.Drawing.Image)
        Me.LNotPaid.Location = New System.Drawing.Point(776, 6)
        Me.LNotPaid.Name = "LNotPaid"
        Me.LNotPaid.Size = New System.Drawing.Size(68, 68)
        Me.LNotPaid.TabIndex = 11
        Me.LNotPaid.Tag = "Click to list the not paid Invoices  for the currently highlighted Customer"
        Me.LNotPaid.Text = "&Not  paid for  Client"
        Me.LNotPaid.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.LNotPaid.UseCompatibleTextRendering = true
        Me.LNotPaid.UseVisualStyleBackColor = false
        '
        'DocBut
        '
        Me.DocBut.BackColor = System.Drawing.Color.Transparent
        Me.DocBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DocBut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.DocBut.FlatAppearance.BorderSize = 0
        Me.DocBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.DocBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(245,Byte),Integer), CType(CType(190,Byte),Integer))
        Me.DocBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DocBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.DocBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.DocBut.Image = CType(resources.GetObject("DocBut.Image"),System.Drawing.Image)
        Me.DocBut.Location = New System.Drawing.Point(918, 6)
        Me.DocBut.Name = "DocBut"
        Me.DocBut.Size = New System.Drawing.Size(78, 68)
        Me.DocBut.TabIndex = 13
        Me.DocBut.Tag = "Click to show or attach document to this Customer."
        Me.DocBut.Text = "Docu&ments"
        Me.DocBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.DocBut.UseCompatibleTextRendering = true
        Me.DocBut.UseVisualStyleBackColor = false
        '
        'listbut
        '
        Me.listbut.BackColor = System.Drawing.Color.Transparent
        Me.listbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.listbut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.listbut.FlatAppearance.BorderSize = 0
        Me.listbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.listbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(245,Byte),Integer), CType(CType(190,Byte),Integer))
        Me.listbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.listbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.listbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.listbut.Image = CType(resources.GetObject("listbut.Image"),System.Drawing.Image)
        Me.listbut.Location = New System.Drawing.Point(705, 6)
        Me.listbut.Name = "listbut"
        Me.listbut.Size = New System.Drawing.Size(68, 68)
        Me.listbut.TabIndex = 10
        Me.listbut.Tag = "Click to list the Invoices  for the currently highlighted Customer"
        Me.listbut.Text = "&List  All   for  Client"
        Me.listbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.listbut.UseCompatibleTextRendering = true
        Me.listbut.UseVisualStyleBackColor = false
        '
        'findBut
        '
        Me.findBut.BackColor = System.Drawing.Color.Transparent
        Me.findBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.findBut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.findBut.FlatAppearance.BorderSize = 0
        Me.findBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.findBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(245,Byte),Integer), CType(CType(190,Byte),Integer))
        Me.findBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.findBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.findBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.findBut.Image = CType(resources.GetObject("findBut.Image"),System.Drawing.Image)
        Me.findBut.Location = New System.Drawing.Point(357, 6)
        Me.findBut.Name = "findBut"
        Me.findBut.Size = New System.Drawing.Size(66, 68)
        Me.findBut.TabIndex = 5
        Me.findBut.Tag = "Click to find a Customer with the entered find text."
        Me.findBut.Text = "&Find"
        Me.findBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.findBut.UseVisualStyleBackColor = false
        '
        'Emailbut
        '
        Me.Emailbut.BackColor = System.Drawing.Color.Transparent
        Me.Emailbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Emailbut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.Emailbut.FlatAppearance.BorderSize = 0
        Me.Emailbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.Emailbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(245,Byte),Integer), CType(CType(190,Byte),Integer))
        Me.Emailbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Emailbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Emailbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Emailbut.Image = CType(resources.GetObject("Emailbut.Image"),System.Drawing.Image)
        Me.Emailbut.Location = New System.Drawing.Point(636, 6)
        Me.Emailbut.Name = "Emailbut"
        Me.Emailbut.Size = New System.Drawing.Size(66, 68)
        Me.Emailbut.TabIndex = 9
        Me.Emailbut.Tag = "Click to email the selected Customer."
        Me.Emailbut.Text = "&Email"
        Me.Emailbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Emailbut.UseVisualStyleBackColor = false
        '
        'printBut
        '
        Me.printBut.BackColor = System.Drawing.Color.Transparent
        Me.printBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.printBut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.printBut.FlatAppearance.BorderSize = 0
        Me.printBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.printBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(245,Byte),Integer), CType(CType(190,Byte),Integer))
        Me.printBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.printBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.printBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.printBut.Image = CType(resources.GetObject("printBut.Image"),System.Drawing.Image)
        Me.printBut.Location = New System.Drawing.Point(288, 6)
        Me.printBut.Name = "printBut"
        Me.printBut.Size = New System.Drawing.Size(66, 68)
        Me.printBut.TabIndex = 4
        Me.printBut.Tag = "Click to print selected customers  OR  a list of selected  OR  mail stickers. "
        Me.printBut.Text = "&Print OR Sticker"
        Me.printBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.printBut.UseVisualStyleBackColor = false
        '
        'undeletebut
        '
        Me.undeletebut.BackColor = System.Drawing.Color.Transparent
        Me.undeletebut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.undeletebut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.undeletebut.FlatAppearance.BorderSize = 0
        Me.undeletebut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.undeletebut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(245,Byte),Integer), CType(CType(190,Byte),Integer))
        Me.undeletebut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.undeletebut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.undeletebut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.undeletebut.Image = CType(resources.GetObject("undeletebut.Image"),System.Drawing.Image)
        Me.undeletebut.Location = New System.Drawing.Point(495, 6)
        Me.undeletebut.Name = "undeletebut"
        Me.undeletebut.Size = New System.Drawing.Size(69, 68)
        Me.undeletebut.TabIndex = 7
        Me.undeletebut.Tag = "Click to undelete the last deleted Customer"
        Me.undeletebut.Text = "&Undelete"
        Me.undeletebut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.undeletebut.UseVisualStyleBackColor = false
        '
        'deletebut
        '
        Me.deletebut.BackColor = System.Drawing.Color.Transparent
        Me.deletebut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.deletebut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.deletebut.FlatAppearance.BorderSize = 0
        Me.deletebut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.deletebut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(245,Byte),Integer), CType(CType(190,Byte),Integer))
        Me.deletebut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.deletebut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.deletebut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.deletebut.Image = CType(resources.GetObject("deletebut.Image"),System.Drawing.Image)
        Me.deletebut.Location = New System.Drawing.Point(426, 6)
        Me.deletebut.Name = "deletebut"
        Me.deletebut.Size = New System.Drawing.Size(66, 68)
        Me.deletebut.TabIndex = 6
        Me.deletebut.Tag = "Click to delete the highlighted Customer."
        Me.deletebut.Text = "Delete"
        Me.deletebut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.deletebut.UseVisualStyleBackColor = false
        '
        'Selectbut
        '
        Me.Selectbut.BackColor = System.Drawing.Color.Transparent
        Me.Selectbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Selectbut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.Selectbut.FlatAppearance.BorderSize = 0
        Me.Selectbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.Selectbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(245,Byte),Integer), CType(CType(190,Byte),Integer))
        Me.Selectbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Selectbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Selectbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.Selectbut.Image = CType(resources.GetObject("Selectbut.Image"),System.Drawing.Image)
        Me.Selectbut.Location = New System.Drawing.Point(78, 6)
        Me.Selectbut.Name = "Selectbut"
        Me.Selectbut.Size = New System.Drawing.Size(66, 68)
        Me.Selectbut.TabIndex = 1
        Me.Selectbut.Tag = "Click to Select the Customer highlighted"
        Me.Selectbut.Text = "&Select"
        Me.Selectbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Selectbut.UseVisualStyleBackColor = false
        '
        'changebut
        '
        Me.changebut.BackColor = System.Drawing.Color.Transparent
        Me.changebut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.changebut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.changebut.FlatAppearance.BorderSize = 0
        Me.changebut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.changebut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(245,Byte),Integer), CType(CType(190,Byte),Integer))
        Me.changebut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.changebut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.changebut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.changebut.Image = CType(resources.GetObject("changebut.Image"),System.Drawing.Image)
        Me.changebut.Location = New System.Drawing.Point(219, 6)
        Me.changebut.Name = "changebut"
        Me.changebut.Size = New System.Drawing.Size(66, 68)
        Me.changebut.TabIndex = 3
        Me.changebut.Tag = "Click to change a Customer account. "
        Me.changebut.Text = "&Change"
        Me.changebut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.changebut.UseVisualStyleBackColor = false
        '
        'addbut
        '
        Me.addbut.BackColor = System.Drawing.Color.Transparent
        Me.addbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.addbut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.addbut.FlatAppearance.BorderSize = 0
        Me.addbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.addbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(245,Byte),Integer), CType(CType(190,Byte),Integer))
        Me.addbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.addbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.addbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.addbut.Image = CType(resources.GetObject("addbut.Image"),System.Drawing.Image)
        Me.addbut.Location = New System.Drawing.Point(147, 6)
        Me.addbut.Name = "addbut"
        Me.addbut.Size = New System.Drawing.Size(69, 68)
        Me.addbut.TabIndex = 2
        Me.addbut.Tag = "Click to add a new Customer Account."
        Me.addbut.Text = "&Add Customer"
        Me.addbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.addbut.UseCompatibleTextRendering = true
        Me.addbut.UseVisualStyleBackColor = false
        '
        'exitbut
        '
        Me.exitbut.BackColor = System.Drawing.Color.Transparent
        Me.exitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.exitbut.FlatAppearance.BorderColor = System.Drawing.Color.Goldenrod
        Me.exitbut.FlatAppearance.BorderSize = 0
        Me.exitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.exitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(245,Byte),Integer), CType(CType(190,Byte),Integer))
        Me.exitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.exitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.exitbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.exitbut.Image = CType(resources.GetObject("exitbut.Image"),System.Drawing.Image)
        Me.exitbut.Location = New System.Drawing.Point(9, 6)
        Me.exitbut.Name = "exitbut"
        Me.exitbut.Size = New System.Drawing.Size(66, 68)
        Me.exitbut.TabIndex = 0
        Me.exitbut.Tag = "Click to exit Customer list."
        Me.exitbut.Text = "E&xit"
        Me.exitbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.exitbut.UseVisualStyleBackColor = false
        '
        'toppanel
        '
        Me.toppanel.BackColor = System.Drawing.Color.Silver
        Me.toppanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.toppanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.toppanel.Controls.Add(Me.topbutpanel)
        Me.toppanel.Controls.Add(Me.DeactivateCK)
        Me.toppanel.Controls.Add(Me.recentBut)
        Me.toppanel.Controls.Add(Me.recentList)
        Me.toppanel.Controls.Add(Me.findLabel)
        Me.toppanel.Controls.Add(Me.CountLabel)
        Me.toppanel.Controls.Add(Me.toplabel)
        Me.toppanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.toppanel.Location = New System.Drawing.Point(0, 0)
        Me.toppanel.Name = "toppanel"
        Me.toppanel.Size = New System.Drawing.Size(1008, 42)
        Me.toppanel.TabIndex = 14
        '
        'topbutpanel
        '
        Me.topbutpanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.topbutpanel.BackColor = System.Drawing.Color.Transparent
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.topbutpanel.Controls.Add(Me.tmaxbut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.topbutpanel.Location = New System.Drawing.Point(881, 7)
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.Size = New System.Drawing.Size(116, 28)
        Me.topbutpanel.TabIndex = 59
        '
        'helpBut
        '
        Me.helpBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.helpBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.helpBut.BackgroundImage = My.Resources.Resources.buthelp
        Me.helpBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.helpBut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.helpBut.FlatAppearance.BorderSize = 0
        Me.helpBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.helpBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.helpBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.helpBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.helpBut.ForeColor = System.Drawing.Color.White
        Me.helpBut.Location = New System.Drawing.Point(4, 0)
        Me.helpBut.Margin = New System.Windows.Forms.Padding(0)
        Me.helpBut.Name = "helpBut"
        Me.helpBut.Size = New System.Drawing.Size(28, 28)
        Me.helpBut.TabIndex = 3
        Me.helpBut.Tag = "Click to bring up help files"
        Me.helpBut.UseVisualStyleBackColor = false
        '
        'tmaxbut
        '
        Me.tmaxbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.tmaxbut.BackColor = System.Drawing.Color.Blue
        Me.tmaxbut.BackgroundImage = My.Resources.Resources.butmax1
        Me.tmaxbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tmaxbut.FlatAppearance.BorderSize = 0
        Me.tmaxbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.tmaxbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128,Byte),Integer), CType(CType(128,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.tmaxbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tmaxbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.tmaxbut.ForeColor = System.Drawing.Color.White
        Me.tmaxbut.Location = New System.Drawing.Point(60, 0)
        Me.tmaxbut.Margin = New System.Windows.Forms.Padding(0)
        Me.tmaxbut.Name = "tmaxbut"
        Me.tmaxbut.Size = New System.Drawing.Size(28, 28)
        Me.tmaxbut.TabIndex = 1
        Me.tmaxbut.Tag = "Click to re size screen"
        Me.tmaxbut.UseVisualStyleBackColor = false
        '
        'texitbut
        '
        Me.texitbut.BackColor = System.Drawing.Color.Red
        Me.texitbut.BackgroundImage = My.Resources.Resources.butexit
        Me.texitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.texitbut.Dock = System.Windows.Forms.DockStyle.Right
        Me.texitbut.FlatAppearance.BorderSize = 0
        Me.texitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Maroon
        Me.texitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer), CType(CType(128,Byte),Integer))
        Me.texitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.texitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.texitbut.ForeColor = System.Drawing.Color.White
        Me.texitbut.Location = New System.Drawing.Point(88, 0)
        Me.texitbut.Margin = New System.Windows.Forms.Padding(0)
        Me.texitbut.Name = "texitbut"
        Me.texitbut.Size = New System.Drawing.Size(28, 28)
        Me.texitbut.TabIndex = 0
        Me.texitbut.Tag = "Click to exit screen"
        Me.texitbut.Text = "    X"
        Me.texitbut.UseVisualStyleBackColor = false
        '
        'Tminbut
        '
        Me.Tminbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Tminbut.BackColor = System.Drawing.Color.Blue
        Me.Tminbut.BackgroundImage = My.Resources.Resources.butmin1
        Me.Tminbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Tminbut.FlatAppearance.BorderSize = 0
        Me.Tminbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.Tminbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128,Byte),Integer), CType(CType(128,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.Tminbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Tminbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Tminbut.ForeColor = System.Drawing.Color.White
        Me.Tminbut.Location = New System.Drawing.Point(32, 0)
        Me.Tminbut.Margin = New System.Windows.Forms.Padding(0)
        Me.Tminbut.Name = "Tminbut"
        Me.Tminbut.Size = New System.Drawing.Size(28, 28)
        Me.Tminbut.TabIndex = 2
        Me.Tminbut.Tag = "Click to minimze to windows toolbar"
        Me.Tminbut.UseVisualStyleBackColor = false
        '
        'DeactivateCK
        '
        Me.DeactivateCK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.DeactivateCK.AutoSize = true
        Me.DeactivateCK.BackColor = System.Drawing.Color.Magenta
        Me.DeactivateCK.Checked = true
        Me.DeactivateCK.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DeactivateCK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.DeactivateCK.ForeColor = System.Drawing.Color.Indigo
        Me.DeactivateCK.Location = New System.Drawing.Point(746, 11)
        Me.DeactivateCK.Name = "DeactivateCK"
        Me.DeactivateCK.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.DeactivateCK.Size = New System.Drawing.Size(137, 19)
        Me.DeactivateCK.TabIndex = 82
        Me.DeactivateCK.Tag = "This option Hides or Shows Customers who are deactivated."
        Me.DeactivateCK.Text = "Hide Deactivated"
        Me.DeactivateCK.UseVisualStyleBackColor = false
        '
        'recentBut
        '
        Me.recentBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.recentBut.BackColor = System.Drawing.Color.Transparent
        Me.recentBut.FlatAppearance.BorderSize = 0
        Me.recentBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.recentBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.recentBut.ForeColor = System.Drawing.Color.Navy
        Me.recentBut.Image = CType(resources.GetObject("recentBut.Image"),System.Drawing.Image)
        Me.recentBut.Location = New System.Drawing.Point(163, 5)
        Me.recentBut.Name = "recentBut"
        Me.recentBut.Size = New System.Drawing.Size(35, 32)
        Me.recentBut.TabIndex = 81
        Me.recentBut.Tag = "Click this button to view recent accounts selected."
        Me.recentBut.UseVisualStyleBackColor = false
        '
        'recentList
        '
        Me.recentList.DropDownHeight = 406
        Me.recentList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.recentList.DropDownWidth = 220
        Me.recentList.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.recentList.FormattingEnabled = true
        Me.recentList.IntegralHeight = false
        Me.recentList.ItemHeight = 15
        Me.recentList.Location = New System.Drawing.Point(163, 10)
        Me.recentList.MaxDropDownItems = 20
        Me.recentList.Name = "recentList"
        Me.recentList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.recentList.Size = New System.Drawing.Size(20, 23)
        Me.recentList.TabIndex = 62
        Me.recentList.Tag = "Select from a list Recently found customers"
        '
        'findLabel
        '
        Me.findLabel.BackColor = System.Drawing.Color.Lavender
        Me.findLabel.ForeColor = System.Drawing.Color.Indigo
        Me.findLabel.Location = New System.Drawing.Point(60, 12)
        Me.findLabel.Name = "findLabel"
        Me.findLabel.Size = New System.Drawing.Size(100, 18)
        Me.findLabel.TabIndex = 61
        Me.findLabel.Tag = "Text to find in list."
        Me.findLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.findLabel.UseMnemonic = false
        '
        'CountLabel
        '
        Me.CountLabel.BackColor = System.Drawing.Color.Lavender
        Me.CountLabel.ForeColor = System.Drawing.Color.Indigo
        Me.CountLabel.Location = New System.Drawing.Point(10, 12)
        Me.CountLabel.Name = "CountLabel"
        Me.CountLabel.Size = New System.Drawing.Size(45, 18)
        Me.CountLabel.TabIndex = 60
        Me.CountLabel.Tag = "Number of Suppliers listed."
        Me.CountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'toplabel
        '
        Me.toplabel.BackColor = System.Drawing.Color.Transparent
        Me.toplabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.toplabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.toplabel.ForeColor = System.Drawing.Color.Indigo
        Me.toplabel.Location = New System.Drawing.Point(0, 0)
        Me.toplabel.Name = "toplabel"
        Me.toplabel.Size = New System.Drawing.Size(1008, 42)
        Me.toplabel.TabIndex = 2
        Me.toplabel.Text = "List Screen"
        Me.toplabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'botpanel
        '
        Me.botpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.botpanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.botpanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.botpanel.Controls.Add(Me.refreshBut)
        Me.botpanel.Controls.Add(Me.MemoLabel)
        Me.botpanel.Controls.Add(Me.helpbox)
        Me.botpanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botpanel.Location = New System.Drawing.Point(0, 646)
        Me.botpanel.Name = "botpanel"
        Me.botpanel.Size = New System.Drawing.Size(1008, 38)
        Me.botpanel.TabIndex = 21
        '
        'refreshBut
        '
        Me.refreshBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.refreshBut.BackColor = System.Drawing.Color.Transparent
        Me.refreshBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.refreshBut.ForeColor = System.Drawing.Color.Indigo
        Me.refreshBut.Location = New System.Drawing.Point(4, 6)
        Me.refreshBut.Name = "refreshBut"
        Me.refreshBut.Size = New System.Drawing.Size(58, 27)
        Me.refreshBut.TabIndex = 80
        Me.refreshBut.Tag = "Click this button to Refresh the list with any changes you have made."
        Me.refreshBut.Text = "Refresh"
        Me.refreshBut.UseVisualStyleBackColor = false
        '
        'MemoLabel
        '
        Me.MemoLabel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right)),System.Windows.Forms.AnchorStyles)
        Me.MemoLabel.BackColor = System.Drawing.Color.Lavender
        Me.MemoLabel.ForeColor = System.Drawing.Color.Indigo
        Me.MemoLabel.Location = New System.Drawing.Point(64, 11)
        Me.MemoLabel.Name = "MemoLabel"
        Me.MemoLabel.Size = New System.Drawing.Size(525, 17)
        Me.MemoLabel.TabIndex = 3
        Me.MemoLabel.Tag = ""
        Me.MemoLabel.Text = "Memo:"
        Me.MemoLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'helpbox
        '
        Me.helpbox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.helpbox.BackColor = System.Drawing.Color.Transparent
        Me.helpbox.ForeColor = System.Drawing.Color.Indigo
        Me.helpbox.Location = New System.Drawing.Point(592, 11)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Size = New System.Drawing.Size(408, 17)
        Me.helpbox.TabIndex = 0
        Me.helpbox.Tag = "Contoso Apps  0400000000          info@contoso.example"
        Me.helpbox.Text = "Contoso Apps  0400000000 "
        Me.helpbox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'custForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 684)
        Me.ControlBox = false
        Me.Controls.Add(Me.notePanel)
        Me.Controls.Add(Me.findPanel)
        Me.Controls.Add(Me.newIvPanel)
        Me.Controls.Add(Me.openSBarBut)
        Me.Controls.Add(Me.custlist)
        Me.Controls.Add(Me.scrollPanel)
        Me.Controls.Add(Me.totalPanel)
        Me.Controls.Add(Me.listPanel)
        Me.Controls.Add(Me.toppanel)
        Me.Controls.Add(Me.botpanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.KeyPreview = true
        Me.Name = "custForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.notePanel.ResumeLayout(false)
        Me.scrollPanel.ResumeLayout(false)
        Me.newIvPanel.ResumeLayout(false)
        Me.newIvPanel.PerformLayout
        Me.findPanel.ResumeLayout(false)
        Me.findPanel.PerformLayout
        Me.GroupBox1.ResumeLayout(false)
        Me.GroupBox1.PerformLayout
        Me.totalPanel.ResumeLayout(false)
        Me.totalPanel.PerformLayout
        Me.listPanel.ResumeLayout(false)
        Me.toppanel.ResumeLayout(false)
        Me.toppanel.PerformLayout
        Me.topbutpanel.ResumeLayout(false)
        Me.botpanel.ResumeLayout(false)
        Me.ResumeLayout(false)

    End Sub

End Class
