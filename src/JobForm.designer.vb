Partial Class jobForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(jobForm))
        Me.listPanel = New System.Windows.Forms.Panel()
        Me.completBut = New System.Windows.Forms.Button()
        Me.pendingBut = New System.Windows.Forms.Button()
        Me.FindjobTextBut = New System.Windows.Forms.Button()
        Me.delInvBut = New System.Windows.Forms.Button()
        Me.alljobsBut = New System.Windows.Forms.Button()
        Me.newIvBut = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TomorrowBut = New System.Windows.Forms.Button()
        Me.EditJobBut = New System.Windows.Forms.Button()
        Me.OverDuebut = New System.Windows.Forms.Button()
        Me.printBut = New System.Windows.Forms.Button()
        Me.TodayBut = New System.Windows.Forms.Button()
        Me.showbut = New System.Windows.Forms.Button()
        Me.exitbut = New System.Windows.Forms.Button()
        Me.chokbut = New System.Windows.Forms.Button()
        Me.exitchbut = New System.Windows.Forms.Button()
        Me.compBut = New System.Windows.Forms.Button()
        Me.Listall = New System.Windows.Forms.ListView()
        Me.araynumcol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.InvNumcol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.actcol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.NameCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.leftDaysCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.crDateCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.timeCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.DateCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.hoursCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.servicemanCOL = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.invtypecol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.JobStatusCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.JobClassCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.OrderCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CityCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.syncCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.codeCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.jobCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.RareGraphicsExport = New RareFind.DigitalDocumentCreation.Graphics(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.LoadingLabel = New System.Windows.Forms.Label()
        Me.toppanel = New System.Windows.Forms.Panel()
        Me.bookbox = New System.Windows.Forms.TextBox()
        Me.topbutpanel = New System.Windows.Forms.Panel()
        Me.helpBut = New System.Windows.Forms.Button()
        Me.tmaxbut = New System.Windows.Forms.Button()
        Me.texitbut = New System.Windows.Forms.Button()
        Me.Tminbut = New System.Windows.Forms.Button()
        Me.countLabel = New System.Windows.Forms.Label()
        Me.toplabel = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.totalPanel = New System.Windows.Forms.Panel()
        Me.PrStatLabel = New System.Windows.Forms.Label()
        Me.AddressLabel = New System.Windows.Forms.Label()
        Me.pdaRemoteLabel = New System.Windows.Forms.Label()
        Me.PHBox = New System.Windows.Forms.Label()
        Me.Mobbox = New System.Windows.Forms.Label()
        Me.nottagbut = New System.Windows.Forms.Button()
        Me.StaffLabel = New System.Windows.Forms.Label()
        Me.TotalLabel = New System.Windows.Forms.Label()
        Me.ContactLabel = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.botpanel = New System.Windows.Forms.Panel()
        Me.helpbox = New System.Windows.Forms.Label()
        Me.JobStatusPanel = New System.Windows.Forms.Panel()
        Me.readymustdoBut = New System.Windows.Forms.Button()
        Me.indaysLabel = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.pdaBox = New System.Windows.Forms.ComboBox()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.readybut = New System.Windows.Forms.Button()
        Me.negBut = New System.Windows.Forms.Button()
        Me.posBut = New System.Windows.Forms.Button()
        Me.tomwBut = New System.Windows.Forms.Button()
        Me.todaysetBut = New System.Windows.Forms.Button()
        Me.odueBut = New System.Windows.Forms.Button()
        Me.listQuotesCk = New System.Windows.Forms.CheckBox()
        Me.exitSaveStatBut = New System.Windows.Forms.Button()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.DaysBox2 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.DaysBox4 = New System.Windows.Forms.TextBox()
        Me.DaysBox3 = New System.Windows.Forms.TextBox()
        Me.DaysBox1 = New System.Windows.Forms.TextBox()
        Me.JobLenBox = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.jobStatCombo = New System.Windows.Forms.ComboBox()
        Me.classEditBut = New System.Windows.Forms.Button()
        Me.jobclassCombo = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.serviceCombo = New System.Windows.Forms.ComboBox()
        Me.minBox = New System.Windows.Forms.ComboBox()
        Me.hrBox = New System.Windows.Forms.ComboBox()
        Me.CrDatePicker = New System.Windows.Forms.DateTimePicker()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Labeldatetoday = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.FindPanel = New System.Windows.Forms.Panel()
        Me.QuoteCk = New System.Windows.Forms.CheckBox()
        Me.FindTextBox = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.CompleteCk = New System.Windows.Forms.RadioButton()
        Me.ReadyCk = New System.Windows.Forms.RadioButton()
        Me.PendingCk = New System.Windows.Forms.RadioButton()
        Me.allCk = New System.Windows.Forms.RadioButton()
        Me.classfindCombo = New System.Windows.Forms.ComboBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.ServiceFindCombo = New System.Windows.Forms.ComboBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.exitfindBut = New System.Windows.Forms.Button()
        Me.allfindBut = New System.Windows.Forms.Button()
        Me.tomorrFindBut = New System.Windows.Forms.Button()
        Me.odueFindBut = New System.Windows.Forms.Button()
        Me.todayFindBut = New System.Windows.Forms.Button()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.howToLabel = New System.Windows.Forms.Label()
        Me.openSBarBut = New System.Windows.Forms.Button()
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
        Me.PriEmlPanel = New System.Windows.Forms.Panel()
        Me.emailSelBut = New System.Windows.Forms.Button()
        Me.printSelbut = New System.Windows.Forms.Button()
        Me.PrintlistBut = New System.Windows.Forms.Button()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.emailsendlable = New System.Windows.Forms.Label()
        Me.listPanel.SuspendLayout()
        Me.toppanel.SuspendLayout()
        Me.topbutpanel.SuspendLayout()
        Me.totalPanel.SuspendLayout()
        Me.botpanel.SuspendLayout()
        Me.JobStatusPanel.SuspendLayout()
        Me.FindPanel.SuspendLayout()
        Me.scrollPanel.SuspendLayout()
        Me.PriEmlPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'listPanel
        '
        Me.listPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.listPanel.BackgroundImage = CType(resources.GetObject("listPanel.BackgroundImage"), System.Drawing.Image)
        Me.listPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.listPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.listPanel.Controls.Add(Me.completBut)
        Me.listPanel.Controls.Add(Me.pendingBut)
        Me.listPanel.Controls.Add(Me.FindjobTextBut)
        Me.listPanel.Controls.Add(Me.delInvBut)
        Me.listPanel.Controls.Add(Me.alljobsBut)
        Me.listPanel.Controls.Add(Me.newIvBut)
        Me.listPanel.Controls.Add(Me.Label13)
        Me.listPanel.Controls.Add(Me.Label3)
        Me.listPanel.Controls.Add(Me.TomorrowBut)
        Me.listPanel.Controls.Add(Me.EditJobBut)
        Me.listPanel.Controls.Add(Me.OverDuebut)
        Me.listPanel.Controls.Add(Me.printBut)
        Me.listPanel.Controls.Add(Me.TodayBut)
        Me.listPanel.Controls.Add(Me.showbut)
        Me.listPanel.Controls.Add(Me.exitbut)
        Me.listPanel.Controls.Add(Me.chokbut)
        Me.listPanel.Controls.Add(Me.exitchbut)
        Me.listPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.listPanel.Location = New System.Drawing.Point(0, 572)
        Me.listPanel.Name = "listPanel"
        Me.listPanel.Size = New System.Drawing.Size(1008, 74)
        Me.listPanel.TabIndex = 1
        '
        'completBut
        '
        Me.completBut.BackColor = System.Drawing.Color.Transparent
        Me.completBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.completBut.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.completBut.FlatAppearance.BorderSize = 0
        Me.completBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Tan
        Me.completBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AntiqueWhite
        Me.completBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.completBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.completBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.completBut.Image = CType(resources.GetObject("completBut.Image"), System.Drawing.Image)
        Me.completBut.Location = New System.Drawing.Point(394, 5)
        Me.completBut.Name = "completBut"
        Me.completBut.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.completBut.Size = New System.Drawing.Size(70, 63)
        Me.completBut.TabIndex = 5
        Me.completBut.Tag = "Click to list Completed Jobs only."
        Me.completBut.Text = "&Complete"
        Me.completBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.completBut.UseVisualStyleBackColor = False
        '
        'pendingBut
        '
        Me.pendingBut.BackColor = System.Drawing.Color.Transparent
        Me.pendingBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pendingBut.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.pendingBut.FlatAppearance.BorderSize = 0
        Me.pendingBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Tan
        Me.pendingBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AntiqueWhite
        Me.pendingBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.pendingBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pendingBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pendingBut.Image = CType(resources.GetObject("pendingBut.Image"), System.Drawing.Image)
        Me.pendingBut.Location = New System.Drawing.Point(320, 5)
        Me.pendingBut.Name = "pendingBut"
        Me.pendingBut.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.pendingBut.Size = New System.Drawing.Size(70, 63)
        Me.pendingBut.TabIndex = 6
        Me.pendingBut.Tag = "Click to List Pending Jobs only."
        Me.pendingBut.Text = "Pending"
        Me.pendingBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.pendingBut.UseVisualStyleBackColor = False
        '
        'FindjobTextBut
        '
        Me.FindjobTextBut.BackColor = System.Drawing.Color.Transparent
        Me.FindjobTextBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.FindjobTextBut.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.FindjobTextBut.FlatAppearance.BorderSize = 0
        Me.FindjobTextBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Tan
        Me.FindjobTextBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AntiqueWhite
        Me.FindjobTextBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FindjobTextBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FindjobTextBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FindjobTextBut.Image = CType(resources.GetObject("FindjobTextBut.Image"), System.Drawing.Image)
        Me.FindjobTextBut.Location = New System.Drawing.Point(468, 5)
        Me.FindjobTextBut.Name = "FindjobTextBut"
        Me.FindjobTextBut.Size = New System.Drawing.Size(70, 63)
        Me.FindjobTextBut.TabIndex = 4
        Me.FindjobTextBut.Tag = "Click to Find and List Jobs by type or text found. "
        Me.FindjobTextBut.Text = "&Find Jobs"
        Me.FindjobTextBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.FindjobTextBut.UseVisualStyleBackColor = False
        '
        'delInvBut
        '
        Me.delInvBut.BackColor = System.Drawing.Color.Transparent
        Me.delInvBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.delInvBut.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.delInvBut.FlatAppearance.BorderSize = 0
        Me.delInvBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Tan
        Me.delInvBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AntiqueWhite
        Me.delInvBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.delInvBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.delInvBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.delInvBut.Image = CType(resources.GetObject("delInvBut.Image"), System.Drawing.Image)
        Me.delInvBut.Location = New System.Drawing.Point(928, 5)
        Me.delInvBut.Name = "delInvBut"
        Me.delInvBut.Size = New System.Drawing.Size(74, 63)
        Me.delInvBut.TabIndex = 12
        Me.delInvBut.Tag = "Click to Delete the Invoice Highlighted. "
        Me.delInvBut.Text = "Delete Inv."
        Me.delInvBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.delInvBut.UseVisualStyleBackColor = False
        '
        'alljobsBut
        '
        Me.alljobsBut.BackColor = System.Drawing.Color.Transparent
        Me.alljobsBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.alljobsBut.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.alljobsBut.FlatAppearance.BorderSize = 0
        Me.alljobsBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Tan
        Me.alljobsBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AntiqueWhite
        Me.alljobsBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.alljobsBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.alljobsBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.alljobsBut.Image = CType(resources.GetObject("alljobsBut.Image"), System.Drawing.Image)
        Me.alljobsBut.Location = New System.Drawing.Point(542, 5)
        Me.alljobsBut.Name = "alljobsBut"
        Me.alljobsBut.Size = New System.Drawing.Size(70, 63)
        Me.alljobsBut.TabIndex = 0
        Me.alljobsBut.Tag = "Click to Show All Jobs"
        Me.alljobsBut.Text = "&All Jobs"
        Me.alljobsBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.alljobsBut.UseVisualStyleBackColor = False
        '
        'newIvBut
        '
        Me.newIvBut.BackColor = System.Drawing.Color.Transparent
        Me.newIvBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.newIvBut.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.newIvBut.FlatAppearance.BorderSize = 0
        Me.newIvBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Tan
        Me.newIvBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AntiqueWhite
        Me.newIvBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.newIvBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.newIvBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.newIvBut.Image = CType(resources.GetObject("newIvBut.Image"), System.Drawing.Image)
        Me.newIvBut.Location = New System.Drawing.Point(850, 5)
        Me.newIvBut.Name = "newIvBut"
        Me.newIvBut.Size = New System.Drawing.Size(74, 63)
        Me.newIvBut.TabIndex = 11
        Me.newIvBut.Tag = "Click to Show the Customer list and or Start a New Invoice.  "
        Me.newIvBut.Text = "&New or Act"
        Me.newIvBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.newIvBut.UseVisualStyleBackColor = False
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Peru
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.Location = New System.Drawing.Point(841, -1)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(5, 74)
        Me.Label13.TabIndex = 48
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Peru
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Location = New System.Drawing.Point(309, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(5, 74)
        Me.Label3.TabIndex = 47
        '
        'TomorrowBut
        '
        Me.TomorrowBut.BackColor = System.Drawing.Color.Transparent
        Me.TomorrowBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TomorrowBut.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.TomorrowBut.FlatAppearance.BorderSize = 0
        Me.TomorrowBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Tan
        Me.TomorrowBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AntiqueWhite
        Me.TomorrowBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TomorrowBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TomorrowBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TomorrowBut.Image = CType(resources.GetObject("TomorrowBut.Image"), System.Drawing.Image)
        Me.TomorrowBut.Location = New System.Drawing.Point(616, 5)
        Me.TomorrowBut.Name = "TomorrowBut"
        Me.TomorrowBut.Size = New System.Drawing.Size(72, 63)
        Me.TomorrowBut.TabIndex = 1
        Me.TomorrowBut.Tag = "Click to load Jobs for Tomorrow."
        Me.TomorrowBut.Text = "Tomorro&w"
        Me.TomorrowBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TomorrowBut.UseCompatibleTextRendering = True
        Me.TomorrowBut.UseVisualStyleBackColor = False
        '
        'EditJobBut
        '
        Me.EditJobBut.BackColor = System.Drawing.Color.Transparent
        Me.EditJobBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.EditJobBut.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.EditJobBut.FlatAppearance.BorderSize = 0
        Me.EditJobBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Tan
        Me.EditJobBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AntiqueWhite
        Me.EditJobBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EditJobBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditJobBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.EditJobBut.Image = CType(resources.GetObject("EditJobBut.Image"), System.Drawing.Image)
        Me.EditJobBut.Location = New System.Drawing.Point(232, 5)
        Me.EditJobBut.Name = "EditJobBut"
        Me.EditJobBut.Size = New System.Drawing.Size(72, 63)
        Me.EditJobBut.TabIndex = 7
        Me.EditJobBut.Tag = "Click to Change the Job status of the highlighted Job."
        Me.EditJobBut.Text = "&Job Status"
        Me.EditJobBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.EditJobBut.UseVisualStyleBackColor = False
        '
        'OverDuebut
        '
        Me.OverDuebut.BackColor = System.Drawing.Color.Transparent
        Me.OverDuebut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.OverDuebut.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.OverDuebut.FlatAppearance.BorderSize = 0
        Me.OverDuebut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Tan
        Me.OverDuebut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AntiqueWhite
        Me.OverDuebut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OverDuebut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OverDuebut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OverDuebut.Image = CType(resources.GetObject("OverDuebut.Image"), System.Drawing.Image)
        Me.OverDuebut.Location = New System.Drawing.Point(766, 5)
        Me.OverDuebut.Name = "OverDuebut"
        Me.OverDuebut.Size = New System.Drawing.Size(70, 63)
        Me.OverDuebut.TabIndex = 3
        Me.OverDuebut.Tag = "Click to load Jobs Overdue."
        Me.OverDuebut.Text = "&OverDue"
        Me.OverDuebut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.OverDuebut.UseVisualStyleBackColor = False
        '
        'printBut
        '
        Me.printBut.BackColor = System.Drawing.Color.Transparent
        Me.printBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.printBut.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.printBut.FlatAppearance.BorderSize = 0
        Me.printBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Tan
        Me.printBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AntiqueWhite
        Me.printBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.printBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.printBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.printBut.Image = CType(resources.GetObject("printBut.Image"), System.Drawing.Image)
        Me.printBut.Location = New System.Drawing.Point(152, 5)
        Me.printBut.Name = "printBut"
        Me.printBut.Size = New System.Drawing.Size(76, 63)
        Me.printBut.TabIndex = 8
        Me.printBut.Tag = "Click to print  all or selected items as listed by the way the list is sorted. "
        Me.printBut.Text = "Print Men&u"
        Me.printBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.printBut.UseVisualStyleBackColor = False
        '
        'TodayBut
        '
        Me.TodayBut.BackColor = System.Drawing.Color.Transparent
        Me.TodayBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TodayBut.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.TodayBut.FlatAppearance.BorderSize = 0
        Me.TodayBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Tan
        Me.TodayBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AntiqueWhite
        Me.TodayBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TodayBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TodayBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TodayBut.Image = CType(resources.GetObject("TodayBut.Image"), System.Drawing.Image)
        Me.TodayBut.Location = New System.Drawing.Point(692, 5)
        Me.TodayBut.Name = "TodayBut"
        Me.TodayBut.Size = New System.Drawing.Size(70, 63)
        Me.TodayBut.TabIndex = 2
        Me.TodayBut.Tag = "Click to load Jobs for Today."
        Me.TodayBut.Text = "To&Day"
        Me.TodayBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TodayBut.UseVisualStyleBackColor = False
        '
        'showbut
        '
        Me.showbut.BackColor = System.Drawing.Color.Transparent
        Me.showbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.showbut.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.showbut.FlatAppearance.BorderSize = 0
        Me.showbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Tan
        Me.showbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AntiqueWhite
        Me.showbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.showbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.showbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.showbut.Image = CType(resources.GetObject("showbut.Image"), System.Drawing.Image)
        Me.showbut.Location = New System.Drawing.Point(77, 5)
        Me.showbut.Name = "showbut"
        Me.showbut.Size = New System.Drawing.Size(71, 63)
        Me.showbut.TabIndex = 9
        Me.showbut.Tag = "Click to Show the Job Invoice Highlighted and or Edit."
        Me.showbut.Text = "Job S&how"
        Me.showbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.showbut.UseVisualStyleBackColor = False
        '
        'exitbut
        '
        Me.exitbut.BackColor = System.Drawing.Color.Transparent
        Me.exitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.exitbut.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.exitbut.FlatAppearance.BorderSize = 0
        Me.exitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Tan
        Me.exitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AntiqueWhite
        Me.exitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.exitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exitbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.exitbut.Image = CType(resources.GetObject("exitbut.Image"), System.Drawing.Image)
        Me.exitbut.Location = New System.Drawing.Point(5, 5)
        Me.exitbut.Name = "exitbut"
        Me.exitbut.Size = New System.Drawing.Size(68, 63)
        Me.exitbut.TabIndex = 10
        Me.exitbut.Tag = "Click to exit Job list."
        Me.exitbut.Text = "E&xit"
        Me.exitbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.exitbut.UseVisualStyleBackColor = False
        '
        'chokbut
        '
        Me.chokbut.Image = CType(resources.GetObject("chokbut.Image"), System.Drawing.Image)
        Me.chokbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chokbut.Location = New System.Drawing.Point(620, 266)
        Me.chokbut.Name = "chokbut"
        Me.chokbut.Size = New System.Drawing.Size(65, 61)
        Me.chokbut.TabIndex = 11
        Me.chokbut.Tag = "&Ok"
        Me.chokbut.Text = "&Ok  "
        Me.chokbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'exitchbut
        '
        Me.exitchbut.Image = CType(resources.GetObject("exitchbut.Image"), System.Drawing.Image)
        Me.exitchbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.exitchbut.Location = New System.Drawing.Point(329, 266)
        Me.exitchbut.Name = "exitchbut"
        Me.exitchbut.Size = New System.Drawing.Size(65, 61)
        Me.exitchbut.TabIndex = 12
        Me.exitchbut.Text = "E&xit"
        Me.exitchbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'compBut
        '
        Me.compBut.BackColor = System.Drawing.Color.Fuchsia
        Me.compBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.compBut.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.compBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Tan
        Me.compBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AntiqueWhite
        Me.compBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.compBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.compBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.compBut.Image = CType(resources.GetObject("compBut.Image"), System.Drawing.Image)
        Me.compBut.Location = New System.Drawing.Point(313, 327)
        Me.compBut.Name = "compBut"
        Me.compBut.Size = New System.Drawing.Size(133, 44)
        Me.compBut.TabIndex = 13
        Me.compBut.Tag = "Click to Set this job as Completed "
        Me.compBut.Text = "&Tag Job as Completed"
        Me.compBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.compBut.UseVisualStyleBackColor = False
        '
        'Listall
        '
        Me.Listall.Alignment = System.Windows.Forms.ListViewAlignment.Default
        Me.Listall.AllowColumnReorder = True
        Me.Listall.AutoArrange = False
        Me.Listall.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Listall.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.araynumcol, Me.InvNumcol, Me.actcol, Me.NameCol, Me.leftDaysCol, Me.crDateCol, Me.timeCol, Me.DateCol, Me.hoursCol, Me.servicemanCOL, Me.invtypecol, Me.JobStatusCol, Me.JobClassCol, Me.OrderCol, Me.CityCol, Me.syncCol, Me.codeCol, Me.jobCol})
        Me.Listall.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Listall.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Listall.ForeColor = System.Drawing.Color.Black
        Me.Listall.FullRowSelect = True
        Me.Listall.GridLines = True
        Me.Listall.HideSelection = False
        Me.Listall.Location = New System.Drawing.Point(0, 42)
        Me.Listall.Margin = New System.Windows.Forms.Padding(0)
        Me.Listall.Name = "Listall"
        Me.Listall.Size = New System.Drawing.Size(955, 468)
        Me.Listall.TabIndex = 0
        Me.Listall.Tag = "To highlight more than 1 Invoice, hold down the [Ctrl] key and click.    To Sort l" &
    "ist click on the column header.   Just drag column at top to move column.      "
        Me.Listall.UseCompatibleStateImageBehavior = False
        Me.Listall.View = System.Windows.Forms.View.Details
        Me.Listall.VirtualMode = True
        '
        'araynumcol
        '
        Me.araynumcol.Text = "ArayNum"
        Me.araynumcol.Width = 5
        '
        'InvNumcol
        '
        Me.InvNumcol.Text = "Invoice"
        Me.InvNumcol.Width = 50
        '
        'actcol
        '
        Me.actcol.Text = "Account"
        Me.actcol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NameCol
        '
        Me.NameCol.Text = "    Name"
        Me.NameCol.Width = 210
        '
        'leftDaysCol
        '
        Me.leftDaysCol.Text = "Left"
        Me.leftDaysCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.leftDaysCol.Width = 40
        '
        'crDateCol
        '
        Me.crDateCol.Text = "Start Date"
        Me.crDateCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.crDateCol.Width = 80
        '
        'timeCol
        '
        Me.timeCol.Text = "Time"
        Me.timeCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DateCol
        '
        Me.DateCol.Text = "Issued"
        Me.DateCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DateCol.Width = 80
        '
        'hoursCol
        '
        Me.hoursCol.Text = "J Hrs."
        Me.hoursCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.hoursCol.Width = 50
        '
        'servicemanCOL
        '
        Me.servicemanCOL.Text = "Serviceman"
        Me.servicemanCOL.Width = 95
        '
        'invtypecol
        '
        Me.invtypecol.Text = " Inv.Type"
        Me.invtypecol.Width = 95
        '
        'JobStatusCol
        '
        Me.JobStatusCol.Text = "Job Status"
        Me.JobStatusCol.Width = 100
        '
        'JobClassCol
        '
        Me.JobClassCol.Text = " Job Class"
        Me.JobClassCol.Width = 100
        '
        'OrderCol
        '
        Me.OrderCol.Text = "Order Field"
        Me.OrderCol.Width = 100
        '
        'CityCol
        '
        Me.CityCol.Text = "City"
        Me.CityCol.Width = 150
        '
        'syncCol
        '
        Me.syncCol.Text = "  Sync"
        '
        'codeCol
        '
        Me.codeCol.Text = "  Code"
        Me.codeCol.Width = 100
        '
        'jobCol
        '
        Me.jobCol.Text = "  Job No"
        Me.jobCol.Width = 100
        '
        'RareGraphicsExport
        '
        Me.RareGraphicsExport.DOCProperties.DocumentInfo = CType(resources.GetObject("resource.DocumentInfo"), RareFind.DigitalDocumentCreation.DocumentProperties)
        Me.RareGraphicsExport.DOCProperties.GraphicDataInBinary = False
        Me.RareGraphicsExport.DOCProperties.Image = CType(resources.GetObject("resource.Image"), RareFind.DigitalDocumentCreation.ImageProperties)
        Me.RareGraphicsExport.DOCProperties.OutputAccuracy = CType(resources.GetObject("resource.OutputAccuracy"), RareFind.DigitalDocumentCreation.WordDocument.DocOutputAccuracy)
        CType(Me.RareGraphicsExport.DOCProperties, RareFind.DigitalDocumentCreation.Main).PageProperties = CType(resources.GetObject("resource.PageProperties"), RareFind.DigitalDocumentCreation.PageInfo)
        CType(Me.RareGraphicsExport.DOCProperties, RareFind.DigitalDocumentCreation.Main).Save = CType(resources.GetObject("resource.Save"), RareFind.DigitalDocumentCreation.SaveProperties)
        Me.RareGraphicsExport.ExcelProperties.Cells = CType(resources.GetObject("resource.Cells"), RareFind.DigitalDocumentCreation.ExcelDocument.CellProperties)
        Me.RareGraphicsExport.ExcelProperties.Objects = CType(resources.GetObject("resource.Objects"), RareFind.DigitalDocumentCreation.ExcelDocument.ObjectProperties)
        CType(Me.RareGraphicsExport.ExcelProperties, RareFind.DigitalDocumentCreation.Main).PageProperties = CType(resources.GetObject("resource.PageProperties1"), RareFind.DigitalDocumentCreation.PageInfo)
        CType(Me.RareGraphicsExport.ExcelProperties, RareFind.DigitalDocumentCreation.Main).Save = CType(resources.GetObject("resource.Save1"), RareFind.DigitalDocumentCreation.SaveProperties)
        Me.RareGraphicsExport.ExcelProperties.Sheets = CType(resources.GetObject("resource.Sheets"), RareFind.DigitalDocumentCreation.ExcelDocument.SheetProperties)
        Me.RareGraphicsExport.HTMLProperties.DocumentInfo = CType(resources.GetObject("resource.DocumentInfo1"), RareFind.DigitalDocumentCreation.DocumentProperties)
        Me.RareGraphicsExport.HTMLProperties.GenerateIndexPage = True
        Me.RareGraphicsExport.HTMLProperties.Image = CType(resources.GetObject("resource.Image1"), RareFind.DigitalDocumentCreation.ImageProperties)
        Me.RareGraphicsExport.HTMLProperties.ImageFolder = ""
        Me.RareGraphicsExport.HTMLProperties.JavaScript = CType(resources.GetObject("resource.JavaScript"), RareFind.DigitalDocumentCreation.HTMLDocument.HTMLJavaScript)
        Me.RareGraphicsExport.HTMLProperties.Navigator = CType(resources.GetObject("resource.Navigator"), RareFind.DigitalDocumentCreation.HTMLDocument.HTMLPageNavigation)
        CType(Me.RareGraphicsExport.HTMLProperties, RareFind.DigitalDocumentCreation.Main).PageProperties = CType(resources.GetObject("resource.PageProperties2"), RareFind.DigitalDocumentCreation.PageInfo)
        Me.RareGraphicsExport.HTMLProperties.Pages = CType(resources.GetObject("resource.Pages"), RareFind.DigitalDocumentCreation.HTMLDocument.HTMLPages)
        CType(Me.RareGraphicsExport.HTMLProperties, RareFind.DigitalDocumentCreation.Main).Save = CType(resources.GetObject("resource.Save2"), RareFind.DigitalDocumentCreation.SaveProperties)
        Me.RareGraphicsExport.HTMLProperties.StyleSheet = CType(resources.GetObject("resource.StyleSheet"), RareFind.DigitalDocumentCreation.HTMLDocument.HTMLStyleSheet)
        Me.RareGraphicsExport.ImageProperties.ImageAttributes = CType(resources.GetObject("resource.ImageAttributes"), RareFind.DigitalDocumentCreation.Images.ImageProperties)
        CType(Me.RareGraphicsExport.ImageProperties, RareFind.DigitalDocumentCreation.Main).PageProperties = CType(resources.GetObject("resource.PageProperties3"), RareFind.DigitalDocumentCreation.PageInfo)
        CType(Me.RareGraphicsExport.ImageProperties, RareFind.DigitalDocumentCreation.Main).Save = CType(resources.GetObject("resource.Save3"), RareFind.DigitalDocumentCreation.SaveProperties)
        Me.RareGraphicsExport.LicenseKey = ""
        Me.RareGraphicsExport.OutputToStream = False
        Me.RareGraphicsExport.PDFProperties.Compression = CType(resources.GetObject("resource.Compression"), RareFind.DigitalDocumentCreation.PDFDocument.PDFCompression)
        Me.RareGraphicsExport.PDFProperties.DocumentInfo = CType(resources.GetObject("resource.DocumentInfo2"), RareFind.DigitalDocumentCreation.DocumentProperties)
        Me.RareGraphicsExport.PDFProperties.DocumentSecurity = CType(resources.GetObject("resource.DocumentSecurity"), RareFind.DigitalDocumentCreation.PDFDocument.PDFDocumentSecurity)
        Me.RareGraphicsExport.PDFProperties.FontEmbedding = CType(resources.GetObject("resource.FontEmbedding"), RareFind.DigitalDocumentCreation.PDFDocument.PDFFontEmbedding)
        Me.RareGraphicsExport.PDFProperties.Image = CType(resources.GetObject("resource.Image2"), RareFind.DigitalDocumentCreation.ImageProperties)
        CType(Me.RareGraphicsExport.PDFProperties, RareFind.DigitalDocumentCreation.Main).PageProperties = CType(resources.GetObject("resource.PageProperties4"), RareFind.DigitalDocumentCreation.PageInfo)
        CType(Me.RareGraphicsExport.PDFProperties, RareFind.DigitalDocumentCreation.Main).Save = CType(resources.GetObject("resource.Save4"), RareFind.DigitalDocumentCreation.SaveProperties)
        Me.RareGraphicsExport.PDFProperties.SlideShow = CType(resources.GetObject("resource.SlideShow"), RareFind.DigitalDocumentCreation.PDFDocument.PDFSlideShow)
        Me.RareGraphicsExport.PDFProperties.ViewerPreferences = CType(resources.GetObject("resource.ViewerPreferences"), RareFind.DigitalDocumentCreation.PDFDocument.PDFViewerPreferences)
        Me.RareGraphicsExport.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.Word
        Me.RareGraphicsExport.ShowProgressDialog = True
        Me.RareGraphicsExport.ShowPropertiesDialog = True
        Me.RareGraphicsExport.SilentMode = False
        Me.RareGraphicsExport.UserStream = Nothing
        CType(Me.RareGraphicsExport.XMLProperties, RareFind.DigitalDocumentCreation.Main).PageProperties = CType(resources.GetObject("resource.PageProperties5"), RareFind.DigitalDocumentCreation.PageInfo)
        CType(Me.RareGraphicsExport.XMLProperties, RareFind.DigitalDocumentCreation.Main).Save = CType(resources.GetObject("resource.Save5"), RareFind.DigitalDocumentCreation.SaveProperties)
        Me.RareGraphicsExport.XMLProperties.XMLSettings = CType(resources.GetObject("resource.XMLSettings"), RareFind.DigitalDocumentCreation.XMLDocument.XMLProperties)
        '
        'Timer1
        '
        '
        'LoadingLabel
        '
        Me.LoadingLabel.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.LoadingLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LoadingLabel.Font = New System.Drawing.Font("Times New Roman", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoadingLabel.Location = New System.Drawing.Point(208, 265)
        Me.LoadingLabel.Name = "LoadingLabel"
        Me.LoadingLabel.Size = New System.Drawing.Size(467, 68)
        Me.LoadingLabel.TabIndex = 24
        Me.LoadingLabel.Text = "Loading Jobs"
        Me.LoadingLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LoadingLabel.Visible = False
        '
        'toppanel
        '
        Me.toppanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.toppanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.toppanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.toppanel.Controls.Add(Me.bookbox)
        Me.toppanel.Controls.Add(Me.topbutpanel)
        Me.toppanel.Controls.Add(Me.countLabel)
        Me.toppanel.Controls.Add(Me.toplabel)
        Me.toppanel.Controls.Add(Me.Label2)
        Me.toppanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.toppanel.Location = New System.Drawing.Point(0, 0)
        Me.toppanel.Name = "toppanel"
        Me.toppanel.Size = New System.Drawing.Size(1008, 42)
        Me.toppanel.TabIndex = 0
        '
        'bookbox
        '
        Me.bookbox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.bookbox.Location = New System.Drawing.Point(55, 12)
        Me.bookbox.Name = "bookbox"
        Me.bookbox.Size = New System.Drawing.Size(91, 20)
        Me.bookbox.TabIndex = 62
        Me.bookbox.Tag = "Type in Invoice book prefix eg.   A  or   ABCD   for multiple books"
        '
        'topbutpanel
        '
        Me.topbutpanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.topbutpanel.BackColor = System.Drawing.Color.Silver
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.topbutpanel.Controls.Add(Me.tmaxbut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.topbutpanel.Location = New System.Drawing.Point(884, 7)
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.Size = New System.Drawing.Size(113, 28)
        Me.topbutpanel.TabIndex = 59
        '
        'helpBut
        '
        Me.helpBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.helpBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.helpBut.BackgroundImage = My.Resources.Resources.buthelp
        Me.helpBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.helpBut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.helpBut.FlatAppearance.BorderSize = 0
        Me.helpBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.helpBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.helpBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.helpBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpBut.ForeColor = System.Drawing.Color.White
        Me.helpBut.Location = New System.Drawing.Point(1, 0)
        Me.helpBut.Margin = New System.Windows.Forms.Padding(0)
        Me.helpBut.Name = "helpBut"
        Me.helpBut.Size = New System.Drawing.Size(28, 28)
        Me.helpBut.TabIndex = 23
        Me.helpBut.TabStop = False
        Me.helpBut.Tag = "Click to bring up help files"
        Me.helpBut.UseVisualStyleBackColor = False
        '
        'tmaxbut
        '
        Me.tmaxbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tmaxbut.BackColor = System.Drawing.Color.Blue
        Me.tmaxbut.BackgroundImage = My.Resources.Resources.butmax1
        Me.tmaxbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tmaxbut.FlatAppearance.BorderSize = 0
        Me.tmaxbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.tmaxbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tmaxbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tmaxbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tmaxbut.ForeColor = System.Drawing.Color.White
        Me.tmaxbut.Location = New System.Drawing.Point(57, 0)
        Me.tmaxbut.Margin = New System.Windows.Forms.Padding(0)
        Me.tmaxbut.Name = "tmaxbut"
        Me.tmaxbut.Size = New System.Drawing.Size(28, 28)
        Me.tmaxbut.TabIndex = 1
        Me.tmaxbut.TabStop = False
        Me.tmaxbut.Tag = "Click to re size screen"
        Me.tmaxbut.UseVisualStyleBackColor = False
        '
        'texitbut
        '
        Me.texitbut.BackColor = System.Drawing.Color.Red
        Me.texitbut.BackgroundImage = My.Resources.Resources.butexit
        Me.texitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.texitbut.Dock = System.Windows.Forms.DockStyle.Right
        Me.texitbut.FlatAppearance.BorderSize = 0
        Me.texitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Maroon
        Me.texitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.texitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.texitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.texitbut.ForeColor = System.Drawing.Color.White
        Me.texitbut.Location = New System.Drawing.Point(85, 0)
        Me.texitbut.Margin = New System.Windows.Forms.Padding(0)
        Me.texitbut.Name = "texitbut"
        Me.texitbut.Size = New System.Drawing.Size(28, 28)
        Me.texitbut.TabIndex = 2
        Me.texitbut.TabStop = False
        Me.texitbut.Tag = "Click to exit screen"
        Me.texitbut.Text = "    X"
        Me.texitbut.UseVisualStyleBackColor = False
        '
        'Tminbut
        '
        Me.Tminbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tminbut.BackColor = System.Drawing.Color.Blue
        Me.Tminbut.BackgroundImage = My.Resources.Resources.butmin1
        Me.Tminbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Tminbut.FlatAppearance.BorderSize = 0
        Me.Tminbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.Tminbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Tminbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Tminbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tminbut.ForeColor = System.Drawing.Color.White
        Me.Tminbut.Location = New System.Drawing.Point(29, 0)
        Me.Tminbut.Margin = New System.Windows.Forms.Padding(0)
        Me.Tminbut.Name = "Tminbut"
        Me.Tminbut.Size = New System.Drawing.Size(28, 28)
        Me.Tminbut.TabIndex = 0
        Me.Tminbut.TabStop = False
        Me.Tminbut.Tag = "Click to minimze to windows toolbar"
        Me.Tminbut.UseVisualStyleBackColor = False
        '
        'countLabel
        '
        Me.countLabel.BackColor = System.Drawing.Color.Transparent
        Me.countLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.countLabel.ForeColor = System.Drawing.Color.Indigo
        Me.countLabel.Location = New System.Drawing.Point(824, 13)
        Me.countLabel.Name = "countLabel"
        Me.countLabel.Size = New System.Drawing.Size(58, 20)
        Me.countLabel.TabIndex = 61
        Me.countLabel.Text = "00000"
        '
        'toplabel
        '
        Me.toplabel.BackColor = System.Drawing.Color.Transparent
        Me.toplabel.Font = New System.Drawing.Font("Arial ", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toplabel.ForeColor = System.Drawing.Color.Indigo
        Me.toplabel.Location = New System.Drawing.Point(152, 0)
        Me.toplabel.Name = "toplabel"
        Me.toplabel.Size = New System.Drawing.Size(675, 42)
        Me.toplabel.TabIndex = 2
        Me.toplabel.Text = "List Jobs Screen"
        Me.toplabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Indigo
        Me.Label2.Location = New System.Drawing.Point(3, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 20)
        Me.Label2.TabIndex = 68
        Me.Label2.Tag = ""
        Me.Label2.Text = "Books"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'totalPanel
        '
        Me.totalPanel.BackColor = System.Drawing.Color.BurlyWood
        Me.totalPanel.BackgroundImage = CType(resources.GetObject("totalPanel.BackgroundImage"), System.Drawing.Image)
        Me.totalPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.totalPanel.Controls.Add(Me.PrStatLabel)
        Me.totalPanel.Controls.Add(Me.AddressLabel)
        Me.totalPanel.Controls.Add(Me.pdaRemoteLabel)
        Me.totalPanel.Controls.Add(Me.PHBox)
        Me.totalPanel.Controls.Add(Me.Mobbox)
        Me.totalPanel.Controls.Add(Me.nottagbut)
        Me.totalPanel.Controls.Add(Me.StaffLabel)
        Me.totalPanel.Controls.Add(Me.TotalLabel)
        Me.totalPanel.Controls.Add(Me.ContactLabel)
        Me.totalPanel.Controls.Add(Me.Label5)
        Me.totalPanel.Controls.Add(Me.Label10)
        Me.totalPanel.Controls.Add(Me.Label16)
        Me.totalPanel.Controls.Add(Me.Label19)
        Me.totalPanel.Controls.Add(Me.Label33)
        Me.totalPanel.Controls.Add(Me.Label6)
        Me.totalPanel.Controls.Add(Me.Label15)
        Me.totalPanel.Controls.Add(Me.Label37)
        Me.totalPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.totalPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totalPanel.Location = New System.Drawing.Point(0, 510)
        Me.totalPanel.Name = "totalPanel"
        Me.totalPanel.Size = New System.Drawing.Size(1008, 62)
        Me.totalPanel.TabIndex = 3
        '
        'PrStatLabel
        '
        Me.PrStatLabel.BackColor = System.Drawing.Color.AntiqueWhite
        Me.PrStatLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PrStatLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrStatLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PrStatLabel.Location = New System.Drawing.Point(788, 33)
        Me.PrStatLabel.Name = "PrStatLabel"
        Me.PrStatLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.PrStatLabel.Size = New System.Drawing.Size(118, 20)
        Me.PrStatLabel.TabIndex = 18
        Me.PrStatLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AddressLabel
        '
        Me.AddressLabel.BackColor = System.Drawing.Color.AntiqueWhite
        Me.AddressLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.AddressLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddressLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.AddressLabel.Location = New System.Drawing.Point(55, 34)
        Me.AddressLabel.Name = "AddressLabel"
        Me.AddressLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.AddressLabel.Size = New System.Drawing.Size(656, 20)
        Me.AddressLabel.TabIndex = 16
        Me.AddressLabel.Tag = "If a ' * ' is placed on the top line first character of the invoice the top two l" &
    "ine will show here in the place of the Address."
        '
        'pdaRemoteLabel
        '
        Me.pdaRemoteLabel.BackColor = System.Drawing.Color.AntiqueWhite
        Me.pdaRemoteLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pdaRemoteLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pdaRemoteLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pdaRemoteLabel.Location = New System.Drawing.Point(393, 10)
        Me.pdaRemoteLabel.Name = "pdaRemoteLabel"
        Me.pdaRemoteLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.pdaRemoteLabel.Size = New System.Drawing.Size(46, 20)
        Me.pdaRemoteLabel.TabIndex = 14
        Me.pdaRemoteLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PHBox
        '
        Me.PHBox.BackColor = System.Drawing.Color.AntiqueWhite
        Me.PHBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PHBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PHBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PHBox.Location = New System.Drawing.Point(55, 10)
        Me.PHBox.Name = "PHBox"
        Me.PHBox.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.PHBox.Size = New System.Drawing.Size(115, 20)
        Me.PHBox.TabIndex = 8
        Me.PHBox.Tag = "Double Click to Dial Number."
        Me.PHBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Mobbox
        '
        Me.Mobbox.BackColor = System.Drawing.Color.AntiqueWhite
        Me.Mobbox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Mobbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mobbox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Mobbox.Location = New System.Drawing.Point(221, 10)
        Me.Mobbox.Name = "Mobbox"
        Me.Mobbox.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Mobbox.Size = New System.Drawing.Size(117, 20)
        Me.Mobbox.TabIndex = 7
        Me.Mobbox.Tag = "Double Click to Dial Number."
        Me.Mobbox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nottagbut
        '
        Me.nottagbut.BackColor = System.Drawing.Color.Transparent
        Me.nottagbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.nottagbut.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.nottagbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.BurlyWood
        Me.nottagbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AntiqueWhite
        Me.nottagbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nottagbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.nottagbut.Location = New System.Drawing.Point(913, 32)
        Me.nottagbut.Name = "nottagbut"
        Me.nottagbut.Size = New System.Drawing.Size(86, 24)
        Me.nottagbut.TabIndex = 1
        Me.nottagbut.Tag = "Click this button to Refresh the current list."
        Me.nottagbut.Text = "Refresh List"
        Me.nottagbut.UseVisualStyleBackColor = False
        '
        'StaffLabel
        '
        Me.StaffLabel.BackColor = System.Drawing.Color.AntiqueWhite
        Me.StaffLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.StaffLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StaffLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.StaffLabel.Location = New System.Drawing.Point(742, 10)
        Me.StaffLabel.Name = "StaffLabel"
        Me.StaffLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.StaffLabel.Size = New System.Drawing.Size(116, 20)
        Me.StaffLabel.TabIndex = 2
        Me.StaffLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TotalLabel
        '
        Me.TotalLabel.BackColor = System.Drawing.Color.AntiqueWhite
        Me.TotalLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TotalLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TotalLabel.Location = New System.Drawing.Point(913, 10)
        Me.TotalLabel.Name = "TotalLabel"
        Me.TotalLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.TotalLabel.Size = New System.Drawing.Size(84, 20)
        Me.TotalLabel.TabIndex = 1
        Me.TotalLabel.Text = "000000.00"
        Me.TotalLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ContactLabel
        '
        Me.ContactLabel.BackColor = System.Drawing.Color.AntiqueWhite
        Me.ContactLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ContactLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContactLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ContactLabel.Location = New System.Drawing.Point(492, 10)
        Me.ContactLabel.Name = "ContactLabel"
        Me.ContactLabel.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.ContactLabel.Size = New System.Drawing.Size(180, 20)
        Me.ContactLabel.TabIndex = 0
        Me.ContactLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(671, 13)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 20)
        Me.Label5.TabIndex = 11
        Me.Label5.Tag = ""
        Me.Label5.Text = "Sales Staff"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(715, 36)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(76, 20)
        Me.Label10.TabIndex = 19
        Me.Label10.Tag = ""
        Me.Label10.Text = "Print Status"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(1, 13)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(50, 20)
        Me.Label16.TabIndex = 9
        Me.Label16.Tag = ""
        Me.Label16.Text = "Phone"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(171, 13)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(54, 20)
        Me.Label19.TabIndex = 10
        Me.Label19.Tag = ""
        Me.Label19.Text = "Mobile"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(341, 13)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(54, 20)
        Me.Label33.TabIndex = 15
        Me.Label33.Tag = ""
        Me.Label33.Text = " Sync"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(440, 13)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(54, 20)
        Me.Label6.TabIndex = 12
        Me.Label6.Tag = ""
        Me.Label6.Text = "Contact"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(861, 13)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(54, 20)
        Me.Label15.TabIndex = 13
        Me.Label15.Tag = ""
        Me.Label15.Text = "Amount"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label37.Location = New System.Drawing.Point(4, 36)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(54, 20)
        Me.Label37.TabIndex = 17
        Me.Label37.Tag = ""
        Me.Label37.Text = "Address"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'botpanel
        '
        Me.botpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.botpanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.botpanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.botpanel.Controls.Add(Me.helpbox)
        Me.botpanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botpanel.Location = New System.Drawing.Point(0, 646)
        Me.botpanel.Name = "botpanel"
        Me.botpanel.Size = New System.Drawing.Size(1008, 38)
        Me.botpanel.TabIndex = 12
        '
        'helpbox
        '
        Me.helpbox.BackColor = System.Drawing.Color.Transparent
        Me.helpbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpbox.ForeColor = System.Drawing.Color.Indigo
        Me.helpbox.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.helpbox.Location = New System.Drawing.Point(13, 11)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Size = New System.Drawing.Size(985, 18)
        Me.helpbox.TabIndex = 0
        Me.helpbox.Tag = "Contoso Tools  0400000000          info@contoso.example"
        Me.helpbox.Text = "Contoso Tools  0400000000 "
        Me.helpbox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'JobStatusPanel
        '
        Me.JobStatusPanel.BackColor = System.Drawing.Color.AntiqueWhite
        Me.JobStatusPanel.BackgroundImage = CType(resources.GetObject("JobStatusPanel.BackgroundImage"), System.Drawing.Image)
        Me.JobStatusPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.JobStatusPanel.Controls.Add(Me.readymustdoBut)
        Me.JobStatusPanel.Controls.Add(Me.indaysLabel)
        Me.JobStatusPanel.Controls.Add(Me.Label45)
        Me.JobStatusPanel.Controls.Add(Me.pdaBox)
        Me.JobStatusPanel.Controls.Add(Me.Label140)
        Me.JobStatusPanel.Controls.Add(Me.readybut)
        Me.JobStatusPanel.Controls.Add(Me.negBut)
        Me.JobStatusPanel.Controls.Add(Me.posBut)
        Me.JobStatusPanel.Controls.Add(Me.tomwBut)
        Me.JobStatusPanel.Controls.Add(Me.todaysetBut)
        Me.JobStatusPanel.Controls.Add(Me.odueBut)
        Me.JobStatusPanel.Controls.Add(Me.listQuotesCk)
        Me.JobStatusPanel.Controls.Add(Me.exitSaveStatBut)
        Me.JobStatusPanel.Controls.Add(Me.Label36)
        Me.JobStatusPanel.Controls.Add(Me.Label35)
        Me.JobStatusPanel.Controls.Add(Me.DaysBox2)
        Me.JobStatusPanel.Controls.Add(Me.Label12)
        Me.JobStatusPanel.Controls.Add(Me.Label29)
        Me.JobStatusPanel.Controls.Add(Me.compBut)
        Me.JobStatusPanel.Controls.Add(Me.Label30)
        Me.JobStatusPanel.Controls.Add(Me.Label31)
        Me.JobStatusPanel.Controls.Add(Me.Label32)
        Me.JobStatusPanel.Controls.Add(Me.Label28)
        Me.JobStatusPanel.Controls.Add(Me.Label27)
        Me.JobStatusPanel.Controls.Add(Me.Label26)
        Me.JobStatusPanel.Controls.Add(Me.Label25)
        Me.JobStatusPanel.Controls.Add(Me.Label24)
        Me.JobStatusPanel.Controls.Add(Me.DaysBox4)
        Me.JobStatusPanel.Controls.Add(Me.DaysBox3)
        Me.JobStatusPanel.Controls.Add(Me.DaysBox1)
        Me.JobStatusPanel.Controls.Add(Me.JobLenBox)
        Me.JobStatusPanel.Controls.Add(Me.Label23)
        Me.JobStatusPanel.Controls.Add(Me.jobStatCombo)
        Me.JobStatusPanel.Controls.Add(Me.classEditBut)
        Me.JobStatusPanel.Controls.Add(Me.jobclassCombo)
        Me.JobStatusPanel.Controls.Add(Me.Label21)
        Me.JobStatusPanel.Controls.Add(Me.serviceCombo)
        Me.JobStatusPanel.Controls.Add(Me.minBox)
        Me.JobStatusPanel.Controls.Add(Me.hrBox)
        Me.JobStatusPanel.Controls.Add(Me.CrDatePicker)
        Me.JobStatusPanel.Controls.Add(Me.Label18)
        Me.JobStatusPanel.Controls.Add(Me.Label20)
        Me.JobStatusPanel.Controls.Add(Me.Label22)
        Me.JobStatusPanel.Controls.Add(Me.Label1)
        Me.JobStatusPanel.Controls.Add(Me.Label4)
        Me.JobStatusPanel.Controls.Add(Me.Label8)
        Me.JobStatusPanel.Controls.Add(Me.Label17)
        Me.JobStatusPanel.Controls.Add(Me.Label7)
        Me.JobStatusPanel.Controls.Add(Me.Label11)
        Me.JobStatusPanel.Controls.Add(Me.Labeldatetoday)
        Me.JobStatusPanel.Controls.Add(Me.Label9)
        Me.JobStatusPanel.Location = New System.Drawing.Point(177, 87)
        Me.JobStatusPanel.Name = "JobStatusPanel"
        Me.JobStatusPanel.Size = New System.Drawing.Size(698, 417)
        Me.JobStatusPanel.TabIndex = 0
        Me.JobStatusPanel.Visible = False
        '
        'readymustdoBut
        '
        Me.readymustdoBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.readymustdoBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.readymustdoBut.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.readymustdoBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Tan
        Me.readymustdoBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AntiqueWhite
        Me.readymustdoBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.readymustdoBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.readymustdoBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.readymustdoBut.Image = CType(resources.GetObject("readymustdoBut.Image"), System.Drawing.Image)
        Me.readymustdoBut.Location = New System.Drawing.Point(174, 327)
        Me.readymustdoBut.Name = "readymustdoBut"
        Me.readymustdoBut.Size = New System.Drawing.Size(133, 44)
        Me.readymustdoBut.TabIndex = 253
        Me.readymustdoBut.Tag = "Click to Set Job as Ready  Must do on date Booked"
        Me.readymustdoBut.Text = " Tag Ready Must Do "
        Me.readymustdoBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.readymustdoBut.UseVisualStyleBackColor = False
        '
        'indaysLabel
        '
        Me.indaysLabel.AutoSize = True
        Me.indaysLabel.BackColor = System.Drawing.Color.BurlyWood
        Me.indaysLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.indaysLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.indaysLabel.Location = New System.Drawing.Point(220, 110)
        Me.indaysLabel.Name = "indaysLabel"
        Me.indaysLabel.Size = New System.Drawing.Size(19, 13)
        Me.indaysLabel.TabIndex = 252
        Me.indaysLabel.Text = "00"
        Me.indaysLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.AntiqueWhite
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label45.Location = New System.Drawing.Point(507, 50)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(91, 22)
        Me.Label45.TabIndex = 251
        Me.Label45.Text = "All Prior"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pdaBox
        '
        Me.pdaBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.pdaBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pdaBox.FormattingEnabled = True
        Me.pdaBox.Items.AddRange(New Object() {"None", "Sync", "Sent", "Done"})
        Me.pdaBox.Location = New System.Drawing.Point(163, 80)
        Me.pdaBox.Name = "pdaBox"
        Me.pdaBox.Size = New System.Drawing.Size(68, 24)
        Me.pdaBox.TabIndex = 250
        '
        'Label140
        '
        Me.Label140.BackColor = System.Drawing.Color.BurlyWood
        Me.Label140.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label140.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label140.Location = New System.Drawing.Point(40, 84)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(138, 15)
        Me.Label140.TabIndex = 249
        Me.Label140.Text = "Mobile Sync Status"
        Me.Label140.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'readybut
        '
        Me.readybut.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.readybut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.readybut.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.readybut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Tan
        Me.readybut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AntiqueWhite
        Me.readybut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.readybut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.readybut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.readybut.Image = CType(resources.GetObject("readybut.Image"), System.Drawing.Image)
        Me.readybut.Location = New System.Drawing.Point(34, 327)
        Me.readybut.Name = "readybut"
        Me.readybut.Size = New System.Drawing.Size(133, 44)
        Me.readybut.TabIndex = 14
        Me.readybut.Tag = "Click to Set Job as Ready"
        Me.readybut.Text = " Tag Job as Ready"
        Me.readybut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.readybut.UseVisualStyleBackColor = False
        '
        'negBut
        '
        Me.negBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.negBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.negBut.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.negBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Tan
        Me.negBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AntiqueWhite
        Me.negBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.negBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.negBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.negBut.Image = CType(resources.GetObject("negBut.Image"), System.Drawing.Image)
        Me.negBut.Location = New System.Drawing.Point(313, 49)
        Me.negBut.Name = "negBut"
        Me.negBut.Size = New System.Drawing.Size(133, 44)
        Me.negBut.TabIndex = 8
        Me.negBut.Tag = "Click to Set Job Start date. "
        Me.negBut.Text = " Set Date" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Less 1 Day "
        Me.negBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.negBut.UseVisualStyleBackColor = False
        '
        'posBut
        '
        Me.posBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.posBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.posBut.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.posBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Tan
        Me.posBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AntiqueWhite
        Me.posBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.posBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.posBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.posBut.Image = CType(resources.GetObject("posBut.Image"), System.Drawing.Image)
        Me.posBut.Location = New System.Drawing.Point(313, 104)
        Me.posBut.Name = "posBut"
        Me.posBut.Size = New System.Drawing.Size(133, 44)
        Me.posBut.TabIndex = 9
        Me.posBut.Tag = "Click to Set Job Start date. "
        Me.posBut.Text = " Set Date " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Plus 1 Day"
        Me.posBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.posBut.UseVisualStyleBackColor = False
        '
        'tomwBut
        '
        Me.tomwBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.tomwBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tomwBut.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.tomwBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Tan
        Me.tomwBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AntiqueWhite
        Me.tomwBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tomwBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tomwBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tomwBut.Image = CType(resources.GetObject("tomwBut.Image"), System.Drawing.Image)
        Me.tomwBut.Location = New System.Drawing.Point(313, 159)
        Me.tomwBut.Name = "tomwBut"
        Me.tomwBut.Size = New System.Drawing.Size(133, 44)
        Me.tomwBut.TabIndex = 10
        Me.tomwBut.Tag = "Click to Set Job Start date to Tomorrow."
        Me.tomwBut.Text = "Set Job for Tomorro&w"
        Me.tomwBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.tomwBut.UseVisualStyleBackColor = False
        '
        'todaysetBut
        '
        Me.todaysetBut.BackColor = System.Drawing.Color.Orange
        Me.todaysetBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.todaysetBut.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.todaysetBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Tan
        Me.todaysetBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AntiqueWhite
        Me.todaysetBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.todaysetBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.todaysetBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.todaysetBut.Image = CType(resources.GetObject("todaysetBut.Image"), System.Drawing.Image)
        Me.todaysetBut.Location = New System.Drawing.Point(313, 214)
        Me.todaysetBut.Name = "todaysetBut"
        Me.todaysetBut.Size = New System.Drawing.Size(133, 44)
        Me.todaysetBut.TabIndex = 11
        Me.todaysetBut.Tag = "Click to Set Job Start date to Today."
        Me.todaysetBut.Text = "  Set Job for " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " &Today"
        Me.todaysetBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.todaysetBut.UseVisualStyleBackColor = False
        '
        'odueBut
        '
        Me.odueBut.BackColor = System.Drawing.Color.Coral
        Me.odueBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.odueBut.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.odueBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Tan
        Me.odueBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AntiqueWhite
        Me.odueBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.odueBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.odueBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.odueBut.Image = CType(resources.GetObject("odueBut.Image"), System.Drawing.Image)
        Me.odueBut.Location = New System.Drawing.Point(313, 269)
        Me.odueBut.Name = "odueBut"
        Me.odueBut.Size = New System.Drawing.Size(133, 44)
        Me.odueBut.TabIndex = 12
        Me.odueBut.Tag = "Click to Set Job Start date to Overdue."
        Me.odueBut.Text = "  Set Job " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " &Overdue"
        Me.odueBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.odueBut.UseVisualStyleBackColor = False
        '
        'listQuotesCk
        '
        Me.listQuotesCk.BackColor = System.Drawing.Color.BurlyWood
        Me.listQuotesCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listQuotesCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.listQuotesCk.Location = New System.Drawing.Point(495, 306)
        Me.listQuotesCk.Name = "listQuotesCk"
        Me.listQuotesCk.Size = New System.Drawing.Size(176, 35)
        Me.listQuotesCk.TabIndex = 20
        Me.listQuotesCk.Tag = "Tick this to Always Include Quotes && Estimates in the Job List"
        Me.listQuotesCk.Text = "Include Quotes && Estimates in the Job List"
        Me.listQuotesCk.UseVisualStyleBackColor = False
        '
        'exitSaveStatBut
        '
        Me.exitSaveStatBut.BackColor = System.Drawing.Color.Transparent
        Me.exitSaveStatBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.exitSaveStatBut.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.exitSaveStatBut.FlatAppearance.BorderSize = 0
        Me.exitSaveStatBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Tan
        Me.exitSaveStatBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AntiqueWhite
        Me.exitSaveStatBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.exitSaveStatBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exitSaveStatBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.exitSaveStatBut.Image = CType(resources.GetObject("exitSaveStatBut.Image"), System.Drawing.Image)
        Me.exitSaveStatBut.Location = New System.Drawing.Point(487, 350)
        Me.exitSaveStatBut.Name = "exitSaveStatBut"
        Me.exitSaveStatBut.Size = New System.Drawing.Size(188, 44)
        Me.exitSaveStatBut.TabIndex = 0
        Me.exitSaveStatBut.Tag = "Click to Save and Exit Job Status Settings."
        Me.exitSaveStatBut.Text = "  Save  &&  &Ok  Done"
        Me.exitSaveStatBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.exitSaveStatBut.UseVisualStyleBackColor = False
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label36.Location = New System.Drawing.Point(507, 253)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(91, 22)
        Me.Label36.TabIndex = 229
        Me.Label36.Text = "Pending"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(551, 108)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(47, 22)
        Me.Label35.TabIndex = 228
        Me.Label35.Text = "Days"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DaysBox2
        '
        Me.DaysBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DaysBox2.Location = New System.Drawing.Point(507, 108)
        Me.DaysBox2.Name = "DaysBox2"
        Me.DaysBox2.Size = New System.Drawing.Size(38, 22)
        Me.DaysBox2.TabIndex = 17
        Me.DaysBox2.Tag = "Enter the Days before the job is done to show jobs of this age in this color."
        Me.DaysBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Fuchsia
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(507, 282)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(91, 22)
        Me.Label12.TabIndex = 226
        Me.Label12.Text = "Completed"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.Label29.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label29.Location = New System.Drawing.Point(695, 3)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(3, 411)
        Me.Label29.TabIndex = 222
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Linen
        Me.Label30.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label30.Location = New System.Drawing.Point(0, 3)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(3, 411)
        Me.Label30.TabIndex = 225
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.Label31.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label31.Location = New System.Drawing.Point(0, 414)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(698, 3)
        Me.Label31.TabIndex = 224
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Linen
        Me.Label32.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label32.Location = New System.Drawing.Point(0, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(698, 3)
        Me.Label32.TabIndex = 223
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Coral
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(507, 224)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(91, 22)
        Me.Label28.TabIndex = 221
        Me.Label28.Text = "Over Due"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Orange
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(507, 195)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(91, 22)
        Me.Label27.TabIndex = 220
        Me.Label27.Text = "Due Today"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(551, 166)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(47, 22)
        Me.Label26.TabIndex = 218
        Me.Label26.Text = "Days"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Thistle
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(551, 137)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(47, 22)
        Me.Label25.TabIndex = 217
        Me.Label25.Text = "Days"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Lavender
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(551, 79)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(47, 22)
        Me.Label24.TabIndex = 216
        Me.Label24.Text = "Days"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DaysBox4
        '
        Me.DaysBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DaysBox4.Location = New System.Drawing.Point(507, 166)
        Me.DaysBox4.Name = "DaysBox4"
        Me.DaysBox4.Size = New System.Drawing.Size(38, 22)
        Me.DaysBox4.TabIndex = 19
        Me.DaysBox4.Tag = "Enter the Days before the job is done to show jobs of this age in this color."
        Me.DaysBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DaysBox3
        '
        Me.DaysBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DaysBox3.Location = New System.Drawing.Point(507, 137)
        Me.DaysBox3.Name = "DaysBox3"
        Me.DaysBox3.Size = New System.Drawing.Size(38, 22)
        Me.DaysBox3.TabIndex = 18
        Me.DaysBox3.Tag = "Enter the Days before the job is done to show jobs of this age in this color."
        Me.DaysBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DaysBox1
        '
        Me.DaysBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DaysBox1.Location = New System.Drawing.Point(507, 79)
        Me.DaysBox1.Name = "DaysBox1"
        Me.DaysBox1.Size = New System.Drawing.Size(38, 22)
        Me.DaysBox1.TabIndex = 16
        Me.DaysBox1.Tag = "Enter the Days before the job is done to show jobs of this age in this color."
        Me.DaysBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'JobLenBox
        '
        Me.JobLenBox.BackColor = System.Drawing.Color.White
        Me.JobLenBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JobLenBox.Location = New System.Drawing.Point(223, 222)
        Me.JobLenBox.MaxLength = 4
        Me.JobLenBox.Name = "JobLenBox"
        Me.JobLenBox.Size = New System.Drawing.Size(44, 22)
        Me.JobLenBox.TabIndex = 7
        Me.JobLenBox.Tag = "Enter the Hours to Complete this Job."
        Me.JobLenBox.Text = "0"
        Me.JobLenBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.BurlyWood
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(41, 221)
        Me.Label23.Name = "Label23"
        Me.Label23.Padding = New System.Windows.Forms.Padding(0, 0, 1, 0)
        Me.Label23.Size = New System.Drawing.Size(206, 25)
        Me.Label23.TabIndex = 211
        Me.Label23.Tag = ""
        Me.Label23.Text = "Hours Estimated To Do Job. "
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'jobStatCombo
        '
        Me.jobStatCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.jobStatCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.jobStatCombo.FormattingEnabled = True
        Me.jobStatCombo.Items.AddRange(New Object() {"0 - Ready", "1 - Ready Must Do", "2 - On Order", "3 - In Production", "4 - In Transit", "5 - Back Order", "6 - Postponed", "7 - Wait for client", "8 - Ring to book", "9 - Completed"})
        Me.jobStatCombo.Location = New System.Drawing.Point(157, 288)
        Me.jobStatCombo.Name = "jobStatCombo"
        Me.jobStatCombo.Size = New System.Drawing.Size(134, 23)
        Me.jobStatCombo.TabIndex = 6
        Me.jobStatCombo.Tag = "Select the Job Status for this Job."
        '
        'classEditBut
        '
        Me.classEditBut.Location = New System.Drawing.Point(117, 254)
        Me.classEditBut.Name = "classEditBut"
        Me.classEditBut.Size = New System.Drawing.Size(66, 24)
        Me.classEditBut.TabIndex = 15
        Me.classEditBut.TabStop = False
        Me.classEditBut.Tag = "Click to add or change a name of a Type of Job."
        Me.classEditBut.Text = "Add/Edit"
        Me.classEditBut.UseVisualStyleBackColor = True
        '
        'jobclassCombo
        '
        Me.jobclassCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.jobclassCombo.FormattingEnabled = True
        Me.jobclassCombo.Location = New System.Drawing.Point(186, 256)
        Me.jobclassCombo.Name = "jobclassCombo"
        Me.jobclassCombo.Size = New System.Drawing.Size(105, 21)
        Me.jobclassCombo.TabIndex = 5
        Me.jobclassCombo.Tag = "Select the Type for this Job."
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.BurlyWood
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(37, 254)
        Me.Label21.Name = "Label21"
        Me.Label21.Padding = New System.Windows.Forms.Padding(0, 0, 1, 0)
        Me.Label21.Size = New System.Drawing.Size(88, 25)
        Me.Label21.TabIndex = 62
        Me.Label21.Tag = "Job Class Code is a short code eg. Repare Job = RJ or New Install = NI"
        Me.Label21.Text = "Type of Job "
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'serviceCombo
        '
        Me.serviceCombo.DropDownHeight = 150
        Me.serviceCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.serviceCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.serviceCombo.IntegralHeight = False
        Me.serviceCombo.Location = New System.Drawing.Point(126, 48)
        Me.serviceCombo.Name = "serviceCombo"
        Me.serviceCombo.Size = New System.Drawing.Size(165, 24)
        Me.serviceCombo.TabIndex = 1
        Me.serviceCombo.Tag = "Select the Service Person for this Job."
        '
        'minBox
        '
        Me.minBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.minBox.FormattingEnabled = True
        Me.minBox.Items.AddRange(New Object() {"00", "10", "20", "30", "40", "50"})
        Me.minBox.Location = New System.Drawing.Point(206, 187)
        Me.minBox.Name = "minBox"
        Me.minBox.Size = New System.Drawing.Size(57, 21)
        Me.minBox.TabIndex = 4
        Me.minBox.Tag = "Select the Hour and Minutes to Start the Job."
        '
        'hrBox
        '
        Me.hrBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hrBox.FormattingEnabled = True
        Me.hrBox.Items.AddRange(New Object() {"  ", "00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24"})
        Me.hrBox.Location = New System.Drawing.Point(83, 187)
        Me.hrBox.Name = "hrBox"
        Me.hrBox.Size = New System.Drawing.Size(57, 21)
        Me.hrBox.TabIndex = 3
        Me.hrBox.Tag = "Select the Hour and Minutes to Start the Job."
        '
        'CrDatePicker
        '
        Me.CrDatePicker.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CrDatePicker.Location = New System.Drawing.Point(38, 124)
        Me.CrDatePicker.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.CrDatePicker.Name = "CrDatePicker"
        Me.CrDatePicker.Size = New System.Drawing.Size(253, 21)
        Me.CrDatePicker.TabIndex = 2
        Me.CrDatePicker.Tag = "Select the Date the Job is to be done on."
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.BurlyWood
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(40, 110)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(235, 13)
        Me.Label18.TabIndex = 59
        Me.Label18.Text = "Creation or Start  Date        Do Job in          Days"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.BurlyWood
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(41, 45)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(137, 28)
        Me.Label20.TabIndex = 61
        Me.Label20.Text = "Serviceman"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.BurlyWood
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(39, 288)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(148, 25)
        Me.Label22.TabIndex = 63
        Me.Label22.Text = "Job Ready Status"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.BurlyWood
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(40, 168)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(165, 20)
        Me.Label1.TabIndex = 58
        Me.Label1.Tag = ""
        Me.Label1.Text = "Job Start Time if Required "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.BurlyWood
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(41, 188)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 20)
        Me.Label4.TabIndex = 67
        Me.Label4.Tag = ""
        Me.Label4.Text = "Hours"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.BurlyWood
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(154, 188)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(61, 20)
        Me.Label8.TabIndex = 68
        Me.Label8.Tag = ""
        Me.Label8.Text = "Minutes"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.BurlyWood
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(599, 79)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(71, 115)
        Me.Label17.TabIndex = 215
        Me.Label17.Text = "Set Days Before Job is Due Colours"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.BurlyWood
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(484, 18)
        Me.Label7.Name = "Label7"
        Me.Label7.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.Label7.Size = New System.Drawing.Size(192, 323)
        Me.Label7.TabIndex = 231
        Me.Label7.Text = "Setups for All Jobs"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.BurlyWood
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(20, 310)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(443, 73)
        Me.Label11.TabIndex = 247
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Labeldatetoday
        '
        Me.Labeldatetoday.BackColor = System.Drawing.Color.BurlyWood
        Me.Labeldatetoday.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labeldatetoday.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Labeldatetoday.Location = New System.Drawing.Point(40, 146)
        Me.Labeldatetoday.Name = "Labeldatetoday"
        Me.Labeldatetoday.Padding = New System.Windows.Forms.Padding(0, 0, 1, 0)
        Me.Labeldatetoday.Size = New System.Drawing.Size(256, 15)
        Me.Labeldatetoday.TabIndex = 248
        Me.Labeldatetoday.Tag = ""
        Me.Labeldatetoday.Text = "Today ="
        Me.Labeldatetoday.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.BurlyWood
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(21, 18)
        Me.Label9.Name = "Label9"
        Me.Label9.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.Label9.Size = New System.Drawing.Size(442, 294)
        Me.Label9.TabIndex = 233
        Me.Label9.Text = "Setups for Selected Job Only"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FindPanel
        '
        Me.FindPanel.BackColor = System.Drawing.Color.AntiqueWhite
        Me.FindPanel.BackgroundImage = CType(resources.GetObject("FindPanel.BackgroundImage"), System.Drawing.Image)
        Me.FindPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.FindPanel.Controls.Add(Me.QuoteCk)
        Me.FindPanel.Controls.Add(Me.FindTextBox)
        Me.FindPanel.Controls.Add(Me.Label42)
        Me.FindPanel.Controls.Add(Me.CompleteCk)
        Me.FindPanel.Controls.Add(Me.ReadyCk)
        Me.FindPanel.Controls.Add(Me.PendingCk)
        Me.FindPanel.Controls.Add(Me.allCk)
        Me.FindPanel.Controls.Add(Me.classfindCombo)
        Me.FindPanel.Controls.Add(Me.Label40)
        Me.FindPanel.Controls.Add(Me.ServiceFindCombo)
        Me.FindPanel.Controls.Add(Me.Label41)
        Me.FindPanel.Controls.Add(Me.Label39)
        Me.FindPanel.Controls.Add(Me.Label14)
        Me.FindPanel.Controls.Add(Me.Label34)
        Me.FindPanel.Controls.Add(Me.Label38)
        Me.FindPanel.Controls.Add(Me.exitfindBut)
        Me.FindPanel.Controls.Add(Me.allfindBut)
        Me.FindPanel.Controls.Add(Me.tomorrFindBut)
        Me.FindPanel.Controls.Add(Me.odueFindBut)
        Me.FindPanel.Controls.Add(Me.todayFindBut)
        Me.FindPanel.Controls.Add(Me.Label44)
        Me.FindPanel.Controls.Add(Me.Label43)
        Me.FindPanel.Location = New System.Drawing.Point(-23, 136)
        Me.FindPanel.Name = "FindPanel"
        Me.FindPanel.Size = New System.Drawing.Size(429, 324)
        Me.FindPanel.TabIndex = 26
        Me.FindPanel.Visible = False
        '
        'QuoteCk
        '
        Me.QuoteCk.AutoSize = True
        Me.QuoteCk.BackColor = System.Drawing.Color.Transparent
        Me.QuoteCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QuoteCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.QuoteCk.Location = New System.Drawing.Point(37, 214)
        Me.QuoteCk.Name = "QuoteCk"
        Me.QuoteCk.Size = New System.Drawing.Size(214, 19)
        Me.QuoteCk.TabIndex = 3
        Me.QuoteCk.Tag = "Tick to include Quotes && Estimates as well as Jobs."
        Me.QuoteCk.Text = "Tick to include Quotes && Estimates"
        Me.QuoteCk.UseVisualStyleBackColor = False
        '
        'FindTextBox
        '
        Me.FindTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FindTextBox.Location = New System.Drawing.Point(28, 83)
        Me.FindTextBox.Name = "FindTextBox"
        Me.FindTextBox.Size = New System.Drawing.Size(240, 24)
        Me.FindTextBox.TabIndex = 0
        Me.FindTextBox.Tag = "Type in text to be found in the jobs you are looking for."
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.BurlyWood
        Me.Label42.Font = New System.Drawing.Font("Arial ", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label42.Location = New System.Drawing.Point(25, 19)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(247, 28)
        Me.Label42.TabIndex = 271
        Me.Label42.Text = "Find Jobs"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CompleteCk
        '
        Me.CompleteCk.Appearance = System.Windows.Forms.Appearance.Button
        Me.CompleteCk.BackColor = System.Drawing.Color.Transparent
        Me.CompleteCk.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.CompleteCk.FlatAppearance.BorderSize = 0
        Me.CompleteCk.FlatAppearance.CheckedBackColor = System.Drawing.Color.Fuchsia
        Me.CompleteCk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CompleteCk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CompleteCk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CompleteCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CompleteCk.Image = CType(resources.GetObject("CompleteCk.Image"), System.Drawing.Image)
        Me.CompleteCk.Location = New System.Drawing.Point(289, 186)
        Me.CompleteCk.Name = "CompleteCk"
        Me.CompleteCk.Padding = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.CompleteCk.Size = New System.Drawing.Size(118, 47)
        Me.CompleteCk.TabIndex = 11
        Me.CompleteCk.Tag = "Highlight this option to showCompleted jobs only."
        Me.CompleteCk.Text = " Completed" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Only"
        Me.CompleteCk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CompleteCk.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.CompleteCk.UseVisualStyleBackColor = False
        '
        'ReadyCk
        '
        Me.ReadyCk.Appearance = System.Windows.Forms.Appearance.Button
        Me.ReadyCk.BackColor = System.Drawing.Color.Transparent
        Me.ReadyCk.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.ReadyCk.FlatAppearance.BorderSize = 0
        Me.ReadyCk.FlatAppearance.CheckedBackColor = System.Drawing.Color.DeepSkyBlue
        Me.ReadyCk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.RoyalBlue
        Me.ReadyCk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSkyBlue
        Me.ReadyCk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ReadyCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ReadyCk.Image = CType(resources.GetObject("ReadyCk.Image"), System.Drawing.Image)
        Me.ReadyCk.Location = New System.Drawing.Point(289, 75)
        Me.ReadyCk.Name = "ReadyCk"
        Me.ReadyCk.Padding = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.ReadyCk.Size = New System.Drawing.Size(118, 47)
        Me.ReadyCk.TabIndex = 9
        Me.ReadyCk.Tag = "Highlight this option to show Ready jobs only."
        Me.ReadyCk.Text = " Ready" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Only"
        Me.ReadyCk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ReadyCk.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ReadyCk.UseVisualStyleBackColor = False
        '
        'PendingCk
        '
        Me.PendingCk.Appearance = System.Windows.Forms.Appearance.Button
        Me.PendingCk.BackColor = System.Drawing.Color.Transparent
        Me.PendingCk.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.PendingCk.FlatAppearance.BorderSize = 0
        Me.PendingCk.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PendingCk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Yellow
        Me.PendingCk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PendingCk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PendingCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PendingCk.Image = CType(resources.GetObject("PendingCk.Image"), System.Drawing.Image)
        Me.PendingCk.Location = New System.Drawing.Point(289, 131)
        Me.PendingCk.Name = "PendingCk"
        Me.PendingCk.Padding = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.PendingCk.Size = New System.Drawing.Size(118, 47)
        Me.PendingCk.TabIndex = 10
        Me.PendingCk.Tag = "Highlight this option to show Pending jobs only."
        Me.PendingCk.Text = "Pending" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Only"
        Me.PendingCk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PendingCk.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.PendingCk.UseVisualStyleBackColor = False
        '
        'allCk
        '
        Me.allCk.Appearance = System.Windows.Forms.Appearance.Button
        Me.allCk.BackColor = System.Drawing.Color.Transparent
        Me.allCk.Checked = True
        Me.allCk.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.allCk.FlatAppearance.BorderSize = 0
        Me.allCk.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.allCk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Lime
        Me.allCk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.allCk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.allCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.allCk.Image = CType(resources.GetObject("allCk.Image"), System.Drawing.Image)
        Me.allCk.Location = New System.Drawing.Point(289, 20)
        Me.allCk.Name = "allCk"
        Me.allCk.Padding = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.allCk.Size = New System.Drawing.Size(118, 47)
        Me.allCk.TabIndex = 8
        Me.allCk.TabStop = True
        Me.allCk.Tag = "Highlight this option to show All Statuses."
        Me.allCk.Text = "  All " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Tagged"
        Me.allCk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.allCk.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.allCk.UseVisualStyleBackColor = False
        '
        'classfindCombo
        '
        Me.classfindCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.classfindCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.classfindCombo.FormattingEnabled = True
        Me.classfindCombo.Location = New System.Drawing.Point(107, 178)
        Me.classfindCombo.Name = "classfindCombo"
        Me.classfindCombo.Size = New System.Drawing.Size(165, 24)
        Me.classfindCombo.TabIndex = 2
        Me.classfindCombo.Tag = "Select the Type of jobs to find.  "
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label40.Location = New System.Drawing.Point(22, 178)
        Me.Label40.Name = "Label40"
        Me.Label40.Padding = New System.Windows.Forms.Padding(0, 0, 1, 0)
        Me.Label40.Size = New System.Drawing.Size(88, 25)
        Me.Label40.TabIndex = 265
        Me.Label40.Tag = "Job Class Code is a short code eg. Repare Job = RJ or New Install = NI"
        Me.Label40.Text = "Type of Job "
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ServiceFindCombo
        '
        Me.ServiceFindCombo.DropDownHeight = 150
        Me.ServiceFindCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ServiceFindCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ServiceFindCombo.IntegralHeight = False
        Me.ServiceFindCombo.Location = New System.Drawing.Point(107, 140)
        Me.ServiceFindCombo.Name = "ServiceFindCombo"
        Me.ServiceFindCombo.Size = New System.Drawing.Size(165, 24)
        Me.ServiceFindCombo.TabIndex = 1
        Me.ServiceFindCombo.Tag = "Select the Service Person to find Jobs."
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label41.Location = New System.Drawing.Point(22, 137)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(137, 28)
        Me.Label41.TabIndex = 264
        Me.Label41.Text = "Serviceman"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.Linen
        Me.Label39.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label39.Location = New System.Drawing.Point(0, 3)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(3, 318)
        Me.Label39.TabIndex = 262
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label14.Location = New System.Drawing.Point(426, 3)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(3, 318)
        Me.Label14.TabIndex = 261
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.Label34.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label34.Location = New System.Drawing.Point(0, 321)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(429, 3)
        Me.Label34.TabIndex = 260
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.Linen
        Me.Label38.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label38.Location = New System.Drawing.Point(0, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(429, 3)
        Me.Label38.TabIndex = 259
        '
        'exitfindBut
        '
        Me.exitfindBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.exitfindBut.BackColor = System.Drawing.Color.Transparent
        Me.exitfindBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.exitfindBut.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.exitfindBut.FlatAppearance.BorderSize = 0
        Me.exitfindBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Tan
        Me.exitfindBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AntiqueWhite
        Me.exitfindBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.exitfindBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exitfindBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.exitfindBut.Image = CType(resources.GetObject("exitfindBut.Image"), System.Drawing.Image)
        Me.exitfindBut.Location = New System.Drawing.Point(23, 243)
        Me.exitfindBut.Name = "exitfindBut"
        Me.exitfindBut.Size = New System.Drawing.Size(70, 63)
        Me.exitfindBut.TabIndex = 12
        Me.exitfindBut.Tag = "Click to exit Find."
        Me.exitfindBut.Text = "E&xit"
        Me.exitfindBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.exitfindBut.UseVisualStyleBackColor = False
        '
        'allfindBut
        '
        Me.allfindBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.allfindBut.BackColor = System.Drawing.Color.Transparent
        Me.allfindBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.allfindBut.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.allfindBut.FlatAppearance.BorderSize = 0
        Me.allfindBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Tan
        Me.allfindBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AntiqueWhite
        Me.allfindBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.allfindBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.allfindBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.allfindBut.Image = CType(resources.GetObject("allfindBut.Image"), System.Drawing.Image)
        Me.allfindBut.Location = New System.Drawing.Point(101, 243)
        Me.allfindBut.Name = "allfindBut"
        Me.allfindBut.Size = New System.Drawing.Size(70, 63)
        Me.allfindBut.TabIndex = 4
        Me.allfindBut.Tag = "Click to Find in All Jobs. "
        Me.allfindBut.Text = "&All Jobs"
        Me.allfindBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.allfindBut.UseVisualStyleBackColor = False
        '
        'tomorrFindBut
        '
        Me.tomorrFindBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tomorrFindBut.BackColor = System.Drawing.Color.Transparent
        Me.tomorrFindBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tomorrFindBut.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.tomorrFindBut.FlatAppearance.BorderSize = 0
        Me.tomorrFindBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Tan
        Me.tomorrFindBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AntiqueWhite
        Me.tomorrFindBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tomorrFindBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tomorrFindBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tomorrFindBut.Image = CType(resources.GetObject("tomorrFindBut.Image"), System.Drawing.Image)
        Me.tomorrFindBut.Location = New System.Drawing.Point(179, 243)
        Me.tomorrFindBut.Name = "tomorrFindBut"
        Me.tomorrFindBut.Size = New System.Drawing.Size(72, 63)
        Me.tomorrFindBut.TabIndex = 5
        Me.tomorrFindBut.Tag = "Click to Find in Jobs for Tomorrow only."
        Me.tomorrFindBut.Text = "Tomorro&w"
        Me.tomorrFindBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tomorrFindBut.UseCompatibleTextRendering = True
        Me.tomorrFindBut.UseVisualStyleBackColor = False
        '
        'odueFindBut
        '
        Me.odueFindBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.odueFindBut.BackColor = System.Drawing.Color.Transparent
        Me.odueFindBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.odueFindBut.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.odueFindBut.FlatAppearance.BorderSize = 0
        Me.odueFindBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Tan
        Me.odueFindBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AntiqueWhite
        Me.odueFindBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.odueFindBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.odueFindBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.odueFindBut.Image = CType(resources.GetObject("odueFindBut.Image"), System.Drawing.Image)
        Me.odueFindBut.Location = New System.Drawing.Point(337, 243)
        Me.odueFindBut.Name = "odueFindBut"
        Me.odueFindBut.Size = New System.Drawing.Size(70, 63)
        Me.odueFindBut.TabIndex = 7
        Me.odueFindBut.Tag = "Click to Find in Jobs Overdue only."
        Me.odueFindBut.Text = "&OverDue"
        Me.odueFindBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.odueFindBut.UseVisualStyleBackColor = False
        '
        'todayFindBut
        '
        Me.todayFindBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.todayFindBut.BackColor = System.Drawing.Color.Transparent
        Me.todayFindBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.todayFindBut.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.todayFindBut.FlatAppearance.BorderSize = 0
        Me.todayFindBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Tan
        Me.todayFindBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AntiqueWhite
        Me.todayFindBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.todayFindBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.todayFindBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.todayFindBut.Image = CType(resources.GetObject("todayFindBut.Image"), System.Drawing.Image)
        Me.todayFindBut.Location = New System.Drawing.Point(259, 243)
        Me.todayFindBut.Name = "todayFindBut"
        Me.todayFindBut.Size = New System.Drawing.Size(70, 63)
        Me.todayFindBut.TabIndex = 6
        Me.todayFindBut.Tag = "Click to Find in Jobs for Today only."
        Me.todayFindBut.Text = "To&Day"
        Me.todayFindBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.todayFindBut.UseVisualStyleBackColor = False
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.BurlyWood
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label44.Location = New System.Drawing.Point(100, 106)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(103, 19)
        Me.Label44.TabIndex = 274
        Me.Label44.Text = "Leave Blank For All"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.BurlyWood
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label43.Location = New System.Drawing.Point(25, 61)
        Me.Label43.Name = "Label43"
        Me.Label43.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.Label43.Size = New System.Drawing.Size(246, 66)
        Me.Label43.TabIndex = 273
        Me.Label43.Text = "Input Text to find"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'howToLabel
        '
        Me.howToLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.howToLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.howToLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.howToLabel.ForeColor = System.Drawing.Color.Firebrick
        Me.howToLabel.Image = CType(resources.GetObject("howToLabel.Image"), System.Drawing.Image)
        Me.howToLabel.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.howToLabel.Location = New System.Drawing.Point(314, 413)
        Me.howToLabel.Name = "howToLabel"
        Me.howToLabel.Size = New System.Drawing.Size(531, 159)
        Me.howToLabel.TabIndex = 27
        Me.howToLabel.Text = "No Job Cards found or were requested" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Press 1 of the 7 Buttons below" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "To Select Jobs to be found by the selected b" &
    "utton!"
        Me.howToLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'openSBarBut
        '
        Me.openSBarBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.openSBarBut.BackColor = System.Drawing.Color.Transparent
        Me.openSBarBut.FlatAppearance.BorderSize = 0
        Me.openSBarBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.openSBarBut.Image = CType(resources.GetObject("openSBarBut.Image"), System.Drawing.Image)
        Me.openSBarBut.Location = New System.Drawing.Point(950, 268)
        Me.openSBarBut.Name = "openSBarBut"
        Me.openSBarBut.Size = New System.Drawing.Size(34, 34)
        Me.openSBarBut.TabIndex = 78
        Me.openSBarBut.TabStop = False
        Me.openSBarBut.UseVisualStyleBackColor = False
        '
        'scrollPanel
        '
        Me.scrollPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(163, Byte), Integer))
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
        Me.scrollPanel.Size = New System.Drawing.Size(53, 468)
        Me.scrollPanel.TabIndex = 77
        Me.scrollPanel.Visible = False
        '
        'openBut
        '
        Me.openBut.Dock = System.Windows.Forms.DockStyle.Top
        Me.openBut.Image = CType(resources.GetObject("openBut.Image"), System.Drawing.Image)
        Me.openBut.Location = New System.Drawing.Point(0, 212)
        Me.openBut.Margin = New System.Windows.Forms.Padding(0)
        Me.openBut.Name = "openBut"
        Me.openBut.Size = New System.Drawing.Size(53, 53)
        Me.openBut.TabIndex = 8
        Me.openBut.TabStop = False
        Me.openBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.openBut.UseVisualStyleBackColor = True
        '
        'LeftBut
        '
        Me.LeftBut.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LeftBut.Image = CType(resources.GetObject("LeftBut.Image"), System.Drawing.Image)
        Me.LeftBut.Location = New System.Drawing.Point(0, 256)
        Me.LeftBut.Margin = New System.Windows.Forms.Padding(0)
        Me.LeftBut.Name = "LeftBut"
        Me.LeftBut.Size = New System.Drawing.Size(53, 53)
        Me.LeftBut.TabIndex = 7
        Me.LeftBut.TabStop = False
        Me.LeftBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.LeftBut.UseCompatibleTextRendering = True
        Me.LeftBut.UseVisualStyleBackColor = True
        '
        'PDnBut
        '
        Me.PDnBut.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PDnBut.Image = CType(resources.GetObject("PDnBut.Image"), System.Drawing.Image)
        Me.PDnBut.Location = New System.Drawing.Point(0, 309)
        Me.PDnBut.Margin = New System.Windows.Forms.Padding(0)
        Me.PDnBut.Name = "PDnBut"
        Me.PDnBut.Size = New System.Drawing.Size(53, 53)
        Me.PDnBut.TabIndex = 6
        Me.PDnBut.TabStop = False
        Me.PDnBut.UseVisualStyleBackColor = True
        '
        'DnBut
        '
        Me.DnBut.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DnBut.Image = CType(resources.GetObject("DnBut.Image"), System.Drawing.Image)
        Me.DnBut.Location = New System.Drawing.Point(0, 362)
        Me.DnBut.Margin = New System.Windows.Forms.Padding(0)
        Me.DnBut.Name = "DnBut"
        Me.DnBut.Size = New System.Drawing.Size(53, 53)
        Me.DnBut.TabIndex = 5
        Me.DnBut.TabStop = False
        Me.DnBut.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.DnBut.UseVisualStyleBackColor = True
        '
        'RighBut
        '
        Me.RighBut.Dock = System.Windows.Forms.DockStyle.Top
        Me.RighBut.Image = CType(resources.GetObject("RighBut.Image"), System.Drawing.Image)
        Me.RighBut.Location = New System.Drawing.Point(0, 159)
        Me.RighBut.Margin = New System.Windows.Forms.Padding(0)
        Me.RighBut.Name = "RighBut"
        Me.RighBut.Size = New System.Drawing.Size(53, 53)
        Me.RighBut.TabIndex = 4
        Me.RighBut.TabStop = False
        Me.RighBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.RighBut.UseVisualStyleBackColor = True
        '
        'PUpBut
        '
        Me.PUpBut.Dock = System.Windows.Forms.DockStyle.Top
        Me.PUpBut.Image = CType(resources.GetObject("PUpBut.Image"), System.Drawing.Image)
        Me.PUpBut.Location = New System.Drawing.Point(0, 106)
        Me.PUpBut.Margin = New System.Windows.Forms.Padding(0)
        Me.PUpBut.Name = "PUpBut"
        Me.PUpBut.Size = New System.Drawing.Size(53, 53)
        Me.PUpBut.TabIndex = 3
        Me.PUpBut.TabStop = False
        Me.PUpBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PUpBut.UseVisualStyleBackColor = True
        '
        'upBut
        '
        Me.upBut.Dock = System.Windows.Forms.DockStyle.Top
        Me.upBut.Image = CType(resources.GetObject("upBut.Image"), System.Drawing.Image)
        Me.upBut.Location = New System.Drawing.Point(0, 53)
        Me.upBut.Margin = New System.Windows.Forms.Padding(0)
        Me.upBut.Name = "upBut"
        Me.upBut.Size = New System.Drawing.Size(53, 53)
        Me.upBut.TabIndex = 2
        Me.upBut.TabStop = False
        Me.upBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.upBut.UseVisualStyleBackColor = True
        '
        'PBotBut
        '
        Me.PBotBut.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PBotBut.Image = CType(resources.GetObject("PBotBut.Image"), System.Drawing.Image)
        Me.PBotBut.Location = New System.Drawing.Point(0, 415)
        Me.PBotBut.Margin = New System.Windows.Forms.Padding(0)
        Me.PBotBut.Name = "PBotBut"
        Me.PBotBut.Size = New System.Drawing.Size(53, 53)
        Me.PBotBut.TabIndex = 1
        Me.PBotBut.TabStop = False
        Me.PBotBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PBotBut.UseVisualStyleBackColor = True
        '
        'PTopBut
        '
        Me.PTopBut.Dock = System.Windows.Forms.DockStyle.Top
        Me.PTopBut.Image = CType(resources.GetObject("PTopBut.Image"), System.Drawing.Image)
        Me.PTopBut.Location = New System.Drawing.Point(0, 0)
        Me.PTopBut.Margin = New System.Windows.Forms.Padding(0)
        Me.PTopBut.Name = "PTopBut"
        Me.PTopBut.Size = New System.Drawing.Size(53, 53)
        Me.PTopBut.TabIndex = 0
        Me.PTopBut.TabStop = False
        Me.PTopBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PTopBut.UseVisualStyleBackColor = True
        '
        'PriEmlPanel
        '
        Me.PriEmlPanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PriEmlPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PriEmlPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PriEmlPanel.Controls.Add(Me.emailSelBut)
        Me.PriEmlPanel.Controls.Add(Me.printSelbut)
        Me.PriEmlPanel.Controls.Add(Me.PrintlistBut)
        Me.PriEmlPanel.Controls.Add(Me.Label46)
        Me.PriEmlPanel.Location = New System.Drawing.Point(12, 472)
        Me.PriEmlPanel.Name = "PriEmlPanel"
        Me.PriEmlPanel.Size = New System.Drawing.Size(300, 100)
        Me.PriEmlPanel.TabIndex = 81
        Me.PriEmlPanel.Visible = False
        '
        'emailSelBut
        '
        Me.emailSelBut.BackColor = System.Drawing.Color.Transparent
        Me.emailSelBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.emailSelBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGoldenrod
        Me.emailSelBut.FlatAppearance.BorderSize = 0
        Me.emailSelBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold
        Me.emailSelBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Orange
        Me.emailSelBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.emailSelBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.emailSelBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.emailSelBut.Image = CType(resources.GetObject("emailSelBut.Image"), System.Drawing.Image)
        Me.emailSelBut.Location = New System.Drawing.Point(201, 12)
        Me.emailSelBut.Name = "emailSelBut"
        Me.emailSelBut.Size = New System.Drawing.Size(88, 68)
        Me.emailSelBut.TabIndex = 3
        Me.emailSelBut.Tag = "Click to Email selected Invoices. "
        Me.emailSelBut.Text = "Selected  Invoice E&mail"
        Me.emailSelBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.emailSelBut.UseCompatibleTextRendering = True
        Me.emailSelBut.UseVisualStyleBackColor = False
        '
        'printSelbut
        '
        Me.printSelbut.BackColor = System.Drawing.Color.Transparent
        Me.printSelbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.printSelbut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGoldenrod
        Me.printSelbut.FlatAppearance.BorderSize = 0
        Me.printSelbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold
        Me.printSelbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Orange
        Me.printSelbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.printSelbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.printSelbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.printSelbut.Image = CType(resources.GetObject("printSelbut.Image"), System.Drawing.Image)
        Me.printSelbut.Location = New System.Drawing.Point(105, 12)
        Me.printSelbut.Name = "printSelbut"
        Me.printSelbut.Size = New System.Drawing.Size(88, 68)
        Me.printSelbut.TabIndex = 2
        Me.printSelbut.Tag = "Click to print  selected Invoices ."
        Me.printSelbut.Text = "&Selected Invoice Print"
        Me.printSelbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.printSelbut.UseCompatibleTextRendering = True
        Me.printSelbut.UseVisualStyleBackColor = False
        '
        'PrintlistBut
        '
        Me.PrintlistBut.BackColor = System.Drawing.Color.Transparent
        Me.PrintlistBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PrintlistBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGoldenrod
        Me.PrintlistBut.FlatAppearance.BorderSize = 0
        Me.PrintlistBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold
        Me.PrintlistBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Orange
        Me.PrintlistBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PrintlistBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintlistBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PrintlistBut.Image = CType(resources.GetObject("PrintlistBut.Image"), System.Drawing.Image)
        Me.PrintlistBut.Location = New System.Drawing.Point(10, 12)
        Me.PrintlistBut.Name = "PrintlistBut"
        Me.PrintlistBut.Size = New System.Drawing.Size(88, 68)
        Me.PrintlistBut.TabIndex = 1
        Me.PrintlistBut.Tag = "Click to print  all or selected items as listed by the way the list is sorted. "
        Me.PrintlistBut.Text = "&Print List or Selected List"
        Me.PrintlistBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PrintlistBut.UseCompatibleTextRendering = True
        Me.PrintlistBut.UseVisualStyleBackColor = False
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label46.Location = New System.Drawing.Point(84, 84)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(184, 13)
        Me.Label46.TabIndex = 4
        Me.Label46.Text = "Click Print Menu button again to hide."
        '
        'emailsendlable
        '
        Me.emailsendlable.BackColor = System.Drawing.Color.LawnGreen
        Me.emailsendlable.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.emailsendlable.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.emailsendlable.Location = New System.Drawing.Point(314, 283)
        Me.emailsendlable.Name = "emailsendlable"
        Me.emailsendlable.Size = New System.Drawing.Size(381, 119)
        Me.emailsendlable.TabIndex = 82
        Me.emailsendlable.Text = "Sending Email"
        Me.emailsendlable.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.emailsendlable.Visible = False
        '
        'jobForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 684)
        Me.ControlBox = False
        Me.Controls.Add(Me.emailsendlable)
        Me.Controls.Add(Me.howToLabel)
        Me.Controls.Add(Me.PriEmlPanel)
        Me.Controls.Add(Me.openSBarBut)
        Me.Controls.Add(Me.JobStatusPanel)
        Me.Controls.Add(Me.FindPanel)
        Me.Controls.Add(Me.Listall)
        Me.Controls.Add(Me.scrollPanel)
        Me.Controls.Add(Me.LoadingLabel)
        Me.Controls.Add(Me.toppanel)
        Me.Controls.Add(Me.totalPanel)
        Me.Controls.Add(Me.listPanel)
        Me.Controls.Add(Me.botpanel)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(150, 150)
        Me.Name = "jobForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.listPanel.ResumeLayout(False)
        Me.toppanel.ResumeLayout(False)
        Me.toppanel.PerformLayout()
        Me.topbutpanel.ResumeLayout(False)
        Me.totalPanel.ResumeLayout(False)
        Me.botpanel.ResumeLayout(False)
        Me.JobStatusPanel.ResumeLayout(False)
        Me.JobStatusPanel.PerformLayout()
        Me.FindPanel.ResumeLayout(False)
        Me.FindPanel.PerformLayout()
        Me.scrollPanel.ResumeLayout(False)
        Me.PriEmlPanel.ResumeLayout(False)
        Me.PriEmlPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
