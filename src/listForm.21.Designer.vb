Partial Class listForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.toppanel = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.UserLabel = New System.Windows.Forms.Label()
        Me.toplabel = New System.Windows.Forms.Label()
        Me.countLabel = New System.Windows.Forms.Label()
        Me.topbutpanel = New System.Windows.Forms.Panel()
        Me.helpBut = New System.Windows.Forms.Button()
        Me.Tminbut = New System.Windows.Forms.Button()
        Me.tmaxbut = New System.Windows.Forms.Button()
        Me.texitbut = New System.Windows.Forms.Button()
        Me.botpanel = New System.Windows.Forms.Panel()
        Me.helpbox = New System.Windows.Forms.Label()
        Me.listPanel = New System.Windows.Forms.Panel()
        Me.newIvBut = New System.Windows.Forms.Button()
        Me.copyIvBut = New System.Windows.Forms.Button()
        Me.delInvBut = New System.Windows.Forms.Button()
        Me.AllActBut = New System.Windows.Forms.Button()
        Me.OneActBut = New System.Windows.Forms.Button()
        Me.cashbut = New System.Windows.Forms.Button()
        Me.PayBut = New System.Windows.Forms.Button()
        Me.salesbut = New System.Windows.Forms.Button()
        Me.printBut = New System.Windows.Forms.Button()
        Me.printEmailSelbut = New System.Windows.Forms.Button()
        Me.showbut = New System.Windows.Forms.Button()
        Me.exitbut = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.chokbut = New System.Windows.Forms.Button()
        Me.exitchbut = New System.Windows.Forms.Button()
        Me.totalPanel = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.NotPaidLabel = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PaidLabel = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.totLabel = New System.Windows.Forms.Label()
        Me.taggedbut = New System.Windows.Forms.Button()
        Me.nottagbut = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.PHBox = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Mobbox = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.AllBut = New System.Windows.Forms.Button()
        Me.npaidBut = New System.Windows.Forms.Button()
        Me.paidBut = New System.Windows.Forms.Button()
        Me.qkLaybuyBut = New System.Windows.Forms.Button()
        Me.QHireBut = New System.Windows.Forms.Button()
        Me.QBackordBut = New System.Windows.Forms.Button()
        Me.QQuoteBut = New System.Windows.Forms.Button()
        Me.QJobsBut = New System.Windows.Forms.Button()
        Me.scrollPanel = New System.Windows.Forms.Panel()
        Me.PTopBut = New System.Windows.Forms.Button()
        Me.PUpBut = New System.Windows.Forms.Button()
        Me.upBut = New System.Windows.Forms.Button()
        Me.openBut = New System.Windows.Forms.Button()
        Me.DnBut = New System.Windows.Forms.Button()
        Me.PDnBut = New System.Windows.Forms.Button()
        Me.PBotBut = New System.Windows.Forms.Button()
        Me.LeftBut = New System.Windows.Forms.Button()
        Me.RighBut = New System.Windows.Forms.Button()
        Me.Listall = New System.Windows.Forms.ListView()
        Me.araynumcol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.InvNumcol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.actcol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.NameCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Statcol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TermCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.crDateCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.DateCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.printcol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TotalCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.JobCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.OrderCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.contactCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.paycol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.salescol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.servman = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.syncCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CodeCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.newIvListPanel = New System.Windows.Forms.Panel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.FindTopLabel = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.findBox = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.bookBox = New System.Windows.Forms.TextBox()
        Me.bookTrigerLabel = New System.Windows.Forms.Label()
        Me.BookAllCk = New System.Windows.Forms.CheckBox()
        Me.CurrentBkCk = New System.Windows.Forms.CheckBox()
        Me.EnteredBkCk = New System.Windows.Forms.CheckBox()
        Me.savebookBut = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.FormAllCk = New System.Windows.Forms.CheckBox()
        Me.IvCk = New System.Windows.Forms.CheckBox()
        Me.LaybuyCk = New System.Windows.Forms.CheckBox()
        Me.HireCk = New System.Windows.Forms.CheckBox()
        Me.JobCk = New System.Windows.Forms.CheckBox()
        Me.BorderCk = New System.Windows.Forms.CheckBox()
        Me.QuoteCk = New System.Windows.Forms.CheckBox()
        Me.EstCk = New System.Windows.Forms.CheckBox()
        Me.Paidchk = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.PayAllCk = New System.Windows.Forms.CheckBox()
        Me.NotPaidCk = New System.Windows.Forms.CheckBox()
        Me.PaidCk = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.StaffAllCk = New System.Windows.Forms.CheckBox()
        Me.salesCk = New System.Windows.Forms.CheckBox()
        Me.salesCombo = New System.Windows.Forms.ComboBox()
        Me.ServiceCk = New System.Windows.Forms.CheckBox()
        Me.serviceCombo = New System.Windows.Forms.ComboBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.OkTopBut = New System.Windows.Forms.Button()
        Me.Ok20But = New System.Windows.Forms.Button()
        Me.OkAllBut = New System.Windows.Forms.Button()
        Me.ExitListSetupBut = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.orderLabel = New System.Windows.Forms.Label()
        Me.PriEmlPanel = New System.Windows.Forms.Panel()
        Me.printSelbut = New System.Windows.Forms.Button()
        Me.emailSelBut = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.howToLabel = New System.Windows.Forms.Label()
        Me.emailsendlable = New System.Windows.Forms.Label()
        Me.LoadingLabel = New System.Windows.Forms.Label()
        Me.openSBarBut = New System.Windows.Forms.Button()
        Me.C1BarCode1 = New C1.Win.C1BarCode.C1BarCode()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.RareGraphicsExport = New RareFind.DigitalDocumentCreation.Graphics(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.toppanel.SuspendLayout()
        Me.topbutpanel.SuspendLayout()
        Me.botpanel.SuspendLayout()
        Me.listPanel.SuspendLayout()
        Me.totalPanel.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.scrollPanel.SuspendLayout()
        Me.newIvListPanel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.PriEmlPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'toppanel
        '
        Me.toppanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.toppanel.Controls.Add(Me.topbutpanel)
        Me.toppanel.Controls.Add(Me.countLabel)
        Me.toppanel.Controls.Add(Me.toplabel)
        Me.toppanel.Controls.Add(Me.UserLabel)
        Me.toppanel.Controls.Add(Me.Label2)
        Me.toppanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.toppanel.Location = New System.Drawing.Point(0, 0)
        Me.toppanel.Name = "toppanel"
        Me.toppanel.Size = New System.Drawing.Size(1008, 42)
        Me.toppanel.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Indigo
        Me.Label2.Location = New System.Drawing.Point(3, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 20)
        Me.Label2.TabIndex = 0
        Me.Label2.Tag = ""
        Me.Label2.Text = "Invoices"
        '
        'UserLabel
        '
        Me.UserLabel.BackColor = System.Drawing.Color.Transparent
        Me.UserLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel.ForeColor = System.Drawing.Color.Indigo
        Me.UserLabel.Location = New System.Drawing.Point(86, 11)
        Me.UserLabel.Name = "UserLabel"
        Me.UserLabel.Size = New System.Drawing.Size(120, 20)
        Me.UserLabel.TabIndex = 1
        Me.UserLabel.Text = ""
        '
        'toplabel
        '
        Me.toplabel.BackColor = System.Drawing.Color.Transparent
        Me.toplabel.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toplabel.ForeColor = System.Drawing.Color.Indigo
        Me.toplabel.Location = New System.Drawing.Point(210, 0)
        Me.toplabel.Name = "toplabel"
        Me.toplabel.Size = New System.Drawing.Size(600, 42)
        Me.toplabel.TabIndex = 2
        Me.toplabel.Text = "List Invoices Screen"
        Me.toplabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'countLabel
        '
        Me.countLabel.BackColor = System.Drawing.Color.Transparent
        Me.countLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.countLabel.ForeColor = System.Drawing.Color.Indigo
        Me.countLabel.Location = New System.Drawing.Point(816, 13)
        Me.countLabel.Name = "countLabel"
        Me.countLabel.Size = New System.Drawing.Size(62, 20)
        Me.countLabel.TabIndex = 3
        Me.countLabel.Text = "00000"
        '
        'topbutpanel
        '
        Me.topbutpanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.topbutpanel.BackColor = System.Drawing.Color.Silver
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Controls.Add(Me.tmaxbut)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.topbutpanel.Location = New System.Drawing.Point(884, 7)
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.Size = New System.Drawing.Size(113, 28)
        Me.topbutpanel.TabIndex = 4
        '
        'helpBut
        '
        Me.helpBut.BackColor = System.Drawing.Color.Green
        Me.helpBut.FlatAppearance.BorderSize = 0
        Me.helpBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.helpBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.helpBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.helpBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpBut.ForeColor = System.Drawing.Color.White
        Me.helpBut.Location = New System.Drawing.Point(1, 0)
        Me.helpBut.Margin = New System.Windows.Forms.Padding(0)
        Me.helpBut.Name = "helpBut"
        Me.helpBut.Size = New System.Drawing.Size(28, 28)
        Me.helpBut.TabIndex = 0
        Me.helpBut.TabStop = False
        Me.helpBut.Tag = "Click to bring up help files"
        Me.helpBut.Text = "?"
        Me.helpBut.UseVisualStyleBackColor = False
        '
        'Tminbut
        '
        Me.Tminbut.BackColor = System.Drawing.Color.Blue
        Me.Tminbut.FlatAppearance.BorderSize = 0
        Me.Tminbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.Tminbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Tminbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Tminbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tminbut.ForeColor = System.Drawing.Color.White
        Me.Tminbut.Location = New System.Drawing.Point(29, 0)
        Me.Tminbut.Margin = New System.Windows.Forms.Padding(0)
        Me.Tminbut.Name = "Tminbut"
        Me.Tminbut.Size = New System.Drawing.Size(28, 28)
        Me.Tminbut.TabIndex = 1
        Me.Tminbut.TabStop = False
        Me.Tminbut.Tag = "Click to minimze to windows toolbar"
        Me.Tminbut.Text = "_"
        Me.Tminbut.UseVisualStyleBackColor = False
        '
        'tmaxbut
        '
        Me.tmaxbut.BackColor = System.Drawing.Color.Blue
        Me.tmaxbut.FlatAppearance.BorderSize = 0
        Me.tmaxbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.tmaxbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tmaxbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tmaxbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tmaxbut.ForeColor = System.Drawing.Color.White
        Me.tmaxbut.Location = New System.Drawing.Point(57, 0)
        Me.tmaxbut.Margin = New System.Windows.Forms.Padding(0)
        Me.tmaxbut.Name = "tmaxbut"
        Me.tmaxbut.Size = New System.Drawing.Size(28, 28)
        Me.tmaxbut.TabIndex = 2
        Me.tmaxbut.TabStop = False
        Me.tmaxbut.Tag = "Click to re size screen"
        Me.tmaxbut.Text = "[]"
        Me.tmaxbut.UseVisualStyleBackColor = False
        '
        'texitbut
        '
        Me.texitbut.BackColor = System.Drawing.Color.Red
        Me.texitbut.FlatAppearance.BorderSize = 0
        Me.texitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.texitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.texitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.texitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.texitbut.ForeColor = System.Drawing.Color.White
        Me.texitbut.Location = New System.Drawing.Point(85, 0)
        Me.texitbut.Margin = New System.Windows.Forms.Padding(0)
        Me.texitbut.Name = "texitbut"
        Me.texitbut.Size = New System.Drawing.Size(28, 28)
        Me.texitbut.TabIndex = 3
        Me.texitbut.TabStop = False
        Me.texitbut.Tag = "Click to exit screen"
        Me.texitbut.Text = "X"
        Me.texitbut.UseVisualStyleBackColor = False
        '
        'botpanel
        '
        Me.botpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.botpanel.Controls.Add(Me.helpbox)
        Me.botpanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botpanel.Location = New System.Drawing.Point(0, 646)
        Me.botpanel.Name = "botpanel"
        Me.botpanel.Size = New System.Drawing.Size(1008, 38)
        Me.botpanel.TabIndex = 1
        '
        'helpbox
        '
        Me.helpbox.BackColor = System.Drawing.Color.Transparent
        Me.helpbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpbox.ForeColor = System.Drawing.Color.Indigo
        Me.helpbox.Location = New System.Drawing.Point(13, 11)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Size = New System.Drawing.Size(985, 18)
        Me.helpbox.TabIndex = 0
        Me.helpbox.Tag = ""
        Me.helpbox.Text = ""
        Me.helpbox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'listPanel
        '
        Me.listPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.listPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.listPanel.Controls.Add(Me.exitchbut)
        Me.listPanel.Controls.Add(Me.chokbut)
        Me.listPanel.Controls.Add(Me.Label13)
        Me.listPanel.Controls.Add(Me.Label3)
        Me.listPanel.Controls.Add(Me.exitbut)
        Me.listPanel.Controls.Add(Me.showbut)
        Me.listPanel.Controls.Add(Me.printEmailSelbut)
        Me.listPanel.Controls.Add(Me.printBut)
        Me.listPanel.Controls.Add(Me.salesbut)
        Me.listPanel.Controls.Add(Me.PayBut)
        Me.listPanel.Controls.Add(Me.cashbut)
        Me.listPanel.Controls.Add(Me.OneActBut)
        Me.listPanel.Controls.Add(Me.AllActBut)
        Me.listPanel.Controls.Add(Me.delInvBut)
        Me.listPanel.Controls.Add(Me.copyIvBut)
        Me.listPanel.Controls.Add(Me.newIvBut)
        Me.listPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.listPanel.Location = New System.Drawing.Point(0, 572)
        Me.listPanel.Name = "listPanel"
        Me.listPanel.Size = New System.Drawing.Size(1008, 74)
        Me.listPanel.TabIndex = 2
        '
        'newIvBut
        '
        Me.newIvBut.BackColor = System.Drawing.Color.Transparent
        Me.newIvBut.FlatAppearance.BorderSize = 0
        Me.newIvBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.newIvBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.newIvBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.newIvBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.newIvBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.newIvBut.Location = New System.Drawing.Point(6, 5)
        Me.newIvBut.Name = "newIvBut"
        Me.newIvBut.Size = New System.Drawing.Size(68, 63)
        Me.newIvBut.TabIndex = 0
        Me.newIvBut.Tag = "Click to Show the Customer list and or Start a New Invoice."
        Me.newIvBut.Text = "&New"
        Me.newIvBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.newIvBut.UseVisualStyleBackColor = False
        '
        'copyIvBut
        '
        Me.copyIvBut.BackColor = System.Drawing.Color.Transparent
        Me.copyIvBut.FlatAppearance.BorderSize = 0
        Me.copyIvBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.copyIvBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.copyIvBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.copyIvBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.copyIvBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.copyIvBut.Location = New System.Drawing.Point(76, 5)
        Me.copyIvBut.Name = "copyIvBut"
        Me.copyIvBut.Size = New System.Drawing.Size(68, 63)
        Me.copyIvBut.TabIndex = 1
        Me.copyIvBut.Tag = "Click to Copy the Invoice Highlighted to a New Invoice."
        Me.copyIvBut.Text = "Cop&y"
        Me.copyIvBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.copyIvBut.UseVisualStyleBackColor = False
        '
        'delInvBut
        '
        Me.delInvBut.BackColor = System.Drawing.Color.Transparent
        Me.delInvBut.FlatAppearance.BorderSize = 0
        Me.delInvBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.delInvBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.delInvBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.delInvBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.delInvBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.delInvBut.Location = New System.Drawing.Point(146, 5)
        Me.delInvBut.Name = "delInvBut"
        Me.delInvBut.Size = New System.Drawing.Size(68, 63)
        Me.delInvBut.TabIndex = 2
        Me.delInvBut.Tag = "Click to Delete the Invoice Highlighted."
        Me.delInvBut.Text = "&Delete"
        Me.delInvBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.delInvBut.UseVisualStyleBackColor = False
        '
        'AllActBut
        '
        Me.AllActBut.BackColor = System.Drawing.Color.Transparent
        Me.AllActBut.FlatAppearance.BorderSize = 0
        Me.AllActBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.AllActBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AllActBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AllActBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AllActBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AllActBut.Location = New System.Drawing.Point(216, 5)
        Me.AllActBut.Name = "AllActBut"
        Me.AllActBut.Size = New System.Drawing.Size(68, 63)
        Me.AllActBut.TabIndex = 3
        Me.AllActBut.Tag = "Click to List Invoices for All Accounts."
        Me.AllActBut.Text = "&All Accounts"
        Me.AllActBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.AllActBut.UseVisualStyleBackColor = False
        '
        'OneActBut
        '
        Me.OneActBut.BackColor = System.Drawing.Color.Transparent
        Me.OneActBut.FlatAppearance.BorderSize = 0
        Me.OneActBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.OneActBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.OneActBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OneActBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OneActBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OneActBut.Location = New System.Drawing.Point(286, 5)
        Me.OneActBut.Name = "OneActBut"
        Me.OneActBut.Size = New System.Drawing.Size(68, 63)
        Me.OneActBut.TabIndex = 4
        Me.OneActBut.Tag = "Click to pick an Account and List its Invoices."
        Me.OneActBut.Text = "&One Account"
        Me.OneActBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.OneActBut.UseVisualStyleBackColor = False
        '
        'cashbut
        '
        Me.cashbut.BackColor = System.Drawing.Color.Transparent
        Me.cashbut.FlatAppearance.BorderSize = 0
        Me.cashbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.cashbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cashbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cashbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cashbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cashbut.Location = New System.Drawing.Point(356, 5)
        Me.cashbut.Name = "cashbut"
        Me.cashbut.Size = New System.Drawing.Size(68, 63)
        Me.cashbut.TabIndex = 5
        Me.cashbut.Tag = "Click to List Invoices for Cash Accounts."
        Me.cashbut.Text = "&Cash Accounts"
        Me.cashbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cashbut.UseVisualStyleBackColor = False
        '
        'PayBut
        '
        Me.PayBut.BackColor = System.Drawing.Color.Transparent
        Me.PayBut.FlatAppearance.BorderSize = 0
        Me.PayBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.PayBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PayBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PayBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PayBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PayBut.Location = New System.Drawing.Point(426, 5)
        Me.PayBut.Name = "PayBut"
        Me.PayBut.Size = New System.Drawing.Size(68, 63)
        Me.PayBut.TabIndex = 6
        Me.PayBut.Tag = "Click to Pay the Invoice Highlighted."
        Me.PayBut.Text = "&Pay"
        Me.PayBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PayBut.UseVisualStyleBackColor = False
        '
        'salesbut
        '
        Me.salesbut.BackColor = System.Drawing.Color.Transparent
        Me.salesbut.FlatAppearance.BorderSize = 0
        Me.salesbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.salesbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.salesbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.salesbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.salesbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.salesbut.Location = New System.Drawing.Point(496, 5)
        Me.salesbut.Name = "salesbut"
        Me.salesbut.Size = New System.Drawing.Size(68, 63)
        Me.salesbut.TabIndex = 7
        Me.salesbut.Tag = "Click to show the Sales Report of the Invoices listed or selected."
        Me.salesbut.Text = "Sa&les"
        Me.salesbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.salesbut.UseVisualStyleBackColor = False
        '
        'printBut
        '
        Me.printBut.BackColor = System.Drawing.Color.Transparent
        Me.printBut.FlatAppearance.BorderSize = 0
        Me.printBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.printBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.printBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.printBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.printBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.printBut.Location = New System.Drawing.Point(566, 5)
        Me.printBut.Name = "printBut"
        Me.printBut.Size = New System.Drawing.Size(68, 63)
        Me.printBut.TabIndex = 8
        Me.printBut.Tag = "Click to print all or selected items as listed by the way the list is sorted."
        Me.printBut.Text = "P&rint List"
        Me.printBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.printBut.UseVisualStyleBackColor = False
        '
        'printEmailSelbut
        '
        Me.printEmailSelbut.BackColor = System.Drawing.Color.Transparent
        Me.printEmailSelbut.FlatAppearance.BorderSize = 0
        Me.printEmailSelbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.printEmailSelbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.printEmailSelbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.printEmailSelbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.printEmailSelbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.printEmailSelbut.Location = New System.Drawing.Point(636, 5)
        Me.printEmailSelbut.Name = "printEmailSelbut"
        Me.printEmailSelbut.Size = New System.Drawing.Size(68, 63)
        Me.printEmailSelbut.TabIndex = 9
        Me.printEmailSelbut.Tag = "Click to Print or Email the selected Invoices."
        Me.printEmailSelbut.Text = "Print / E&mail"
        Me.printEmailSelbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.printEmailSelbut.UseVisualStyleBackColor = False
        '
        'showbut
        '
        Me.showbut.BackColor = System.Drawing.Color.Transparent
        Me.showbut.FlatAppearance.BorderSize = 0
        Me.showbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.showbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.showbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.showbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.showbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.showbut.Location = New System.Drawing.Point(706, 5)
        Me.showbut.Name = "showbut"
        Me.showbut.Size = New System.Drawing.Size(68, 63)
        Me.showbut.TabIndex = 10
        Me.showbut.Tag = "Click to Show the Invoice Highlighted and or Edit."
        Me.showbut.Text = "&Show"
        Me.showbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.showbut.UseVisualStyleBackColor = False
        '
        'exitbut
        '
        Me.exitbut.BackColor = System.Drawing.Color.Transparent
        Me.exitbut.FlatAppearance.BorderSize = 0
        Me.exitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.exitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.exitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.exitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exitbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.exitbut.Location = New System.Drawing.Point(776, 5)
        Me.exitbut.Name = "exitbut"
        Me.exitbut.Size = New System.Drawing.Size(68, 63)
        Me.exitbut.TabIndex = 11
        Me.exitbut.Tag = "Click to exit Invoice list."
        Me.exitbut.Text = "E&xit"
        Me.exitbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.exitbut.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Location = New System.Drawing.Point(850, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(2, 63)
        Me.Label3.TabIndex = 12
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.Location = New System.Drawing.Point(856, 5)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(2, 63)
        Me.Label13.TabIndex = 13
        '
        'chokbut
        '
        Me.chokbut.BackColor = System.Drawing.Color.Transparent
        Me.chokbut.FlatAppearance.BorderSize = 0
        Me.chokbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.chokbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chokbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chokbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chokbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chokbut.Location = New System.Drawing.Point(862, 5)
        Me.chokbut.Name = "chokbut"
        Me.chokbut.Size = New System.Drawing.Size(40, 63)
        Me.chokbut.TabIndex = 14
        Me.chokbut.Text = "&Ok"
        Me.chokbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.chokbut.UseVisualStyleBackColor = False
        Me.chokbut.Visible = False
        '
        'exitchbut
        '
        Me.exitchbut.BackColor = System.Drawing.Color.Transparent
        Me.exitchbut.FlatAppearance.BorderSize = 0
        Me.exitchbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.exitchbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.exitchbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.exitchbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exitchbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.exitchbut.Location = New System.Drawing.Point(906, 5)
        Me.exitchbut.Name = "exitchbut"
        Me.exitchbut.Size = New System.Drawing.Size(40, 63)
        Me.exitchbut.TabIndex = 15
        Me.exitchbut.Text = "Exit"
        Me.exitchbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.exitchbut.UseVisualStyleBackColor = False
        Me.exitchbut.Visible = False
        '
        'totalPanel
        '
        Me.totalPanel.BackColor = System.Drawing.Color.Lavender
        Me.totalPanel.Controls.Add(Me.Panel4)
        Me.totalPanel.Controls.Add(Me.Mobbox)
        Me.totalPanel.Controls.Add(Me.Label19)
        Me.totalPanel.Controls.Add(Me.PHBox)
        Me.totalPanel.Controls.Add(Me.Label16)
        Me.totalPanel.Controls.Add(Me.nottagbut)
        Me.totalPanel.Controls.Add(Me.taggedbut)
        Me.totalPanel.Controls.Add(Me.totLabel)
        Me.totalPanel.Controls.Add(Me.Label7)
        Me.totalPanel.Controls.Add(Me.PaidLabel)
        Me.totalPanel.Controls.Add(Me.Label6)
        Me.totalPanel.Controls.Add(Me.NotPaidLabel)
        Me.totalPanel.Controls.Add(Me.Label5)
        Me.totalPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.totalPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totalPanel.Location = New System.Drawing.Point(0, 510)
        Me.totalPanel.Name = "totalPanel"
        Me.totalPanel.Size = New System.Drawing.Size(1008, 62)
        Me.totalPanel.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(4, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(84, 16)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Not Paid"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NotPaidLabel
        '
        Me.NotPaidLabel.BackColor = System.Drawing.Color.Lavender
        Me.NotPaidLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.NotPaidLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NotPaidLabel.Location = New System.Drawing.Point(4, 24)
        Me.NotPaidLabel.Name = "NotPaidLabel"
        Me.NotPaidLabel.Size = New System.Drawing.Size(84, 22)
        Me.NotPaidLabel.TabIndex = 1
        Me.NotPaidLabel.Tag = "Total Not Paid of the Invoices listed, or of those selected after Selected Totals."
        Me.NotPaidLabel.Text = "$0.00"
        Me.NotPaidLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(88, 6)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(84, 16)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Paid"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PaidLabel
        '
        Me.PaidLabel.BackColor = System.Drawing.Color.Lavender
        Me.PaidLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PaidLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PaidLabel.Location = New System.Drawing.Point(88, 24)
        Me.PaidLabel.Name = "PaidLabel"
        Me.PaidLabel.Size = New System.Drawing.Size(84, 22)
        Me.PaidLabel.TabIndex = 3
        Me.PaidLabel.Tag = "Total Paid of the Invoices listed, or of those selected after Selected Totals."
        Me.PaidLabel.Text = "$0.00"
        Me.PaidLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(172, 6)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(84, 16)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Total"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'totLabel
        '
        Me.totLabel.BackColor = System.Drawing.Color.Lavender
        Me.totLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.totLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totLabel.Location = New System.Drawing.Point(172, 24)
        Me.totLabel.Name = "totLabel"
        Me.totLabel.Size = New System.Drawing.Size(84, 22)
        Me.totLabel.TabIndex = 5
        Me.totLabel.Tag = "Total of the Invoices listed, or of those selected after Selected Totals."
        Me.totLabel.Text = "$0.00"
        Me.totLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'taggedbut
        '
        Me.taggedbut.BackColor = System.Drawing.Color.Transparent
        Me.taggedbut.FlatAppearance.BorderSize = 0
        Me.taggedbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.taggedbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.taggedbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.taggedbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.taggedbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.taggedbut.Location = New System.Drawing.Point(260, 4)
        Me.taggedbut.Name = "taggedbut"
        Me.taggedbut.Size = New System.Drawing.Size(60, 26)
        Me.taggedbut.TabIndex = 6
        Me.taggedbut.Tag = "Click to Total only the selected Invoices."
        Me.taggedbut.Text = "Selected"
        Me.taggedbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.taggedbut.UseVisualStyleBackColor = False
        '
        'nottagbut
        '
        Me.nottagbut.BackColor = System.Drawing.Color.Transparent
        Me.nottagbut.FlatAppearance.BorderSize = 0
        Me.nottagbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.nottagbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.nottagbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.nottagbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nottagbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.nottagbut.Location = New System.Drawing.Point(260, 32)
        Me.nottagbut.Name = "nottagbut"
        Me.nottagbut.Size = New System.Drawing.Size(60, 26)
        Me.nottagbut.TabIndex = 7
        Me.nottagbut.Tag = "Click to Total all the Invoices listed."
        Me.nottagbut.Text = "All"
        Me.nottagbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.nottagbut.UseVisualStyleBackColor = False
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(324, 8)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(35, 18)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "Ph."
        '
        'PHBox
        '
        Me.PHBox.BackColor = System.Drawing.Color.White
        Me.PHBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PHBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PHBox.Location = New System.Drawing.Point(360, 6)
        Me.PHBox.Name = "PHBox"
        Me.PHBox.Size = New System.Drawing.Size(110, 22)
        Me.PHBox.TabIndex = 9
        Me.PHBox.Tag = "Double Click to Dial Number."
        Me.PHBox.Text = ""
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(324, 36)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(35, 18)
        Me.Label19.TabIndex = 10
        Me.Label19.Text = "Mob."
        '
        'Mobbox
        '
        Me.Mobbox.BackColor = System.Drawing.Color.White
        Me.Mobbox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Mobbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mobbox.Location = New System.Drawing.Point(360, 34)
        Me.Mobbox.Name = "Mobbox"
        Me.Mobbox.Size = New System.Drawing.Size(110, 22)
        Me.Mobbox.TabIndex = 11
        Me.Mobbox.Tag = "Double Click to Dial Number."
        Me.Mobbox.Text = ""
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.QJobsBut)
        Me.Panel4.Controls.Add(Me.QQuoteBut)
        Me.Panel4.Controls.Add(Me.QBackordBut)
        Me.Panel4.Controls.Add(Me.QHireBut)
        Me.Panel4.Controls.Add(Me.qkLaybuyBut)
        Me.Panel4.Controls.Add(Me.paidBut)
        Me.Panel4.Controls.Add(Me.npaidBut)
        Me.Panel4.Controls.Add(Me.AllBut)
        Me.Panel4.Controls.Add(Me.Label14)
        Me.Panel4.Location = New System.Drawing.Point(476, 2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(376, 58)
        Me.Panel4.TabIndex = 12
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(2, 2)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(50, 52)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Quick List"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AllBut
        '
        Me.AllBut.BackColor = System.Drawing.Color.Transparent
        Me.AllBut.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.AllBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.AllBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AllBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AllBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AllBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AllBut.Location = New System.Drawing.Point(54, 2)
        Me.AllBut.Name = "AllBut"
        Me.AllBut.Size = New System.Drawing.Size(78, 25)
        Me.AllBut.TabIndex = 1
        Me.AllBut.Tag = "Click to List All Invoices of the books chosen."
        Me.AllBut.Text = "All"
        Me.AllBut.UseVisualStyleBackColor = False
        '
        'npaidBut
        '
        Me.npaidBut.BackColor = System.Drawing.Color.Transparent
        Me.npaidBut.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.npaidBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.npaidBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.npaidBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.npaidBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.npaidBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.npaidBut.Location = New System.Drawing.Point(134, 2)
        Me.npaidBut.Name = "npaidBut"
        Me.npaidBut.Size = New System.Drawing.Size(78, 25)
        Me.npaidBut.TabIndex = 2
        Me.npaidBut.Tag = "Click to List the Not Paid Invoices of the books chosen."
        Me.npaidBut.Text = "Not Paid"
        Me.npaidBut.UseVisualStyleBackColor = False
        '
        'paidBut
        '
        Me.paidBut.BackColor = System.Drawing.Color.Transparent
        Me.paidBut.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.paidBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.paidBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.paidBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.paidBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.paidBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.paidBut.Location = New System.Drawing.Point(214, 2)
        Me.paidBut.Name = "paidBut"
        Me.paidBut.Size = New System.Drawing.Size(78, 25)
        Me.paidBut.TabIndex = 3
        Me.paidBut.Tag = "Click to List the Paid Invoices of the books chosen."
        Me.paidBut.Text = "Paid"
        Me.paidBut.UseVisualStyleBackColor = False
        '
        'qkLaybuyBut
        '
        Me.qkLaybuyBut.BackColor = System.Drawing.Color.Transparent
        Me.qkLaybuyBut.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.qkLaybuyBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.qkLaybuyBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qkLaybuyBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.qkLaybuyBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qkLaybuyBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.qkLaybuyBut.Location = New System.Drawing.Point(294, 2)
        Me.qkLaybuyBut.Name = "qkLaybuyBut"
        Me.qkLaybuyBut.Size = New System.Drawing.Size(78, 25)
        Me.qkLaybuyBut.TabIndex = 4
        Me.qkLaybuyBut.Text = "Laybys"
        Me.qkLaybuyBut.UseVisualStyleBackColor = False
        '
        'QHireBut
        '
        Me.QHireBut.BackColor = System.Drawing.Color.Transparent
        Me.QHireBut.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.QHireBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.QHireBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.QHireBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.QHireBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QHireBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.QHireBut.Location = New System.Drawing.Point(54, 29)
        Me.QHireBut.Name = "QHireBut"
        Me.QHireBut.Size = New System.Drawing.Size(78, 25)
        Me.QHireBut.TabIndex = 5
        Me.QHireBut.Text = "Hire"
        Me.QHireBut.UseVisualStyleBackColor = False
        '
        'QBackordBut
        '
        Me.QBackordBut.BackColor = System.Drawing.Color.Transparent
        Me.QBackordBut.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.QBackordBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.QBackordBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.QBackordBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.QBackordBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QBackordBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.QBackordBut.Location = New System.Drawing.Point(134, 29)
        Me.QBackordBut.Name = "QBackordBut"
        Me.QBackordBut.Size = New System.Drawing.Size(78, 25)
        Me.QBackordBut.TabIndex = 6
        Me.QBackordBut.Text = "Backorders"
        Me.QBackordBut.UseVisualStyleBackColor = False
        '
        'QQuoteBut
        '
        Me.QQuoteBut.BackColor = System.Drawing.Color.Transparent
        Me.QQuoteBut.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.QQuoteBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.QQuoteBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.QQuoteBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.QQuoteBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QQuoteBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.QQuoteBut.Location = New System.Drawing.Point(214, 29)
        Me.QQuoteBut.Name = "QQuoteBut"
        Me.QQuoteBut.Size = New System.Drawing.Size(78, 25)
        Me.QQuoteBut.TabIndex = 7
        Me.QQuoteBut.Text = "Quotes"
        Me.QQuoteBut.UseVisualStyleBackColor = False
        '
        'QJobsBut
        '
        Me.QJobsBut.BackColor = System.Drawing.Color.Transparent
        Me.QJobsBut.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.QJobsBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.QJobsBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.QJobsBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.QJobsBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QJobsBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.QJobsBut.Location = New System.Drawing.Point(294, 29)
        Me.QJobsBut.Name = "QJobsBut"
        Me.QJobsBut.Size = New System.Drawing.Size(78, 25)
        Me.QJobsBut.TabIndex = 8
        Me.QJobsBut.Text = "Jobs"
        Me.QJobsBut.UseVisualStyleBackColor = False
        '
        'scrollPanel
        '
        Me.scrollPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.scrollPanel.Controls.Add(Me.RighBut)
        Me.scrollPanel.Controls.Add(Me.LeftBut)
        Me.scrollPanel.Controls.Add(Me.PBotBut)
        Me.scrollPanel.Controls.Add(Me.PDnBut)
        Me.scrollPanel.Controls.Add(Me.DnBut)
        Me.scrollPanel.Controls.Add(Me.openBut)
        Me.scrollPanel.Controls.Add(Me.upBut)
        Me.scrollPanel.Controls.Add(Me.PUpBut)
        Me.scrollPanel.Controls.Add(Me.PTopBut)
        Me.scrollPanel.Dock = System.Windows.Forms.DockStyle.Right
        Me.scrollPanel.Location = New System.Drawing.Point(955, 42)
        Me.scrollPanel.Name = "scrollPanel"
        Me.scrollPanel.Size = New System.Drawing.Size(53, 468)
        Me.scrollPanel.TabIndex = 4
        Me.scrollPanel.Visible = False
        '
        'PTopBut
        '
        Me.PTopBut.Location = New System.Drawing.Point(0, 0)
        Me.PTopBut.Margin = New System.Windows.Forms.Padding(0)
        Me.PTopBut.Name = "PTopBut"
        Me.PTopBut.Size = New System.Drawing.Size(53, 52)
        Me.PTopBut.TabIndex = 0
        Me.PTopBut.TabStop = False
        Me.PTopBut.Text = "Top"
        Me.PTopBut.UseVisualStyleBackColor = True
        '
        'PUpBut
        '
        Me.PUpBut.Location = New System.Drawing.Point(0, 52)
        Me.PUpBut.Margin = New System.Windows.Forms.Padding(0)
        Me.PUpBut.Name = "PUpBut"
        Me.PUpBut.Size = New System.Drawing.Size(53, 52)
        Me.PUpBut.TabIndex = 1
        Me.PUpBut.TabStop = False
        Me.PUpBut.Text = "PgUp"
        Me.PUpBut.UseVisualStyleBackColor = True
        '
        'upBut
        '
        Me.upBut.Location = New System.Drawing.Point(0, 104)
        Me.upBut.Margin = New System.Windows.Forms.Padding(0)
        Me.upBut.Name = "upBut"
        Me.upBut.Size = New System.Drawing.Size(53, 52)
        Me.upBut.TabIndex = 2
        Me.upBut.TabStop = False
        Me.upBut.Text = "Up"
        Me.upBut.UseVisualStyleBackColor = True
        '
        'openBut
        '
        Me.openBut.Location = New System.Drawing.Point(0, 156)
        Me.openBut.Margin = New System.Windows.Forms.Padding(0)
        Me.openBut.Name = "openBut"
        Me.openBut.Size = New System.Drawing.Size(53, 52)
        Me.openBut.TabIndex = 3
        Me.openBut.TabStop = False
        Me.openBut.Text = "Close"
        Me.openBut.UseVisualStyleBackColor = True
        '
        'DnBut
        '
        Me.DnBut.Location = New System.Drawing.Point(0, 208)
        Me.DnBut.Margin = New System.Windows.Forms.Padding(0)
        Me.DnBut.Name = "DnBut"
        Me.DnBut.Size = New System.Drawing.Size(53, 52)
        Me.DnBut.TabIndex = 4
        Me.DnBut.TabStop = False
        Me.DnBut.Text = "Down"
        Me.DnBut.UseVisualStyleBackColor = True
        '
        'PDnBut
        '
        Me.PDnBut.Location = New System.Drawing.Point(0, 260)
        Me.PDnBut.Margin = New System.Windows.Forms.Padding(0)
        Me.PDnBut.Name = "PDnBut"
        Me.PDnBut.Size = New System.Drawing.Size(53, 52)
        Me.PDnBut.TabIndex = 5
        Me.PDnBut.TabStop = False
        Me.PDnBut.Text = "PgDn"
        Me.PDnBut.UseVisualStyleBackColor = True
        '
        'PBotBut
        '
        Me.PBotBut.Location = New System.Drawing.Point(0, 312)
        Me.PBotBut.Margin = New System.Windows.Forms.Padding(0)
        Me.PBotBut.Name = "PBotBut"
        Me.PBotBut.Size = New System.Drawing.Size(53, 52)
        Me.PBotBut.TabIndex = 6
        Me.PBotBut.TabStop = False
        Me.PBotBut.Text = "End"
        Me.PBotBut.UseVisualStyleBackColor = True
        '
        'LeftBut
        '
        Me.LeftBut.Location = New System.Drawing.Point(0, 364)
        Me.LeftBut.Margin = New System.Windows.Forms.Padding(0)
        Me.LeftBut.Name = "LeftBut"
        Me.LeftBut.Size = New System.Drawing.Size(53, 52)
        Me.LeftBut.TabIndex = 7
        Me.LeftBut.TabStop = False
        Me.LeftBut.Text = "<"
        Me.LeftBut.UseVisualStyleBackColor = True
        '
        'RighBut
        '
        Me.RighBut.Location = New System.Drawing.Point(0, 416)
        Me.RighBut.Margin = New System.Windows.Forms.Padding(0)
        Me.RighBut.Name = "RighBut"
        Me.RighBut.Size = New System.Drawing.Size(53, 52)
        Me.RighBut.TabIndex = 8
        Me.RighBut.TabStop = False
        Me.RighBut.Text = ">"
        Me.RighBut.UseVisualStyleBackColor = True
        '
        'Listall
        '
        Me.Listall.AllowColumnReorder = True
        Me.Listall.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Listall.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.araynumcol, Me.InvNumcol, Me.actcol, Me.NameCol, Me.Statcol, Me.TermCol, Me.crDateCol, Me.DateCol, Me.printcol, Me.TotalCol, Me.JobCol, Me.OrderCol, Me.contactCol, Me.paycol, Me.salescol, Me.servman, Me.syncCol, Me.CodeCol})
        Me.Listall.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Listall.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Listall.FullRowSelect = True
        Me.Listall.GridLines = True
        Me.Listall.HideSelection = False
        Me.Listall.Location = New System.Drawing.Point(0, 42)
        Me.Listall.Name = "Listall"
        Me.Listall.Size = New System.Drawing.Size(955, 468)
        Me.Listall.TabIndex = 5
        Me.Listall.Tag = "To highlight more than 1 Invoice, hold down the [Ctrl] key and click.    To Sort list click on the column header."
        Me.Listall.UseCompatibleStateImageBehavior = False
        Me.Listall.View = System.Windows.Forms.View.Details
        Me.Listall.VirtualMode = True
        '
        'araynumcol
        '
        Me.araynumcol.Text = "*No."
        Me.araynumcol.Width = 45
        '
        'InvNumcol
        '
        Me.InvNumcol.Text = "Invoice"
        Me.InvNumcol.Width = 70
        '
        'actcol
        '
        Me.actcol.Text = "Account"
        Me.actcol.Width = 70
        '
        'NameCol
        '
        Me.NameCol.Text = "    Name"
        Me.NameCol.Width = 200
        '
        'Statcol
        '
        Me.Statcol.Text = "Type"
        Me.Statcol.Width = 80
        '
        'TermCol
        '
        Me.TermCol.Text = "Terms"
        Me.TermCol.Width = 60
        '
        'crDateCol
        '
        Me.crDateCol.Text = "Created"
        Me.crDateCol.Width = 120
        '
        'DateCol
        '
        Me.DateCol.Text = "Date"
        Me.DateCol.Width = 80
        '
        'printcol
        '
        Me.printcol.Text = "Printed"
        Me.printcol.Width = 80
        '
        'TotalCol
        '
        Me.TotalCol.Text = "Total"
        Me.TotalCol.Width = 90
        '
        'JobCol
        '
        Me.JobCol.Text = "  Job No"
        Me.JobCol.Width = 100
        '
        'OrderCol
        '
        Me.OrderCol.Text = "  Order No"
        Me.OrderCol.Width = 100
        '
        'contactCol
        '
        Me.contactCol.Text = "Contact"
        Me.contactCol.Width = 100
        '
        'paycol
        '
        Me.paycol.Text = "Payment"
        Me.paycol.Width = 80
        '
        'salescol
        '
        Me.salescol.Text = "Sales Person"
        Me.salescol.Width = 100
        '
        'servman
        '
        Me.servman.Text = "Service Person"
        Me.servman.Width = 100
        '
        'syncCol
        '
        Me.syncCol.Text = "  Sync"
        Me.syncCol.Width = 60
        '
        'CodeCol
        '
        Me.CodeCol.Text = "  Code"
        Me.CodeCol.Width = 100
        '
        'newIvListPanel
        '
        Me.newIvListPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.newIvListPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.newIvListPanel.Controls.Add(Me.orderLabel)
        Me.newIvListPanel.Controls.Add(Me.Panel5)
        Me.newIvListPanel.Controls.Add(Me.Panel3)
        Me.newIvListPanel.Controls.Add(Me.Panel2)
        Me.newIvListPanel.Controls.Add(Me.Panel1)
        Me.newIvListPanel.Controls.Add(Me.savebookBut)
        Me.newIvListPanel.Controls.Add(Me.EnteredBkCk)
        Me.newIvListPanel.Controls.Add(Me.CurrentBkCk)
        Me.newIvListPanel.Controls.Add(Me.BookAllCk)
        Me.newIvListPanel.Controls.Add(Me.bookTrigerLabel)
        Me.newIvListPanel.Controls.Add(Me.bookBox)
        Me.newIvListPanel.Controls.Add(Me.Label9)
        Me.newIvListPanel.Controls.Add(Me.Button1)
        Me.newIvListPanel.Controls.Add(Me.findBox)
        Me.newIvListPanel.Controls.Add(Me.Label8)
        Me.newIvListPanel.Controls.Add(Me.FindTopLabel)
        Me.newIvListPanel.Controls.Add(Me.Button2)
        Me.newIvListPanel.Controls.Add(Me.Button3)
        Me.newIvListPanel.Location = New System.Drawing.Point(150, 60)
        Me.newIvListPanel.Name = "newIvListPanel"
        Me.newIvListPanel.Size = New System.Drawing.Size(700, 430)
        Me.newIvListPanel.TabIndex = 6
        Me.newIvListPanel.Visible = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Transparent
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.Button3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button3.Location = New System.Drawing.Point(668, 2)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(26, 26)
        Me.Button3.TabIndex = 0
        Me.Button3.Tag = "Click to exit List Setup."
        Me.Button3.Text = "X"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Transparent
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button2.Location = New System.Drawing.Point(640, 2)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(26, 26)
        Me.Button2.TabIndex = 1
        Me.Button2.Tag = "Click to bring up help files"
        Me.Button2.Text = "?"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'FindTopLabel
        '
        Me.FindTopLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.FindTopLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FindTopLabel.ForeColor = System.Drawing.Color.Indigo
        Me.FindTopLabel.Location = New System.Drawing.Point(0, 0)
        Me.FindTopLabel.Name = "FindTopLabel"
        Me.FindTopLabel.Size = New System.Drawing.Size(698, 30)
        Me.FindTopLabel.TabIndex = 2
        Me.FindTopLabel.Text = "List Invoices"
        Me.FindTopLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(10, 45)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(85, 18)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Find Text"
        '
        'findBox
        '
        Me.findBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.findBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.findBox.Location = New System.Drawing.Point(100, 42)
        Me.findBox.Name = "findBox"
        Me.findBox.Size = New System.Drawing.Size(380, 21)
        Me.findBox.TabIndex = 4
        Me.findBox.Tag = "Type in text to find in the Invoices, or leave blank to list all."
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Transparent
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button1.Location = New System.Drawing.Point(490, 40)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(70, 25)
        Me.Button1.TabIndex = 5
        Me.Button1.Tag = "Click to clear the Find Text."
        Me.Button1.Text = "Clear"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(10, 80)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(85, 18)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "Books"
        '
        'bookBox
        '
        Me.bookBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.bookBox.Location = New System.Drawing.Point(100, 77)
        Me.bookBox.Name = "bookBox"
        Me.bookBox.Size = New System.Drawing.Size(200, 21)
        Me.bookBox.TabIndex = 7
        Me.bookBox.Tag = "Type in Invoice book prefix eg.   A  or   ABCD   for multiple books"
        '
        'bookTrigerLabel
        '
        Me.bookTrigerLabel.ForeColor = System.Drawing.Color.Blue
        Me.bookTrigerLabel.Location = New System.Drawing.Point(305, 80)
        Me.bookTrigerLabel.Name = "bookTrigerLabel"
        Me.bookTrigerLabel.Size = New System.Drawing.Size(120, 18)
        Me.bookTrigerLabel.TabIndex = 8
        Me.bookTrigerLabel.Text = "Click to change books"
        '
        'BookAllCk
        '
        Me.BookAllCk.Location = New System.Drawing.Point(100, 105)
        Me.BookAllCk.Name = "BookAllCk"
        Me.BookAllCk.Size = New System.Drawing.Size(100, 20)
        Me.BookAllCk.TabIndex = 9
        Me.BookAllCk.Tag = "Tick to search in all Invoice books."
        Me.BookAllCk.Text = "All Books"
        Me.BookAllCk.UseVisualStyleBackColor = True
        '
        'CurrentBkCk
        '
        Me.CurrentBkCk.Location = New System.Drawing.Point(210, 105)
        Me.CurrentBkCk.Name = "CurrentBkCk"
        Me.CurrentBkCk.Size = New System.Drawing.Size(110, 20)
        Me.CurrentBkCk.TabIndex = 10
        Me.CurrentBkCk.Tag = "Tick to search in the current Invoice book only."
        Me.CurrentBkCk.Text = "Current Book"
        Me.CurrentBkCk.UseVisualStyleBackColor = True
        '
        'EnteredBkCk
        '
        Me.EnteredBkCk.Location = New System.Drawing.Point(330, 105)
        Me.EnteredBkCk.Name = "EnteredBkCk"
        Me.EnteredBkCk.Size = New System.Drawing.Size(120, 20)
        Me.EnteredBkCk.TabIndex = 11
        Me.EnteredBkCk.Tag = "Tick to search in the books typed in above."
        Me.EnteredBkCk.Text = "Books Entered"
        Me.EnteredBkCk.UseVisualStyleBackColor = True
        '
        'savebookBut
        '
        Me.savebookBut.BackColor = System.Drawing.Color.Transparent
        Me.savebookBut.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.savebookBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.savebookBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.savebookBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.savebookBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.savebookBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.savebookBut.Location = New System.Drawing.Point(490, 100)
        Me.savebookBut.Name = "savebookBut"
        Me.savebookBut.Size = New System.Drawing.Size(110, 25)
        Me.savebookBut.TabIndex = 12
        Me.savebookBut.Tag = "Click to save the book choice for this computer."
        Me.savebookBut.Text = "Save Books"
        Me.savebookBut.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Paidchk)
        Me.Panel1.Controls.Add(Me.EstCk)
        Me.Panel1.Controls.Add(Me.QuoteCk)
        Me.Panel1.Controls.Add(Me.BorderCk)
        Me.Panel1.Controls.Add(Me.JobCk)
        Me.Panel1.Controls.Add(Me.HireCk)
        Me.Panel1.Controls.Add(Me.LaybuyCk)
        Me.Panel1.Controls.Add(Me.IvCk)
        Me.Panel1.Controls.Add(Me.FormAllCk)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Location = New System.Drawing.Point(10, 135)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(330, 160)
        Me.Panel1.TabIndex = 13
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(4, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 18)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Forms"
        '
        'FormAllCk
        '
        Me.FormAllCk.Checked = True
        Me.FormAllCk.Location = New System.Drawing.Point(10, 26)
        Me.FormAllCk.Name = "FormAllCk"
        Me.FormAllCk.Size = New System.Drawing.Size(150, 22)
        Me.FormAllCk.TabIndex = 1
        Me.FormAllCk.Tag = "Tick to list all kinds of forms."
        Me.FormAllCk.Text = "All Forms"
        Me.FormAllCk.UseVisualStyleBackColor = True
        '
        'IvCk
        '
        Me.IvCk.Location = New System.Drawing.Point(170, 26)
        Me.IvCk.Name = "IvCk"
        Me.IvCk.Size = New System.Drawing.Size(150, 22)
        Me.IvCk.TabIndex = 2
        Me.IvCk.Tag = "Tick to list Invoices."
        Me.IvCk.Text = "Invoices"
        Me.IvCk.UseVisualStyleBackColor = True
        '
        'LaybuyCk
        '
        Me.LaybuyCk.Location = New System.Drawing.Point(10, 52)
        Me.LaybuyCk.Name = "LaybuyCk"
        Me.LaybuyCk.Size = New System.Drawing.Size(150, 22)
        Me.LaybuyCk.TabIndex = 3
        Me.LaybuyCk.Tag = "Tick to list Laybys."
        Me.LaybuyCk.Text = "Laybys"
        Me.LaybuyCk.UseVisualStyleBackColor = True
        '
        'HireCk
        '
        Me.HireCk.Location = New System.Drawing.Point(170, 52)
        Me.HireCk.Name = "HireCk"
        Me.HireCk.Size = New System.Drawing.Size(150, 22)
        Me.HireCk.TabIndex = 4
        Me.HireCk.Tag = "Tick to list Hire Invoices."
        Me.HireCk.Text = "Hire"
        Me.HireCk.UseVisualStyleBackColor = True
        '
        'JobCk
        '
        Me.JobCk.Location = New System.Drawing.Point(10, 78)
        Me.JobCk.Name = "JobCk"
        Me.JobCk.Size = New System.Drawing.Size(150, 22)
        Me.JobCk.TabIndex = 5
        Me.JobCk.Tag = "Tick to list Job Cards."
        Me.JobCk.Text = "Job Cards"
        Me.JobCk.UseVisualStyleBackColor = True
        '
        'BorderCk
        '
        Me.BorderCk.Location = New System.Drawing.Point(170, 78)
        Me.BorderCk.Name = "BorderCk"
        Me.BorderCk.Size = New System.Drawing.Size(150, 22)
        Me.BorderCk.TabIndex = 6
        Me.BorderCk.Tag = "Tick to list Backorders."
        Me.BorderCk.Text = "Backorders"
        Me.BorderCk.UseVisualStyleBackColor = True
        '
        'QuoteCk
        '
        Me.QuoteCk.Location = New System.Drawing.Point(10, 104)
        Me.QuoteCk.Name = "QuoteCk"
        Me.QuoteCk.Size = New System.Drawing.Size(150, 22)
        Me.QuoteCk.TabIndex = 7
        Me.QuoteCk.Tag = "Tick to list Quotes."
        Me.QuoteCk.Text = "Quotes"
        Me.QuoteCk.UseVisualStyleBackColor = True
        '
        'EstCk
        '
        Me.EstCk.Location = New System.Drawing.Point(170, 104)
        Me.EstCk.Name = "EstCk"
        Me.EstCk.Size = New System.Drawing.Size(150, 22)
        Me.EstCk.TabIndex = 8
        Me.EstCk.Tag = "Tick to list Estimates."
        Me.EstCk.Text = "Estimates"
        Me.EstCk.UseVisualStyleBackColor = True
        '
        'Paidchk
        '
        Me.Paidchk.Location = New System.Drawing.Point(10, 130)
        Me.Paidchk.Name = "Paidchk"
        Me.Paidchk.Size = New System.Drawing.Size(150, 22)
        Me.Paidchk.TabIndex = 9
        Me.Paidchk.Tag = "Tick to list Paid Invoices."
        Me.Paidchk.Text = "Paid Invoices"
        Me.Paidchk.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.PaidCk)
        Me.Panel2.Controls.Add(Me.NotPaidCk)
        Me.Panel2.Controls.Add(Me.PayAllCk)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Location = New System.Drawing.Point(350, 135)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(338, 70)
        Me.Panel2.TabIndex = 14
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(4, 4)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(120, 18)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Payment"
        '
        'PayAllCk
        '
        Me.PayAllCk.Checked = True
        Me.PayAllCk.Location = New System.Drawing.Point(10, 34)
        Me.PayAllCk.Name = "PayAllCk"
        Me.PayAllCk.Size = New System.Drawing.Size(100, 22)
        Me.PayAllCk.TabIndex = 1
        Me.PayAllCk.Tag = "Tick to list paid and not paid."
        Me.PayAllCk.Text = "All"
        Me.PayAllCk.UseVisualStyleBackColor = True
        '
        'NotPaidCk
        '
        Me.NotPaidCk.Location = New System.Drawing.Point(115, 34)
        Me.NotPaidCk.Name = "NotPaidCk"
        Me.NotPaidCk.Size = New System.Drawing.Size(100, 22)
        Me.NotPaidCk.TabIndex = 2
        Me.NotPaidCk.Tag = "Tick to list only the Not Paid."
        Me.NotPaidCk.Text = "Not Paid"
        Me.NotPaidCk.UseVisualStyleBackColor = True
        '
        'PaidCk
        '
        Me.PaidCk.Location = New System.Drawing.Point(220, 34)
        Me.PaidCk.Name = "PaidCk"
        Me.PaidCk.Size = New System.Drawing.Size(100, 22)
        Me.PaidCk.TabIndex = 3
        Me.PaidCk.Tag = "Tick to list only the Paid."
        Me.PaidCk.Text = "Paid"
        Me.PaidCk.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.serviceCombo)
        Me.Panel3.Controls.Add(Me.ServiceCk)
        Me.Panel3.Controls.Add(Me.salesCombo)
        Me.Panel3.Controls.Add(Me.salesCk)
        Me.Panel3.Controls.Add(Me.StaffAllCk)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Location = New System.Drawing.Point(350, 210)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(338, 85)
        Me.Panel3.TabIndex = 15
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(4, 4)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(120, 18)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Staff"
        '
        'StaffAllCk
        '
        Me.StaffAllCk.Checked = True
        Me.StaffAllCk.Location = New System.Drawing.Point(130, 3)
        Me.StaffAllCk.Name = "StaffAllCk"
        Me.StaffAllCk.Size = New System.Drawing.Size(100, 20)
        Me.StaffAllCk.TabIndex = 1
        Me.StaffAllCk.Tag = "Tick to list the Invoices of all staff."
        Me.StaffAllCk.Text = "All Staff"
        Me.StaffAllCk.UseVisualStyleBackColor = True
        '
        'salesCk
        '
        Me.salesCk.Location = New System.Drawing.Point(10, 28)
        Me.salesCk.Name = "salesCk"
        Me.salesCk.Size = New System.Drawing.Size(120, 22)
        Me.salesCk.TabIndex = 2
        Me.salesCk.Text = "Sales Person"
        Me.salesCk.UseVisualStyleBackColor = True
        '
        'salesCombo
        '
        Me.salesCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.salesCombo.Enabled = False
        Me.salesCombo.FormattingEnabled = True
        Me.salesCombo.Location = New System.Drawing.Point(135, 28)
        Me.salesCombo.Name = "salesCombo"
        Me.salesCombo.Size = New System.Drawing.Size(190, 21)
        Me.salesCombo.TabIndex = 3
        Me.salesCombo.Tag = "Select the Sales Person."
        '
        'ServiceCk
        '
        Me.ServiceCk.Location = New System.Drawing.Point(10, 56)
        Me.ServiceCk.Name = "ServiceCk"
        Me.ServiceCk.Size = New System.Drawing.Size(120, 22)
        Me.ServiceCk.TabIndex = 4
        Me.ServiceCk.Text = "Service Person"
        Me.ServiceCk.UseVisualStyleBackColor = True
        '
        'serviceCombo
        '
        Me.serviceCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.serviceCombo.Enabled = False
        Me.serviceCombo.FormattingEnabled = True
        Me.serviceCombo.Location = New System.Drawing.Point(135, 56)
        Me.serviceCombo.Name = "serviceCombo"
        Me.serviceCombo.Size = New System.Drawing.Size(190, 21)
        Me.serviceCombo.TabIndex = 5
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label20)
        Me.Panel5.Controls.Add(Me.Label17)
        Me.Panel5.Controls.Add(Me.ExitListSetupBut)
        Me.Panel5.Controls.Add(Me.OkAllBut)
        Me.Panel5.Controls.Add(Me.Ok20But)
        Me.Panel5.Controls.Add(Me.OkTopBut)
        Me.Panel5.Controls.Add(Me.Label10)
        Me.Panel5.Location = New System.Drawing.Point(10, 305)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(678, 115)
        Me.Panel5.TabIndex = 16
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(4, 4)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(660, 18)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Press a button to List the Invoices found"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OkTopBut
        '
        Me.OkTopBut.BackColor = System.Drawing.Color.Transparent
        Me.OkTopBut.FlatAppearance.BorderSize = 0
        Me.OkTopBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.OkTopBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.OkTopBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OkTopBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OkTopBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OkTopBut.Location = New System.Drawing.Point(120, 30)
        Me.OkTopBut.Name = "OkTopBut"
        Me.OkTopBut.Size = New System.Drawing.Size(100, 63)
        Me.OkTopBut.TabIndex = 1
        Me.OkTopBut.Tag = "Click to List the Invoices found."
        Me.OkTopBut.Text = "&Ok"
        Me.OkTopBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.OkTopBut.UseVisualStyleBackColor = False
        '
        'Ok20But
        '
        Me.Ok20But.BackColor = System.Drawing.Color.Transparent
        Me.Ok20But.FlatAppearance.BorderSize = 0
        Me.Ok20But.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.Ok20But.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Ok20But.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ok20But.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ok20But.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Ok20But.Location = New System.Drawing.Point(230, 30)
        Me.Ok20But.Name = "Ok20But"
        Me.Ok20But.Size = New System.Drawing.Size(100, 63)
        Me.Ok20But.TabIndex = 2
        Me.Ok20But.Tag = "Click to List the Invoices found."
        Me.Ok20But.Text = "Ok &20"
        Me.Ok20But.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Ok20But.UseVisualStyleBackColor = False
        '
        'OkAllBut
        '
        Me.OkAllBut.BackColor = System.Drawing.Color.Transparent
        Me.OkAllBut.FlatAppearance.BorderSize = 0
        Me.OkAllBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.OkAllBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.OkAllBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OkAllBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OkAllBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OkAllBut.Location = New System.Drawing.Point(340, 30)
        Me.OkAllBut.Name = "OkAllBut"
        Me.OkAllBut.Size = New System.Drawing.Size(100, 63)
        Me.OkAllBut.TabIndex = 3
        Me.OkAllBut.Tag = "Click to List all the Invoices found."
        Me.OkAllBut.Text = "Ok &All"
        Me.OkAllBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.OkAllBut.UseVisualStyleBackColor = False
        '
        'ExitListSetupBut
        '
        Me.ExitListSetupBut.BackColor = System.Drawing.Color.Transparent
        Me.ExitListSetupBut.FlatAppearance.BorderSize = 0
        Me.ExitListSetupBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.ExitListSetupBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ExitListSetupBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ExitListSetupBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitListSetupBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExitListSetupBut.Location = New System.Drawing.Point(460, 30)
        Me.ExitListSetupBut.Name = "ExitListSetupBut"
        Me.ExitListSetupBut.Size = New System.Drawing.Size(100, 63)
        Me.ExitListSetupBut.TabIndex = 4
        Me.ExitListSetupBut.Tag = "Click to exit List Setup."
        Me.ExitListSetupBut.Text = "E&xit"
        Me.ExitListSetupBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ExitListSetupBut.UseVisualStyleBackColor = False
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(4, 96)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(330, 16)
        Me.Label17.TabIndex = 5
        Me.Label17.Text = ""
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(340, 96)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(330, 16)
        Me.Label20.TabIndex = 6
        Me.Label20.Text = ""
        '
        'orderLabel
        '
        Me.orderLabel.Location = New System.Drawing.Point(570, 80)
        Me.orderLabel.Name = "orderLabel"
        Me.orderLabel.Size = New System.Drawing.Size(120, 18)
        Me.orderLabel.TabIndex = 17
        Me.orderLabel.Text = ""
        '
        'PriEmlPanel
        '
        Me.PriEmlPanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PriEmlPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PriEmlPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PriEmlPanel.Controls.Add(Me.Label1)
        Me.PriEmlPanel.Controls.Add(Me.emailSelBut)
        Me.PriEmlPanel.Controls.Add(Me.printSelbut)
        Me.PriEmlPanel.Location = New System.Drawing.Point(700, 405)
        Me.PriEmlPanel.Name = "PriEmlPanel"
        Me.PriEmlPanel.Size = New System.Drawing.Size(210, 100)
        Me.PriEmlPanel.TabIndex = 7
        Me.PriEmlPanel.Visible = False
        '
        'printSelbut
        '
        Me.printSelbut.BackColor = System.Drawing.Color.Transparent
        Me.printSelbut.FlatAppearance.BorderSize = 0
        Me.printSelbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.printSelbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.printSelbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.printSelbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.printSelbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.printSelbut.Location = New System.Drawing.Point(10, 6)
        Me.printSelbut.Name = "printSelbut"
        Me.printSelbut.Size = New System.Drawing.Size(88, 68)
        Me.printSelbut.TabIndex = 0
        Me.printSelbut.Tag = "Click to print  selected Invoices ."
        Me.printSelbut.Text = "&Selected Invoice Print"
        Me.printSelbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.printSelbut.UseVisualStyleBackColor = False
        '
        'emailSelBut
        '
        Me.emailSelBut.BackColor = System.Drawing.Color.Transparent
        Me.emailSelBut.FlatAppearance.BorderSize = 0
        Me.emailSelBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.emailSelBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.emailSelBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.emailSelBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.emailSelBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.emailSelBut.Location = New System.Drawing.Point(108, 6)
        Me.emailSelBut.Name = "emailSelBut"
        Me.emailSelBut.Size = New System.Drawing.Size(88, 68)
        Me.emailSelBut.TabIndex = 1
        Me.emailSelBut.Tag = "Click to Email selected Invoices. "
        Me.emailSelBut.Text = "Selected  Invoice E&mail"
        Me.emailSelBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.emailSelBut.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(6, 78)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(196, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Click Print / Email again to hide."
        '
        'howToLabel
        '
        Me.howToLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.howToLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.howToLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.howToLabel.ForeColor = System.Drawing.Color.Firebrick
        Me.howToLabel.Location = New System.Drawing.Point(240, 300)
        Me.howToLabel.Name = "howToLabel"
        Me.howToLabel.Size = New System.Drawing.Size(531, 159)
        Me.howToLabel.TabIndex = 8
        Me.howToLabel.Text = "No Invoices found or were requested" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Press All Accounts, One Account or Cash Accounts" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "To Select Invoices to be listed!"
        Me.howToLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.howToLabel.Visible = False
        '
        'emailsendlable
        '
        Me.emailsendlable.BackColor = System.Drawing.Color.LawnGreen
        Me.emailsendlable.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.emailsendlable.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.emailsendlable.Location = New System.Drawing.Point(314, 283)
        Me.emailsendlable.Name = "emailsendlable"
        Me.emailsendlable.Size = New System.Drawing.Size(381, 119)
        Me.emailsendlable.TabIndex = 9
        Me.emailsendlable.Text = "Sending Email"
        Me.emailsendlable.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.emailsendlable.Visible = False
        '
        'LoadingLabel
        '
        Me.LoadingLabel.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.LoadingLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LoadingLabel.Font = New System.Drawing.Font("Times New Roman", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoadingLabel.Location = New System.Drawing.Point(270, 265)
        Me.LoadingLabel.Name = "LoadingLabel"
        Me.LoadingLabel.Size = New System.Drawing.Size(467, 68)
        Me.LoadingLabel.TabIndex = 10
        Me.LoadingLabel.Text = "Loading Invoices"
        Me.LoadingLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LoadingLabel.Visible = False
        '
        'openSBarBut
        '
        Me.openSBarBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.openSBarBut.BackColor = System.Drawing.Color.Transparent
        Me.openSBarBut.FlatAppearance.BorderSize = 0
        Me.openSBarBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.openSBarBut.Location = New System.Drawing.Point(950, 268)
        Me.openSBarBut.Margin = New System.Windows.Forms.Padding(0)
        Me.openSBarBut.Name = "openSBarBut"
        Me.openSBarBut.Size = New System.Drawing.Size(34, 34)
        Me.openSBarBut.TabIndex = 11
        Me.openSBarBut.TabStop = False
        Me.openSBarBut.Text = ">"
        Me.openSBarBut.UseVisualStyleBackColor = False
        '
        'C1BarCode1
        '
        Me.C1BarCode1.Location = New System.Drawing.Point(12, 60)
        Me.C1BarCode1.Name = "C1BarCode1"
        Me.C1BarCode1.Size = New System.Drawing.Size(280, 60)
        Me.C1BarCode1.TabIndex = 12
        Me.C1BarCode1.Visible = False
        '
        'PrintDocument1
        '
        '
        'RareGraphicsExport
        '
        '
        'Timer1
        '
        Me.Timer1.Interval = 200
        '
        'listForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 684)
        Me.ControlBox = False
        Me.Controls.Add(Me.C1BarCode1)
        Me.Controls.Add(Me.LoadingLabel)
        Me.Controls.Add(Me.emailsendlable)
        Me.Controls.Add(Me.newIvListPanel)
        Me.Controls.Add(Me.PriEmlPanel)
        Me.Controls.Add(Me.howToLabel)
        Me.Controls.Add(Me.openSBarBut)
        Me.Controls.Add(Me.Listall)
        Me.Controls.Add(Me.scrollPanel)
        Me.Controls.Add(Me.toppanel)
        Me.Controls.Add(Me.totalPanel)
        Me.Controls.Add(Me.listPanel)
        Me.Controls.Add(Me.botpanel)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(150, 150)
        Me.Name = "listForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Invoices"
        Me.toppanel.ResumeLayout(False)
        Me.topbutpanel.ResumeLayout(False)
        Me.botpanel.ResumeLayout(False)
        Me.listPanel.ResumeLayout(False)
        Me.totalPanel.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.scrollPanel.ResumeLayout(False)
        Me.newIvListPanel.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.PriEmlPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
