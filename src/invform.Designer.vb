Partial Class invform
    Inherits System.Windows.Forms.Form


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(invform))
        Me.TabbutPanel = New System.Windows.Forms.Panel()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.invSetupBut = New System.Windows.Forms.Button()
        Me.mainbut = New System.Windows.Forms.Button()
        Me.setupBut = New System.Windows.Forms.Button()
        Me.totalBut = New System.Windows.Forms.Button()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.conNotepanel = New System.Windows.Forms.Panel()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.condBox = New System.Windows.Forms.TextBox()
        Me.spellnoteBut = New System.Windows.Forms.Button()
        Me.conditNoteBox = New System.Windows.Forms.TextBox()
        Me.condexitBut = New System.Windows.Forms.Button()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.mainpanel = New System.Windows.Forms.Panel()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.NameFontBut = New System.Windows.Forms.Button()
        Me.BookUpbut = New System.Windows.Forms.Button()
        Me.notpaidlistBut = New System.Windows.Forms.Button()
        Me.bookDnBut = New System.Windows.Forms.Button()
        Me.listAllInvBut = New System.Windows.Forms.Button()
        Me.PreBox = New System.Windows.Forms.TextBox()
        Me.flash = New System.Windows.Forms.PictureBox()
        Me.BookLabel = New System.Windows.Forms.Label()
        Me.loadedLabel = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.jobBut = New System.Windows.Forms.Button()
        Me.lastinvbut = New System.Windows.Forms.Button()
        Me.servDueBut = New System.Windows.Forms.Button()
        Me.copyBut = New System.Windows.Forms.Button()
        Me.loadoldBut = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.mainExitbut = New System.Windows.Forms.Button()
        Me.agepayBut = New System.Windows.Forms.Button()
        Me.menupanel = New System.Windows.Forms.Panel()
        Me.menuBut = New System.Windows.Forms.Button()
        Me.memoBut = New System.Windows.Forms.Button()
        Me.wagesBut = New System.Windows.Forms.Button()
        Me.creditorsbut = New System.Windows.Forms.Button()
        Me.abkbut = New System.Windows.Forms.Button()
        Me.calcubut = New System.Windows.Forms.Button()
        Me.lettbut = New System.Windows.Forms.Button()
        Me.pointbut = New System.Windows.Forms.Button()
        Me.ordbut = New System.Windows.Forms.Button()
        Me.pricebut = New System.Windows.Forms.Button()
        Me.phonebut = New System.Windows.Forms.Button()
        Me.diraybut = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.addbut = New System.Windows.Forms.Button()
        Me.listallbut = New System.Windows.Forms.Button()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.invsetupPanel = New System.Windows.Forms.Panel()
        Me.QtyRightCk = New System.Windows.Forms.CheckBox()
        Me.noEmailPr = New System.Windows.Forms.CheckBox()
        Me.proformaCk = New System.Windows.Forms.CheckBox()
        Me.StateFormBox = New System.Windows.Forms.TextBox()
        Me.D2xCk = New System.Windows.Forms.CheckBox()
        Me.DevFormBox = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.QuoteFormBox = New System.Windows.Forms.TextBox()
        Me.conditionsF2Ck = New System.Windows.Forms.CheckBox()
        Me.CondPaidCk = New System.Windows.Forms.CheckBox()
        Me.discountChk = New System.Windows.Forms.CheckBox()
        Me.PrtCatNumCk = New System.Windows.Forms.CheckBox()
        Me.scrNoBox = New System.Windows.Forms.TextBox()
        Me.SignCk = New System.Windows.Forms.CheckBox()
        Me.TwoAddressCK = New System.Windows.Forms.CheckBox()
        Me.vlineHideCK = New System.Windows.Forms.CheckBox()
        Me.BinCk = New System.Windows.Forms.CheckBox()
        Me.xml2Ck = New System.Windows.Forms.CheckBox()
        Me.DnCheckA4Ck = New System.Windows.Forms.CheckBox()
        Me.statementTaxInvCk = New System.Windows.Forms.CheckBox()
        Me.noqutCk = New System.Windows.Forms.CheckBox()
        Me.PayonQuoteCk = New System.Windows.Forms.CheckBox()
        Me.labourCk = New System.Windows.Forms.CheckBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.prnCondCk = New System.Windows.Forms.CheckBox()
        Me.BackPrnBut = New System.Windows.Forms.Button()
        Me.CondishBut = New System.Windows.Forms.Button()
        Me.loadLastBut1 = New System.Windows.Forms.Button()
        Me.PrintSetBut1 = New System.Windows.Forms.Button()
        Me.okBut1 = New System.Windows.Forms.Button()
        Me.NoItemsCk = New System.Windows.Forms.CheckBox()
        Me.InvStatementCk = New System.Windows.Forms.CheckBox()
        Me.IndentCk = New System.Windows.Forms.CheckBox()
        Me.LineAmtCk = New System.Windows.Forms.CheckBox()
        Me.NoPartCk = New System.Windows.Forms.CheckBox()
        Me.ExtaxTotCk = New System.Windows.Forms.CheckBox()
        Me.s2xCk = New System.Windows.Forms.CheckBox()
        Me.Q2xCk = New System.Windows.Forms.CheckBox()
        Me.j2xCk = New System.Windows.Forms.CheckBox()
        Me.I2xCk = New System.Windows.Forms.CheckBox()
        Me.ItemStateCk = New System.Windows.Forms.CheckBox()
        Me.RetailCk = New System.Windows.Forms.CheckBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.JobFormBox = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.InvFormBox = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.alineleftbox = New System.Windows.Forms.TextBox()
        Me.alinetopbox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LheadBut = New System.Windows.Forms.Button()
        Me.BlueChk = New System.Windows.Forms.CheckBox()
        Me.boxsChk = New System.Windows.Forms.CheckBox()
        Me.LHeadChk = New System.Windows.Forms.CheckBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.UnitWithTaxCk = New System.Windows.Forms.CheckBox()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.TaxxQutCk = New System.Windows.Forms.CheckBox()
        Me.taxpriceCk = New System.Windows.Forms.CheckBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.FontCombo = New System.Windows.Forms.ComboBox()
        Me.fontLabel = New System.Windows.Forms.Label()
        Me.buildAskCk = New System.Windows.Forms.CheckBox()
        Me.TotalPanel = New System.Windows.Forms.Panel()
        Me.LoadingLabel = New System.Windows.Forms.Label()
        Me.servmanCk = New System.Windows.Forms.CheckBox()
        Me.ActTotPrtBut = New System.Windows.Forms.Button()
        Me.listTotBut = New System.Windows.Forms.Button()
        Me.bOrdCk = New System.Windows.Forms.CheckBox()
        Me.toNumBox = New System.Windows.Forms.TextBox()
        Me.TotalsTopLabel = New System.Windows.Forms.Label()
        Me.jobCk = New System.Windows.Forms.CheckBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.SpareOpt = New System.Windows.Forms.RadioButton()
        Me.noFindOpt = New System.Windows.Forms.RadioButton()
        Me.JobOpt = New System.Windows.Forms.RadioButton()
        Me.CodeOpt = New System.Windows.Forms.RadioButton()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.FindBox = New System.Windows.Forms.TextBox()
        Me.FromNumBox = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.PreToTotBox = New System.Windows.Forms.TextBox()
        Me.salesCk = New System.Windows.Forms.CheckBox()
        Me.salesCombo = New System.Windows.Forms.ComboBox()
        Me.UserLabel = New System.Windows.Forms.Label()
        Me.jobLabel = New System.Windows.Forms.Label()
        Me.TotalsPanel = New System.Windows.Forms.Panel()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.pointsLabel = New System.Windows.Forms.Label()
        Me.TotCostLabel = New System.Windows.Forms.Label()
        Me.TotMarkExLabel = New System.Windows.Forms.Label()
        Me.labsellLabel = New System.Windows.Forms.Label()
        Me.ExTaxTotLabel = New System.Windows.Forms.Label()
        Me.InvTotLabel = New System.Windows.Forms.Label()
        Me.PartPaidLabel = New System.Windows.Forms.Label()
        Me.TaxTotLabel = New System.Windows.Forms.Label()
        Me.partsellLabel = New System.Windows.Forms.Label()
        Me.OStandingLabel = New System.Windows.Forms.Label()
        Me.listBut = New System.Windows.Forms.Button()
        Me.printBut = New System.Windows.Forms.Button()
        Me.ExittotBut = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.datesetPanel = New System.Windows.Forms.Panel()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.monBox = New System.Windows.Forms.TextBox()
        Me.mLabel = New System.Windows.Forms.Label()
        Me.YearBox = New System.Windows.Forms.TextBox()
        Me.yLabel = New System.Windows.Forms.Label()
        Me.noDateOpt = New System.Windows.Forms.RadioButton()
        Me.YOpt = New System.Windows.Forms.RadioButton()
        Me.MYOpt = New System.Windows.Forms.RadioButton()
        Me.setupPanel = New System.Windows.Forms.Panel()
        Me.WeightCk = New System.Windows.Forms.CheckBox()
        Me.TotInvBox = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.PointsBox = New System.Windows.Forms.TextBox()
        Me.defaultTaxBox = New System.Windows.Forms.TextBox()
        Me.SoundCk = New System.Windows.Forms.CheckBox()
        Me.DelLastInvbut = New System.Windows.Forms.Button()
        Me.posBut = New System.Windows.Forms.Button()
        Me.loadLastBut = New System.Windows.Forms.Button()
        Me.DockPrintCk = New System.Windows.Forms.CheckBox()
        Me.PrintSetBut = New System.Windows.Forms.Button()
        Me.okBut = New System.Windows.Forms.Button()
        Me.lettHeadBut = New System.Windows.Forms.Button()
        Me.CodeOnInvCk = New System.Windows.Forms.CheckBox()
        Me.SpareOnInvCk = New System.Windows.Forms.CheckBox()
        Me.CodeBox = New System.Windows.Forms.TextBox()
        Me.SpareBox = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.JobBox = New System.Windows.Forms.TextBox()
        Me.orderBox = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.ShowPrintOnlyCk = New System.Windows.Forms.CheckBox()
        Me.daysOldBox = New System.Windows.Forms.TextBox()
        Me.PaidOnStateCk = New System.Windows.Forms.CheckBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.AutoTaxRateCk = New System.Windows.Forms.CheckBox()
        Me.FourDecCk = New System.Windows.Forms.CheckBox()
        Me.FiveCentCk = New System.Windows.Forms.CheckBox()
        Me.GstCk = New System.Windows.Forms.CheckBox()
        Me.HireBox = New System.Windows.Forms.TextBox()
        Me.LaybuyBox = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.EstBox = New System.Windows.Forms.TextBox()
        Me.QuoteBox = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.StatementBox = New System.Windows.Forms.TextBox()
        Me.OverdueBox = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.PaidBox = New System.Windows.Forms.TextBox()
        Me.notpaidBox = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.noteBox2 = New System.Windows.Forms.TextBox()
        Me.noteBox1 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.emailCk = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.sermanCk = New System.Windows.Forms.CheckBox()
        Me.RepNoPrtCk = New System.Windows.Forms.CheckBox()
        Me.topbarPanel = New System.Windows.Forms.Panel()
        Me.topbutpanel = New System.Windows.Forms.Panel()
        Me.helpBut = New System.Windows.Forms.Button()
        Me.tmaxbut = New System.Windows.Forms.Button()
        Me.texitbut = New System.Windows.Forms.Button()
        Me.Tminbut = New System.Windows.Forms.Button()
        Me.biznamelabel = New System.Windows.Forms.Label()
        Me.botpanel = New System.Windows.Forms.Panel()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.botdatepan = New System.Windows.Forms.Label()
        Me.helpbox = New System.Windows.Forms.Label()
        Me.TabbutPanel.SuspendLayout()
        Me.conNotepanel.SuspendLayout()
        Me.mainpanel.SuspendLayout()
        CType(Me.flash, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.menupanel.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.invsetupPanel.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TotalPanel.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TotalsPanel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.datesetPanel.SuspendLayout()
        Me.setupPanel.SuspendLayout()
        Me.topbarPanel.SuspendLayout()
        Me.topbutpanel.SuspendLayout()
        Me.botpanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabbutPanel
        '
        Me.TabbutPanel.BackColor = System.Drawing.Color.Indigo
        Me.TabbutPanel.Controls.Add(Me.Label52)
        Me.TabbutPanel.Controls.Add(Me.invSetupBut)
        Me.TabbutPanel.Controls.Add(Me.mainbut)
        Me.TabbutPanel.Controls.Add(Me.setupBut)
        Me.TabbutPanel.Controls.Add(Me.totalBut)
        Me.TabbutPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TabbutPanel.Location = New System.Drawing.Point(0, 48)
        Me.TabbutPanel.Name = "TabbutPanel"
        Me.TabbutPanel.Size = New System.Drawing.Size(926, 45)
        Me.TabbutPanel.TabIndex = 58
        '
        'Label52
        '
        Me.Label52.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label52.AutoSize = True
        Me.Label52.ForeColor = System.Drawing.Color.White
        Me.Label52.Location = New System.Drawing.Point(838, 28)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(72, 13)
        Me.Label52.TabIndex = 18
        Me.Label52.Text = "Version 30.04"
        '
        'invSetupBut
        '
        Me.invSetupBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.invSetupBut.BackgroundImage = CType(resources.GetObject("invSetupBut.BackgroundImage"), System.Drawing.Image)
        Me.invSetupBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.invSetupBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.invSetupBut.FlatAppearance.BorderSize = 0
        Me.invSetupBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.invSetupBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.invSetupBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.invSetupBut.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.invSetupBut.ForeColor = System.Drawing.Color.Black
        Me.invSetupBut.Location = New System.Drawing.Point(556, 3)
        Me.invSetupBut.Name = "invSetupBut"
        Me.invSetupBut.Size = New System.Drawing.Size(183, 45)
        Me.invSetupBut.TabIndex = 3
        Me.invSetupBut.Tag = "Setup Print Layouts"
        Me.invSetupBut.Text = vbCrLf & vbCrLf & "&Print Layouts"
        Me.invSetupBut.UseVisualStyleBackColor = False
        '
        'mainbut
        '
        Me.mainbut.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.mainbut.BackgroundImage = CType(resources.GetObject("mainbut.BackgroundImage"), System.Drawing.Image)
        Me.mainbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.mainbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.mainbut.FlatAppearance.BorderSize = 0
        Me.mainbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.mainbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.mainbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mainbut.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mainbut.ForeColor = System.Drawing.Color.Black
        Me.mainbut.Location = New System.Drawing.Point(0, 3)
        Me.mainbut.Name = "mainbut"
        Me.mainbut.Size = New System.Drawing.Size(183, 45)
        Me.mainbut.TabIndex = 0
        Me.mainbut.Tag = "Invoice Menu"
        Me.mainbut.Text = vbCrLf & vbCrLf & "&Invoice Menu"
        Me.mainbut.UseVisualStyleBackColor = False
        '
        'setupBut
        '
        Me.setupBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.setupBut.BackgroundImage = CType(resources.GetObject("setupBut.BackgroundImage"), System.Drawing.Image)
        Me.setupBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.setupBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.setupBut.FlatAppearance.BorderSize = 0
        Me.setupBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.setupBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.setupBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.setupBut.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.setupBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.setupBut.Location = New System.Drawing.Point(371, 3)
        Me.setupBut.Name = "setupBut"
        Me.setupBut.Size = New System.Drawing.Size(183, 45)
        Me.setupBut.TabIndex = 2
        Me.setupBut.Tag = "Setup Invoicing"
        Me.setupBut.Text = vbCrLf & vbCrLf & vbCrLf & "&Setup"
        Me.setupBut.UseVisualStyleBackColor = False
        '
        'totalBut
        '
        Me.totalBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.totalBut.BackgroundImage = CType(resources.GetObject("totalBut.BackgroundImage"), System.Drawing.Image)
        Me.totalBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.totalBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.totalBut.FlatAppearance.BorderSize = 0
        Me.totalBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.totalBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.totalBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.totalBut.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totalBut.ForeColor = System.Drawing.Color.Black
        Me.totalBut.Location = New System.Drawing.Point(186, 3)
        Me.totalBut.Name = "totalBut"
        Me.totalBut.Size = New System.Drawing.Size(183, 45)
        Me.totalBut.TabIndex = 1
        Me.totalBut.Tag = "Total Invoices selected. "
        Me.totalBut.Text = vbCrLf & vbCrLf & " &Totals"
        Me.totalBut.UseVisualStyleBackColor = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.AllowPrintToFile = False
        Me.PrintDialog1.UseEXDialog = True
        '
        'conNotepanel
        '
        Me.conNotepanel.BackColor = System.Drawing.Color.LightGray
        Me.conNotepanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.conNotepanel.Controls.Add(Me.Label56)
        Me.conNotepanel.Controls.Add(Me.Label53)
        Me.conNotepanel.Controls.Add(Me.condBox)
        Me.conNotepanel.Controls.Add(Me.spellnoteBut)
        Me.conNotepanel.Controls.Add(Me.conditNoteBox)
        Me.conNotepanel.Controls.Add(Me.condexitBut)
        Me.conNotepanel.Controls.Add(Me.Label147)
        Me.conNotepanel.Controls.Add(Me.Label146)
        Me.conNotepanel.Controls.Add(Me.Label145)
        Me.conNotepanel.Controls.Add(Me.Label144)
        Me.conNotepanel.Controls.Add(Me.Label142)
        Me.conNotepanel.Location = New System.Drawing.Point(69, 221)
        Me.conNotepanel.MaximumSize = New System.Drawing.Size(774, 267)
        Me.conNotepanel.MinimumSize = New System.Drawing.Size(774, 267)
        Me.conNotepanel.Name = "conNotepanel"
        Me.conNotepanel.Size = New System.Drawing.Size(774, 267)
        Me.conNotepanel.TabIndex = 182
        Me.conNotepanel.Tag = "Help Box."
        Me.conNotepanel.Visible = False
        '
        'Label56
        '
        Me.Label56.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label56.Location = New System.Drawing.Point(30, 240)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(712, 15)
        Me.Label56.TabIndex = 154
        Me.Label56.Text = "NOTE : Do note make the text wider than the box press ENTER for a new line.  Use " &
    "only 12 lines with layout 2. "
        '
        'Label53
        '
        Me.Label53.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label53.Location = New System.Drawing.Point(241, 8)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(253, 24)
        Me.Label53.TabIndex = 153
        Me.Label53.Text = "Conditions of Sale Message"
        '
        'condBox
        '
        Me.condBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.condBox.Location = New System.Drawing.Point(227, 46)
        Me.condBox.MaxLength = 30
        Me.condBox.Name = "condBox"
        Me.condBox.Size = New System.Drawing.Size(325, 22)
        Me.condBox.TabIndex = 152
        Me.condBox.Text = "Conditions of Sales"
        Me.condBox.WordWrap = False
        '
        'spellnoteBut
        '
        Me.spellnoteBut.Image = CType(resources.GetObject("spellnoteBut.Image"), System.Drawing.Image)
        Me.spellnoteBut.Location = New System.Drawing.Point(12, 9)
        Me.spellnoteBut.Name = "spellnoteBut"
        Me.spellnoteBut.Size = New System.Drawing.Size(80, 58)
        Me.spellnoteBut.TabIndex = 151
        Me.spellnoteBut.Text = "Spell Check"
        Me.spellnoteBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.spellnoteBut.UseVisualStyleBackColor = True
        '
        'conditNoteBox
        '
        Me.conditNoteBox.AcceptsTab = True
        Me.conditNoteBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.conditNoteBox.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.conditNoteBox.Location = New System.Drawing.Point(12, 73)
        Me.conditNoteBox.Multiline = True
        Me.conditNoteBox.Name = "conditNoteBox"
        Me.conditNoteBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.conditNoteBox.Size = New System.Drawing.Size(749, 165)
        Me.conditNoteBox.TabIndex = 150
        Me.conditNoteBox.WordWrap = False
        '
        'condexitBut
        '
        Me.condexitBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.condexitBut.Image = CType(resources.GetObject("condexitBut.Image"), System.Drawing.Image)
        Me.condexitBut.Location = New System.Drawing.Point(680, 9)
        Me.condexitBut.Name = "condexitBut"
        Me.condexitBut.Size = New System.Drawing.Size(80, 58)
        Me.condexitBut.TabIndex = 149
        Me.condexitBut.Text = "Exit"
        Me.condexitBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.condexitBut.UseVisualStyleBackColor = True
        '
        'Label147
        '
        Me.Label147.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label147.AutoSize = True
        Me.Label147.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label147.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label147.Location = New System.Drawing.Point(154, 48)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(66, 18)
        Me.Label147.TabIndex = 148
        Me.Label147.Text = "Caption"
        '
        'Label146
        '
        Me.Label146.BackColor = System.Drawing.Color.DimGray
        Me.Label146.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label146.Location = New System.Drawing.Point(2, 263)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(768, 2)
        Me.Label146.TabIndex = 147
        Me.Label146.Text = " "
        '
        'Label145
        '
        Me.Label145.BackColor = System.Drawing.Color.White
        Me.Label145.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label145.Location = New System.Drawing.Point(0, 2)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(2, 263)
        Me.Label145.TabIndex = 146
        Me.Label145.Text = " "
        '
        'Label144
        '
        Me.Label144.BackColor = System.Drawing.Color.DimGray
        Me.Label144.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label144.Location = New System.Drawing.Point(770, 2)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(2, 263)
        Me.Label144.TabIndex = 145
        Me.Label144.Text = " "
        '
        'Label142
        '
        Me.Label142.BackColor = System.Drawing.Color.White
        Me.Label142.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label142.Location = New System.Drawing.Point(0, 0)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(772, 2)
        Me.Label142.TabIndex = 144
        Me.Label142.Text = " "
        '
        'mainpanel
        '
        Me.mainpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.mainpanel.BackgroundImage = CType(resources.GetObject("mainpanel.BackgroundImage"), System.Drawing.Image)
        Me.mainpanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.mainpanel.Controls.Add(Me.Label68)
        Me.mainpanel.Controls.Add(Me.NameFontBut)
        Me.mainpanel.Controls.Add(Me.BookUpbut)
        Me.mainpanel.Controls.Add(Me.notpaidlistBut)
        Me.mainpanel.Controls.Add(Me.bookDnBut)
        Me.mainpanel.Controls.Add(Me.listAllInvBut)
        Me.mainpanel.Controls.Add(Me.PreBox)
        Me.mainpanel.Controls.Add(Me.flash)
        Me.mainpanel.Controls.Add(Me.BookLabel)
        Me.mainpanel.Controls.Add(Me.loadedLabel)
        Me.mainpanel.Controls.Add(Me.Button1)
        Me.mainpanel.Controls.Add(Me.jobBut)
        Me.mainpanel.Controls.Add(Me.lastinvbut)
        Me.mainpanel.Controls.Add(Me.servDueBut)
        Me.mainpanel.Controls.Add(Me.copyBut)
        Me.mainpanel.Controls.Add(Me.loadoldBut)
        Me.mainpanel.Controls.Add(Me.Label10)
        Me.mainpanel.Controls.Add(Me.Label11)
        Me.mainpanel.Controls.Add(Me.Label8)
        Me.mainpanel.Controls.Add(Me.Label9)
        Me.mainpanel.Controls.Add(Me.mainExitbut)
        Me.mainpanel.Controls.Add(Me.agepayBut)
        Me.mainpanel.Controls.Add(Me.menupanel)
        Me.mainpanel.Controls.Add(Me.PictureBox1)
        Me.mainpanel.Controls.Add(Me.addbut)
        Me.mainpanel.Controls.Add(Me.listallbut)
        Me.mainpanel.Controls.Add(Me.Label62)
        Me.mainpanel.Controls.Add(Me.Label63)
        Me.mainpanel.Controls.Add(Me.Label64)
        Me.mainpanel.Controls.Add(Me.Label66)
        Me.mainpanel.Controls.Add(Me.Label65)
        Me.mainpanel.Controls.Add(Me.Label67)
        Me.mainpanel.Controls.Add(Me.Button2)
        Me.mainpanel.Location = New System.Drawing.Point(0, 96)
        Me.mainpanel.Name = "mainpanel"
        Me.mainpanel.Size = New System.Drawing.Size(924, 579)
        Me.mainpanel.TabIndex = 0
        Me.mainpanel.Tag = "Sample Software  0400000000    info@sample.example"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.BackColor = System.Drawing.Color.Transparent
        Me.Label68.Font = New System.Drawing.Font("Buxton Sketch", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Sienna
        Me.Label68.Location = New System.Drawing.Point(617, 370)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(122, 26)
        Me.Label68.TabIndex = 42
        Me.Label68.Text = "Close Invoicing"
        '
        'NameFontBut
        '
        Me.NameFontBut.BackColor = System.Drawing.Color.Transparent
        Me.NameFontBut.BackgroundImage = CType(resources.GetObject("NameFontBut.BackgroundImage"), System.Drawing.Image)
        Me.NameFontBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.NameFontBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.NameFontBut.FlatAppearance.BorderSize = 0
        Me.NameFontBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.NameFontBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.NameFontBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.NameFontBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameFontBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.NameFontBut.Location = New System.Drawing.Point(512, 369)
        Me.NameFontBut.Name = "NameFontBut"
        Me.NameFontBut.Size = New System.Drawing.Size(55, 28)
        Me.NameFontBut.TabIndex = 12
        Me.NameFontBut.Tag = " Load Last Invoice in Book"
        Me.NameFontBut.Text = "&Load"
        Me.NameFontBut.UseVisualStyleBackColor = False
        '
        'BookUpbut
        '
        Me.BookUpbut.AutoSize = True
        Me.BookUpbut.BackColor = System.Drawing.Color.Transparent
        Me.BookUpbut.BackgroundImage = CType(resources.GetObject("BookUpbut.BackgroundImage"), System.Drawing.Image)
        Me.BookUpbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BookUpbut.FlatAppearance.BorderSize = 0
        Me.BookUpbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.BookUpbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.BookUpbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BookUpbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BookUpbut.Location = New System.Drawing.Point(498, 408)
        Me.BookUpbut.Name = "BookUpbut"
        Me.BookUpbut.Size = New System.Drawing.Size(36, 36)
        Me.BookUpbut.TabIndex = 14
        Me.BookUpbut.Tag = "Click to go Up 1 Invoice Book"
        Me.BookUpbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BookUpbut.UseVisualStyleBackColor = False
        '
        'notpaidlistBut
        '
        Me.notpaidlistBut.BackColor = System.Drawing.Color.Transparent
        Me.notpaidlistBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.notpaidlistBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.notpaidlistBut.FlatAppearance.BorderSize = 0
        Me.notpaidlistBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.notpaidlistBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.notpaidlistBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.notpaidlistBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.notpaidlistBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.notpaidlistBut.Image = CType(resources.GetObject("notpaidlistBut.Image"), System.Drawing.Image)
        Me.notpaidlistBut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.notpaidlistBut.Location = New System.Drawing.Point(612, 144)
        Me.notpaidlistBut.Name = "notpaidlistBut"
        Me.notpaidlistBut.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.notpaidlistBut.Size = New System.Drawing.Size(278, 47)
        Me.notpaidlistBut.TabIndex = 8
        Me.notpaidlistBut.Tag = "Click to List All Not Paid Invoices "
        Me.notpaidlistBut.Text = "    &9  Quick List All Not Paid Invoices"
        Me.notpaidlistBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.notpaidlistBut.UseVisualStyleBackColor = False
        '
        'bookDnBut
        '
        Me.bookDnBut.BackColor = System.Drawing.Color.Transparent
        Me.bookDnBut.BackgroundImage = CType(resources.GetObject("bookDnBut.BackgroundImage"), System.Drawing.Image)
        Me.bookDnBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bookDnBut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.bookDnBut.FlatAppearance.BorderSize = 0
        Me.bookDnBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.bookDnBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.bookDnBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bookDnBut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.bookDnBut.Location = New System.Drawing.Point(538, 408)
        Me.bookDnBut.Name = "bookDnBut"
        Me.bookDnBut.Size = New System.Drawing.Size(36, 36)
        Me.bookDnBut.TabIndex = 13
        Me.bookDnBut.Tag = "Click to go Down 1 Invoice Book"
        Me.bookDnBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.bookDnBut.UseVisualStyleBackColor = False
        '
        'listAllInvBut
        '
        Me.listAllInvBut.BackColor = System.Drawing.Color.Transparent
        Me.listAllInvBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.listAllInvBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.listAllInvBut.FlatAppearance.BorderSize = 0
        Me.listAllInvBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.listAllInvBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.listAllInvBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.listAllInvBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listAllInvBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.listAllInvBut.Image = CType(resources.GetObject("listAllInvBut.Image"), System.Drawing.Image)
        Me.listAllInvBut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.listAllInvBut.Location = New System.Drawing.Point(612, 95)
        Me.listAllInvBut.Name = "listAllInvBut"
        Me.listAllInvBut.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.listAllInvBut.Size = New System.Drawing.Size(278, 47)
        Me.listAllInvBut.TabIndex = 7
        Me.listAllInvBut.Tag = "Click to List All Invoices"
        Me.listAllInvBut.Text = "    &8  Quick List All Invoices"
        Me.listAllInvBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.listAllInvBut.UseVisualStyleBackColor = False
        '
        'PreBox
        '
        Me.PreBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.PreBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PreBox.Location = New System.Drawing.Point(446, 404)
        Me.PreBox.MaxLength = 1
        Me.PreBox.Name = "PreBox"
        Me.PreBox.Size = New System.Drawing.Size(41, 38)
        Me.PreBox.TabIndex = 15
        Me.PreBox.Tag = "Click to Change Invoice Book Prefix"
        Me.PreBox.Text = "A"
        Me.PreBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'flash
        '
        Me.flash.BackColor = System.Drawing.Color.Transparent
        Me.flash.BackgroundImage = CType(resources.GetObject("flash.BackgroundImage"), System.Drawing.Image)
        Me.flash.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.flash.Enabled = False
        Me.flash.Location = New System.Drawing.Point(344, 68)
        Me.flash.Name = "flash"
        Me.flash.Size = New System.Drawing.Size(111, 108)
        Me.flash.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.flash.TabIndex = 29
        Me.flash.TabStop = False
        Me.flash.Visible = False
        '
        'BookLabel
        '
        Me.BookLabel.BackColor = System.Drawing.Color.Transparent
        Me.BookLabel.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BookLabel.ForeColor = System.Drawing.Color.SaddleBrown
        Me.BookLabel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BookLabel.Location = New System.Drawing.Point(352, 406)
        Me.BookLabel.Name = "BookLabel"
        Me.BookLabel.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.BookLabel.Size = New System.Drawing.Size(142, 40)
        Me.BookLabel.TabIndex = 2
        Me.BookLabel.Tag = "shows current month you are working in"
        Me.BookLabel.Text = " Book = "
        Me.BookLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BookLabel.UseCompatibleTextRendering = True
        '
        'loadedLabel
        '
        Me.loadedLabel.BackColor = System.Drawing.Color.Transparent
        Me.loadedLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.loadedLabel.ForeColor = System.Drawing.Color.SaddleBrown
        Me.loadedLabel.Location = New System.Drawing.Point(338, 372)
        Me.loadedLabel.Name = "loadedLabel"
        Me.loadedLabel.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.loadedLabel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.loadedLabel.Size = New System.Drawing.Size(171, 24)
        Me.loadedLabel.TabIndex = 3
        Me.loadedLabel.Tag = "Shows the number of Invoices in the currently selected Book"
        Me.loadedLabel.Text = "Last Invoice   00"
        Me.loadedLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.loadedLabel.UseCompatibleTextRendering = True
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Transparent
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(37, 296)
        Me.Button1.Name = "Button1"
        Me.Button1.Padding = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.Button1.Size = New System.Drawing.Size(278, 47)
        Me.Button1.TabIndex = 4
        Me.Button1.Tag = "Click to Load the Last Invoice in the Book."
        Me.Button1.Text = "    &5  Load Last Invoice in Book"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button1.UseVisualStyleBackColor = False
        '
        'jobBut
        '
        Me.jobBut.BackColor = System.Drawing.Color.Transparent
        Me.jobBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.jobBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.jobBut.FlatAppearance.BorderSize = 0
        Me.jobBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.jobBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.jobBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.jobBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.jobBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.jobBut.Image = CType(resources.GetObject("jobBut.Image"), System.Drawing.Image)
        Me.jobBut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.jobBut.Location = New System.Drawing.Point(612, 299)
        Me.jobBut.Name = "jobBut"
        Me.jobBut.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.jobBut.Size = New System.Drawing.Size(278, 47)
        Me.jobBut.TabIndex = 10
        Me.jobBut.Tag = "Click to load the Job Schedule Manager"
        Me.jobBut.Text = "   &J  Load Job Schedule Manager"
        Me.jobBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.jobBut.UseVisualStyleBackColor = False
        '
        'lastinvbut
        '
        Me.lastinvbut.BackColor = System.Drawing.Color.Transparent
        Me.lastinvbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.lastinvbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.lastinvbut.FlatAppearance.BorderSize = 0
        Me.lastinvbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.lastinvbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.lastinvbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lastinvbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lastinvbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lastinvbut.Image = CType(resources.GetObject("lastinvbut.Image"), System.Drawing.Image)
        Me.lastinvbut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lastinvbut.Location = New System.Drawing.Point(37, 246)
        Me.lastinvbut.Name = "lastinvbut"
        Me.lastinvbut.Padding = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.lastinvbut.Size = New System.Drawing.Size(278, 47)
        Me.lastinvbut.TabIndex = 3
        Me.lastinvbut.Tag = "Click to load the last invoice that was edited.  Note click the big picture to se" &
    "e last in book. "
        Me.lastinvbut.Text = "   &4  Load / Show Last Invoice Edited  "
        Me.lastinvbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.lastinvbut.UseVisualStyleBackColor = False
        '
        'servDueBut
        '
        Me.servDueBut.BackColor = System.Drawing.Color.Transparent
        Me.servDueBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.servDueBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.servDueBut.FlatAppearance.BorderSize = 0
        Me.servDueBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.servDueBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.servDueBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.servDueBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.servDueBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.servDueBut.Image = CType(resources.GetObject("servDueBut.Image"), System.Drawing.Image)
        Me.servDueBut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.servDueBut.Location = New System.Drawing.Point(612, 250)
        Me.servDueBut.Name = "servDueBut"
        Me.servDueBut.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.servDueBut.Size = New System.Drawing.Size(278, 47)
        Me.servDueBut.TabIndex = 9
        Me.servDueBut.Tag = "Click to list Customer that need to be serviced"
        Me.servDueBut.Text = "    &0  Customer Servicing Module "
        Me.servDueBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.servDueBut.UseVisualStyleBackColor = False
        '
        'copyBut
        '
        Me.copyBut.BackColor = System.Drawing.Color.Transparent
        Me.copyBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.copyBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.copyBut.FlatAppearance.BorderSize = 0
        Me.copyBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.copyBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.copyBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.copyBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.copyBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.copyBut.Image = CType(resources.GetObject("copyBut.Image"), System.Drawing.Image)
        Me.copyBut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.copyBut.Location = New System.Drawing.Point(37, 95)
        Me.copyBut.Name = "copyBut"
        Me.copyBut.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.copyBut.Size = New System.Drawing.Size(278, 47)
        Me.copyBut.TabIndex = 1
        Me.copyBut.Tag = "Click to Copy an old Invoice to make a new Invoice the same"
        Me.copyBut.Text = "   &2  Copy a to Make a New Invoice"
        Me.copyBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.copyBut.UseVisualStyleBackColor = False
        '
        'loadoldBut
        '
        Me.loadoldBut.BackColor = System.Drawing.Color.Transparent
        Me.loadoldBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.loadoldBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.loadoldBut.FlatAppearance.BorderSize = 0
        Me.loadoldBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.loadoldBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.loadoldBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.loadoldBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.loadoldBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.loadoldBut.Image = CType(resources.GetObject("loadoldBut.Image"), System.Drawing.Image)
        Me.loadoldBut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.loadoldBut.Location = New System.Drawing.Point(37, 196)
        Me.loadoldBut.Name = "loadoldBut"
        Me.loadoldBut.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.loadoldBut.Size = New System.Drawing.Size(278, 47)
        Me.loadoldBut.TabIndex = 2
        Me.loadoldBut.Tag = "Click to Load an old invoice by number"
        Me.loadoldBut.Text = "   &3  Load an old Invoice by Number"
        Me.loadoldBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.loadoldBut.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label10.Location = New System.Drawing.Point(922, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(2, 577)
        Me.Label10.TabIndex = 28
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label11.Location = New System.Drawing.Point(2, 577)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(922, 2)
        Me.Label11.TabIndex = 27
        '
        'Label8
        '
        Me.Label8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(181, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(744, 2)
        Me.Label8.TabIndex = 26
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label9.Location = New System.Drawing.Point(0, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(2, 579)
        Me.Label9.TabIndex = 25
        '
        'mainExitbut
        '
        Me.mainExitbut.BackColor = System.Drawing.Color.Transparent
        Me.mainExitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.mainExitbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.mainExitbut.FlatAppearance.BorderSize = 0
        Me.mainExitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.mainExitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.mainExitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mainExitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mainExitbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.mainExitbut.Image = CType(resources.GetObject("mainExitbut.Image"), System.Drawing.Image)
        Me.mainExitbut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.mainExitbut.Location = New System.Drawing.Point(612, 399)
        Me.mainExitbut.Name = "mainExitbut"
        Me.mainExitbut.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.mainExitbut.Size = New System.Drawing.Size(278, 47)
        Me.mainExitbut.TabIndex = 11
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
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
