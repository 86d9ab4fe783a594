Partial Class InvTopForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InvTopForm))
        Me.invBotPanel = New System.Windows.Forms.Panel()
        Me.FormExitBut = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.namebox = New System.Windows.Forms.TextBox()
        Me.toppanel = New System.Windows.Forms.Panel()
        Me.topbutpanel = New System.Windows.Forms.Panel()
        Me.helpBut = New System.Windows.Forms.Button()
        Me.tmaxbut = New System.Windows.Forms.Button()
        Me.texitbut = New System.Windows.Forms.Button()
        Me.Tminbut = New System.Windows.Forms.Button()
        Me.toplabel = New System.Windows.Forms.Label()
        Me.botpanel = New System.Windows.Forms.Panel()
        Me.helpbox = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.viewBut = New System.Windows.Forms.Button()
        Me.editBut = New System.Windows.Forms.Button()
        Me.StockBut = New System.Windows.Forms.Button()
        Me.EditTopPanel = New System.Windows.Forms.Panel()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.ListSizeSmBut = New System.Windows.Forms.Button()
        Me.ScanBox = New System.Windows.Forms.TextBox()
        Me.OkScanBut = New System.Windows.Forms.Button()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.FindCk = New System.Windows.Forms.RadioButton()
        Me.ScanCk = New System.Windows.Forms.RadioButton()
        Me.PartsList = New System.Windows.Forms.ListView()
        Me.recnum = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Part = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.des = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Price = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.catalogue = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ListSizeLgBut = New System.Windows.Forms.Button()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.fileBox = New System.Windows.Forms.TextBox()
        Me.RefindCK = New System.Windows.Forms.RadioButton()
        Me.partnumCk = New System.Windows.Forms.CheckBox()
        Me.descripCk = New System.Windows.Forms.CheckBox()
        Me.catalogCk = New System.Windows.Forms.CheckBox()
        Me.groupCk = New System.Windows.Forms.CheckBox()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.noteCk = New System.Windows.Forms.CheckBox()
        Me.StockPanel = New System.Windows.Forms.Panel()
        Me.StatPanel = New System.Windows.Forms.Panel()
        Me.PaidCk = New System.Windows.Forms.RadioButton()
        Me.InvCk = New System.Windows.Forms.RadioButton()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.firstBox = New System.Windows.Forms.TextBox()
        Me.contactBox = New System.Windows.Forms.TextBox()
        Me.BOrderCk = New System.Windows.Forms.RadioButton()
        Me.LaybuyCk = New System.Windows.Forms.RadioButton()
        Me.EstCk = New System.Windows.Forms.RadioButton()
        Me.QuoteCk = New System.Windows.Forms.RadioButton()
        Me.JobCk = New System.Windows.Forms.RadioButton()
        Me.HireCk = New System.Windows.Forms.RadioButton()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.PhBox = New System.Windows.Forms.TextBox()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.CityBox = New System.Windows.Forms.TextBox()
        Me.addBox = New System.Windows.Forms.TextBox()
        Me.PostBox = New System.Windows.Forms.TextBox()
        Me.MobBox = New System.Windows.Forms.TextBox()
        Me.FaxBox = New System.Windows.Forms.TextBox()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.JobL = New System.Windows.Forms.Label()
        Me.OrdBox = New System.Windows.Forms.TextBox()
        Me.CodeBox = New System.Windows.Forms.TextBox()
        Me.SpareBox = New System.Windows.Forms.TextBox()
        Me.OrderL = New System.Windows.Forms.Label()
        Me.SpareL = New System.Windows.Forms.Label()
        Me.CodeL = New System.Windows.Forms.Label()
        Me.CrDateBox = New System.Windows.Forms.TextBox()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.ABNBox = New System.Windows.Forms.TextBox()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.jobBox = New System.Windows.Forms.TextBox()
        Me.RateBox = New System.Windows.Forms.TextBox()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.TermBox = New System.Windows.Forms.TextBox()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.AgeBox = New System.Windows.Forms.TextBox()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.YearBox = New System.Windows.Forms.TextBox()
        Me.MonBox = New System.Windows.Forms.TextBox()
        Me.DayBox = New System.Windows.Forms.TextBox()
        Me.StaffBox = New System.Windows.Forms.TextBox()
        Me.salespL = New System.Windows.Forms.Label()
        Me.invnumLabel = New System.Windows.Forms.Label()
        Me.YesEmailedCk = New System.Windows.Forms.CheckBox()
        Me.YesPrintedCk = New System.Windows.Forms.CheckBox()
        Me.TotalsPanel = New System.Windows.Forms.Panel()
        Me.EditButPanel = New System.Windows.Forms.Panel()
        Me.ViewButPanel = New System.Windows.Forms.Panel()
        Me.InvTotLabel = New System.Windows.Forms.Label()
        Me.PartPaidLabel = New System.Windows.Forms.Label()
        Me.TotMarkLabel = New System.Windows.Forms.Label()
        Me.labCostLabel = New System.Windows.Forms.Label()
        Me.ExTaxTotLabel = New System.Windows.Forms.Label()
        Me.partmarkLabel = New System.Windows.Forms.Label()
        Me.LabMarkLabel = New System.Windows.Forms.Label()
        Me.LabSellLabel = New System.Windows.Forms.Label()
        Me.partsellLabel = New System.Windows.Forms.Label()
        Me.pointsLabel = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.InvDnBut = New System.Windows.Forms.Button()
        Me.InvUpBut = New System.Windows.Forms.Button()
        Me.NewBut = New System.Windows.Forms.Button()
        Me.copyBut = New System.Windows.Forms.Button()
        Me.invDocVBut = New System.Windows.Forms.Button()
        Me.loadoldBut = New System.Windows.Forms.Button()
        Me.EmailBut = New System.Windows.Forms.Button()
        Me.PayInvBut = New System.Windows.Forms.Button()
        Me.viewTotBut = New System.Windows.Forms.Button()
        Me.PrnAllBut = New System.Windows.Forms.Button()
        Me.PrnBut = New System.Windows.Forms.Button()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.ReturnBut = New System.Windows.Forms.Button()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.AccDocBut = New System.Windows.Forms.Button()
        Me.ServiceBut = New System.Windows.Forms.Button()
        Me.stock2But = New System.Windows.Forms.Button()
        Me.wrapBut = New System.Windows.Forms.Button()
        Me.updateBut = New System.Windows.Forms.Button()
        Me.replaceBut = New System.Windows.Forms.Button()
        Me.emailsaveBut = New System.Windows.Forms.Button()
        Me.VTotBut = New System.Windows.Forms.Button()
        Me.InvDocBut = New System.Windows.Forms.Button()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.FindOPTPanel = New System.Windows.Forms.Panel()
        Me.AskPriceCk = New System.Windows.Forms.CheckBox()
        Me.askQutCk = New System.Windows.Forms.CheckBox()
        Me.AskDisCk = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TradeCk = New System.Windows.Forms.RadioButton()
        Me.BulkCk = New System.Windows.Forms.RadioButton()
        Me.WholeCk = New System.Windows.Forms.RadioButton()
        Me.RetailCk = New System.Windows.Forms.RadioButton()
        Me.rateLabel = New System.Windows.Forms.Label()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.ScanFindLabel = New System.Windows.Forms.Label()
        Me.SaveBut = New System.Windows.Forms.Button()
        Me.prnSavBut = New System.Windows.Forms.Button()
        Me.SavefindsetBut = New System.Windows.Forms.Button()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.stocklabel = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.DateLabel = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.PointListLabel = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.GroupLabel = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.binLabel = New System.Windows.Forms.Label()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.retailLabel = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.loadStockbookBut = New System.Windows.Forms.Button()
        Me.ExitStockBut = New System.Windows.Forms.Button()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.reloadBut = New System.Windows.Forms.Button()
        Me.TypeLabel = New System.Windows.Forms.Label()
        Me.Notepanel = New System.Windows.Forms.Panel()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.noteexitBut = New System.Windows.Forms.Button()
        Me.NotesBox = New System.Windows.Forms.TextBox()
        Me.showPictBut = New System.Windows.Forms.Button()
        Me.picturePanel = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PicttopPanel = New System.Windows.Forms.Panel()
        Me.picBut = New System.Windows.Forms.Button()
        Me.upPicBut = New System.Windows.Forms.Button()
        Me.maxpicBut = New System.Windows.Forms.Button()
        Me.dnpicbut = New System.Windows.Forms.Button()
        Me.exPicbut = New System.Windows.Forms.Button()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.spellBut = New System.Windows.Forms.Button()
        Me.noteBut = New System.Windows.Forms.Button()
        Me.C1Spell1 = New C1.Win.C1Spell.C1Spell()
        Me.spellnoteBut = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.pointTxtBox = New System.Windows.Forms.TextBox()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.CEmailBut = New System.Windows.Forms.Button()
        Me.HotKeyPanel = New System.Windows.Forms.Panel()
        Me.b1 = New System.Windows.Forms.Button()
        Me.b33 = New System.Windows.Forms.Button()
        Me.b25 = New System.Windows.Forms.Button()
        Me.b17 = New System.Windows.Forms.Button()
        Me.b9 = New System.Windows.Forms.Button()
        Me.b7 = New System.Windows.Forms.Button()
        Me.b6 = New System.Windows.Forms.Button()
        Me.b5 = New System.Windows.Forms.Button()
        Me.b4 = New System.Windows.Forms.Button()
        Me.b3 = New System.Windows.Forms.Button()
        Me.b2 = New System.Windows.Forms.Button()
        Me.m4 = New System.Windows.Forms.Button()
        Me.m3 = New System.Windows.Forms.Button()
        Me.m2 = New System.Windows.Forms.Button()
        Me.m1 = New System.Windows.Forms.Button()
        Me.HotkeyExit = New System.Windows.Forms.Button()
        Me.b8 = New System.Windows.Forms.Button()
        Me.b40 = New System.Windows.Forms.Button()
        Me.b39 = New System.Windows.Forms.Button()
        Me.b38 = New System.Windows.Forms.Button()
        Me.b37 = New System.Windows.Forms.Button()
        Me.b36 = New System.Windows.Forms.Button()
        Me.b35 = New System.Windows.Forms.Button()
        Me.b34 = New System.Windows.Forms.Button()
        Me.b32 = New System.Windows.Forms.Button()
        Me.b31 = New System.Windows.Forms.Button()
        Me.b30 = New System.Windows.Forms.Button()
        Me.b29 = New System.Windows.Forms.Button()
        Me.b28 = New System.Windows.Forms.Button()
        Me.b27 = New System.Windows.Forms.Button()
        Me.b26 = New System.Windows.Forms.Button()
        Me.b24 = New System.Windows.Forms.Button()
        Me.b23 = New System.Windows.Forms.Button()
        Me.b22 = New System.Windows.Forms.Button()
        Me.b21 = New System.Windows.Forms.Button()
        Me.b20 = New System.Windows.Forms.Button()
        Me.b19 = New System.Windows.Forms.Button()
        Me.b18 = New System.Windows.Forms.Button()
        Me.b16 = New System.Windows.Forms.Button()
        Me.b15 = New System.Windows.Forms.Button()
        Me.b14 = New System.Windows.Forms.Button()
        Me.b13 = New System.Windows.Forms.Button()
        Me.b12 = New System.Windows.Forms.Button()
        Me.b11 = New System.Windows.Forms.Button()
        Me.b10 = New System.Windows.Forms.Button()
        Me.hotkeyBut = New System.Windows.Forms.Button()
        Me.pay2but = New System.Windows.Forms.Button()
        Me.hotkeyCk = New System.Windows.Forms.CheckBox()
        Me.listfullCk = New System.Windows.Forms.CheckBox()
        Me.scanbackCk = New System.Windows.Forms.CheckBox()
        Me.Timebox = New System.Windows.Forms.TextBox()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.emailPanel = New System.Windows.Forms.Panel()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TextBox401 = New System.Windows.Forms.TextBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.GrPan = New System.Windows.Forms.Panel()
        Me.BrPan = New System.Windows.Forms.Panel()
        Me.OrPan = New System.Windows.Forms.Panel()
        Me.collateCk = New System.Windows.Forms.CheckBox()
        Me.marktag = New System.Windows.Forms.Label()
        Me.marktagCk = New System.Windows.Forms.CheckBox()
        Me.notaxCk = New System.Windows.Forms.CheckBox()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.PEditBut = New System.Windows.Forms.Button()
        Me.PAddBut = New System.Windows.Forms.Button()
        Me.BarOr = New System.Windows.Forms.Panel()
        Me.barBr = New System.Windows.Forms.Panel()
        Me.barGr = New System.Windows.Forms.Panel()
        Me.pdaBox = New System.Windows.Forms.ComboBox()
        Me.jobStatCombo = New System.Windows.Forms.ComboBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.AddressCombo = New System.Windows.Forms.ComboBox()
        Me.serviceBox = New System.Windows.Forms.TextBox()
        Me.serviceLabel = New System.Windows.Forms.Label()
        Me.picShowCk = New System.Windows.Forms.CheckBox()
        Me.contactsBut = New System.Windows.Forms.Button()
        Me.contactNumbox = New System.Windows.Forms.TextBox()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.scrollPanel = New System.Windows.Forms.Panel()
        Me.PDnBut = New System.Windows.Forms.Button()
        Me.PUpBut = New System.Windows.Forms.Button()
        Me.DnBut = New System.Windows.Forms.Button()
        Me.upBut = New System.Windows.Forms.Button()
        Me.taxck = New System.Windows.Forms.CheckBox()
        Me.ehrsBox = New System.Windows.Forms.TextBox()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.emailbox = New System.Windows.Forms.Button()
        Me.FileListBox1 = New System.Windows.Forms.ListBox()
        Me.FindwebBut = New System.Windows.Forms.Button()
        Me.MapBut1 = New System.Windows.Forms.Button()
        Me.colbut = New System.Windows.Forms.Button()
        Me.colPanel = New System.Windows.Forms.Panel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.blkbut = New System.Windows.Forms.RadioButton()
        Me.C8Ck = New System.Windows.Forms.RadioButton()
        Me.C7Ck = New System.Windows.Forms.RadioButton()
        Me.C6Ck = New System.Windows.Forms.RadioButton()
        Me.C5Ck = New System.Windows.Forms.RadioButton()
        Me.C4Ck = New System.Windows.Forms.RadioButton()
        Me.C3Ck = New System.Windows.Forms.RadioButton()
        Me.C2Ck = New System.Windows.Forms.RadioButton()
        Me.TaxTotLabel = New System.Windows.Forms.Label()
        Me.OStandingLabel = New System.Windows.Forms.Label()
        Me.partscostLabel = New System.Windows.Forms.Label()
        Me.c1Ck = New System.Windows.Forms.RadioButton()
        Me.C0Ck = New System.Windows.Forms.RadioButton()
        Me.colorLable = New System.Windows.Forms.Label()
        Me.WordRapCk = New System.Windows.Forms.CheckBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox81 = New System.Windows.Forms.TextBox()
        Me.TextBox161 = New System.Windows.Forms.TextBox()
        Me.TextBox241 = New System.Windows.Forms.TextBox()
        Me.TextBox321 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox82 = New System.Windows.Forms.TextBox()
        Me.TextBox162 = New System.Windows.Forms.TextBox()
        Me.TextBox242 = New System.Windows.Forms.TextBox()
        Me.TextBox322 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox83 = New System.Windows.Forms.TextBox()
        Me.TextBox163 = New System.Windows.Forms.TextBox()
        Me.TextBox243 = New System.Windows.Forms.TextBox()
        Me.TextBox323 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox84 = New System.Windows.Forms.TextBox()
        Me.TextBox164 = New System.Windows.Forms.TextBox()
        Me.TextBox244 = New System.Windows.Forms.TextBox()
        Me.TextBox324 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox85 = New System.Windows.Forms.TextBox()
        Me.TextBox165 = New System.Windows.Forms.TextBox()
        Me.TextBox245 = New System.Windows.Forms.TextBox()
        Me.TextBox325 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox86 = New System.Windows.Forms.TextBox()
        Me.TextBox166 = New System.Windows.Forms.TextBox()
        Me.TextBox246 = New System.Windows.Forms.TextBox()
        Me.TextBox326 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox87 = New System.Windows.Forms.TextBox()
        Me.TextBox167 = New System.Windows.Forms.TextBox()
        Me.TextBox247 = New System.Windows.Forms.TextBox()
        Me.TextBox327 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox88 = New System.Windows.Forms.TextBox()
        Me.TextBox168 = New System.Windows.Forms.TextBox()
        Me.TextBox248 = New System.Windows.Forms.TextBox()
        Me.TextBox328 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox89 = New System.Windows.Forms.TextBox()
        Me.TextBox169 = New System.Windows.Forms.TextBox()
        Me.TextBox249 = New System.Windows.Forms.TextBox()
        Me.TextBox329 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox90 = New System.Windows.Forms.TextBox()
        Me.TextBox170 = New System.Windows.Forms.TextBox()
        Me.TextBox250 = New System.Windows.Forms.TextBox()
        Me.TextBox330 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox91 = New System.Windows.Forms.TextBox()
        Me.TextBox171 = New System.Windows.Forms.TextBox()
        Me.TextBox251 = New System.Windows.Forms.TextBox()
        Me.TextBox331 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox92 = New System.Windows.Forms.TextBox()
        Me.TextBox172 = New System.Windows.Forms.TextBox()
        Me.TextBox252 = New System.Windows.Forms.TextBox()
        Me.TextBox332 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox93 = New System.Windows.Forms.TextBox()
        Me.TextBox173 = New System.Windows.Forms.TextBox()
        Me.TextBox253 = New System.Windows.Forms.TextBox()
        Me.TextBox333 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox94 = New System.Windows.Forms.TextBox()
        Me.TextBox174 = New System.Windows.Forms.TextBox()
        Me.TextBox254 = New System.Windows.Forms.TextBox()
        Me.TextBox334 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox95 = New System.Windows.Forms.TextBox()
        Me.TextBox175 = New System.Windows.Forms.TextBox()
        Me.TextBox255 = New System.Windows.Forms.TextBox()
        Me.TextBox335 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.TextBox96 = New System.Windows.Forms.TextBox()
        Me.TextBox176 = New System.Windows.Forms.TextBox()
        Me.TextBox256 = New System.Windows.Forms.TextBox()
        Me.TextBox336 = New System.Windows.Forms.TextBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.TextBox97 = New System.Windows.Forms.TextBox()
        Me.TextBox177 = New System.Windows.Forms.TextBox()
        Me.TextBox257 = New System.Windows.Forms.TextBox()
        Me.TextBox337 = New System.Windows.Forms.TextBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBox98 = New System.Windows.Forms.TextBox()
        Me.TextBox178 = New System.Windows.Forms.TextBox()
        Me.TextBox258 = New System.Windows.Forms.TextBox()
        Me.TextBox338 = New System.Windows.Forms.TextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.TextBox99 = New System.Windows.Forms.TextBox()
        Me.TextBox179 = New System.Windows.Forms.TextBox()
        Me.TextBox259 = New System.Windows.Forms.TextBox()
        Me.TextBox339 = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.TextBox100 = New System.Windows.Forms.TextBox()
        Me.TextBox180 = New System.Windows.Forms.TextBox()
        Me.TextBox260 = New System.Windows.Forms.TextBox()
        Me.TextBox340 = New System.Windows.Forms.TextBox()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.TextBox101 = New System.Windows.Forms.TextBox()
        Me.TextBox181 = New System.Windows.Forms.TextBox()
        Me.TextBox261 = New System.Windows.Forms.TextBox()
        Me.TextBox341 = New System.Windows.Forms.TextBox()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.TextBox102 = New System.Windows.Forms.TextBox()
        Me.TextBox182 = New System.Windows.Forms.TextBox()
        Me.TextBox262 = New System.Windows.Forms.TextBox()
        Me.TextBox342 = New System.Windows.Forms.TextBox()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.TextBox103 = New System.Windows.Forms.TextBox()
        Me.TextBox183 = New System.Windows.Forms.TextBox()
        Me.TextBox263 = New System.Windows.Forms.TextBox()
        Me.TextBox343 = New System.Windows.Forms.TextBox()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.TextBox104 = New System.Windows.Forms.TextBox()
        Me.TextBox184 = New System.Windows.Forms.TextBox()
        Me.TextBox264 = New System.Windows.Forms.TextBox()
        Me.TextBox344 = New System.Windows.Forms.TextBox()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.TextBox105 = New System.Windows.Forms.TextBox()
        Me.TextBox185 = New System.Windows.Forms.TextBox()
        Me.TextBox265 = New System.Windows.Forms.TextBox()
        Me.TextBox345 = New System.Windows.Forms.TextBox()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.TextBox106 = New System.Windows.Forms.TextBox()
        Me.TextBox186 = New System.Windows.Forms.TextBox()
        Me.TextBox266 = New System.Windows.Forms.TextBox()
        Me.TextBox346 = New System.Windows.Forms.TextBox()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.TextBox107 = New System.Windows.Forms.TextBox()
        Me.TextBox187 = New System.Windows.Forms.TextBox()
        Me.TextBox267 = New System.Windows.Forms.TextBox()
        Me.TextBox347 = New System.Windows.Forms.TextBox()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.TextBox108 = New System.Windows.Forms.TextBox()
        Me.TextBox188 = New System.Windows.Forms.TextBox()
        Me.TextBox268 = New System.Windows.Forms.TextBox()
        Me.TextBox348 = New System.Windows.Forms.TextBox()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.TextBox109 = New System.Windows.Forms.TextBox()
        Me.TextBox189 = New System.Windows.Forms.TextBox()
        Me.TextBox269 = New System.Windows.Forms.TextBox()
        Me.TextBox349 = New System.Windows.Forms.TextBox()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.TextBox110 = New System.Windows.Forms.TextBox()
        Me.TextBox190 = New System.Windows.Forms.TextBox()
        Me.TextBox270 = New System.Windows.Forms.TextBox()
        Me.TextBox350 = New System.Windows.Forms.TextBox()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.TextBox111 = New System.Windows.Forms.TextBox()
        Me.TextBox191 = New System.Windows.Forms.TextBox()
        Me.TextBox271 = New System.Windows.Forms.TextBox()
        Me.TextBox351 = New System.Windows.Forms.TextBox()
        Me.TextBox32 = New System.Windows.Forms.TextBox()
        Me.TextBox112 = New System.Windows.Forms.TextBox()
        Me.TextBox192 = New System.Windows.Forms.TextBox()
        Me.TextBox272 = New System.Windows.Forms.TextBox()
        Me.TextBox352 = New System.Windows.Forms.TextBox()
        Me.TextBox33 = New System.Windows.Forms.TextBox()
        Me.TextBox113 = New System.Windows.Forms.TextBox()
        Me.TextBox193 = New System.Windows.Forms.TextBox()
        Me.TextBox273 = New System.Windows.Forms.TextBox()
        Me.TextBox353 = New System.Windows.Forms.TextBox()
        Me.TextBox34 = New System.Windows.Forms.TextBox()
        Me.TextBox114 = New System.Windows.Forms.TextBox()
        Me.TextBox194 = New System.Windows.Forms.TextBox()
        Me.TextBox274 = New System.Windows.Forms.TextBox()
        Me.TextBox354 = New System.Windows.Forms.TextBox()
        Me.TextBox35 = New System.Windows.Forms.TextBox()
        Me.TextBox115 = New System.Windows.Forms.TextBox()
        Me.TextBox195 = New System.Windows.Forms.TextBox()
        Me.TextBox275 = New System.Windows.Forms.TextBox()
        Me.TextBox355 = New System.Windows.Forms.TextBox()
        Me.TextBox36 = New System.Windows.Forms.TextBox()
        Me.TextBox116 = New System.Windows.Forms.TextBox()
        Me.TextBox196 = New System.Windows.Forms.TextBox()
        Me.TextBox276 = New System.Windows.Forms.TextBox()
        Me.TextBox356 = New System.Windows.Forms.TextBox()
        Me.TextBox37 = New System.Windows.Forms.TextBox()
        Me.TextBox117 = New System.Windows.Forms.TextBox()
        Me.TextBox197 = New System.Windows.Forms.TextBox()
        Me.TextBox277 = New System.Windows.Forms.TextBox()
        Me.TextBox357 = New System.Windows.Forms.TextBox()
        Me.TextBox38 = New System.Windows.Forms.TextBox()
        Me.TextBox118 = New System.Windows.Forms.TextBox()
        Me.TextBox198 = New System.Windows.Forms.TextBox()
        Me.TextBox278 = New System.Windows.Forms.TextBox()
        Me.TextBox358 = New System.Windows.Forms.TextBox()
        Me.TextBox39 = New System.Windows.Forms.TextBox()
        Me.TextBox119 = New System.Windows.Forms.TextBox()
        Me.TextBox199 = New System.Windows.Forms.TextBox()
        Me.TextBox279 = New System.Windows.Forms.TextBox()
        Me.TextBox359 = New System.Windows.Forms.TextBox()
        Me.TextBox40 = New System.Windows.Forms.TextBox()
        Me.TextBox120 = New System.Windows.Forms.TextBox()
        Me.TextBox200 = New System.Windows.Forms.TextBox()
        Me.TextBox280 = New System.Windows.Forms.TextBox()
        Me.TextBox360 = New System.Windows.Forms.TextBox()
        Me.TextBox41 = New System.Windows.Forms.TextBox()
        Me.TextBox121 = New System.Windows.Forms.TextBox()
        Me.TextBox201 = New System.Windows.Forms.TextBox()
        Me.TextBox281 = New System.Windows.Forms.TextBox()
        Me.TextBox361 = New System.Windows.Forms.TextBox()
        Me.TextBox42 = New System.Windows.Forms.TextBox()
        Me.TextBox122 = New System.Windows.Forms.TextBox()
        Me.TextBox202 = New System.Windows.Forms.TextBox()
        Me.TextBox282 = New System.Windows.Forms.TextBox()
        Me.TextBox362 = New System.Windows.Forms.TextBox()
        Me.TextBox43 = New System.Windows.Forms.TextBox()
        Me.TextBox123 = New System.Windows.Forms.TextBox()
        Me.TextBox203 = New System.Windows.Forms.TextBox()
        Me.TextBox283 = New System.Windows.Forms.TextBox()
        Me.TextBox363 = New System.Windows.Forms.TextBox()
        Me.TextBox44 = New System.Windows.Forms.TextBox()
        Me.TextBox124 = New System.Windows.Forms.TextBox()
        Me.TextBox204 = New System.Windows.Forms.TextBox()
        Me.TextBox284 = New System.Windows.Forms.TextBox()
        Me.TextBox364 = New System.Windows.Forms.TextBox()
        Me.TextBox45 = New System.Windows.Forms.TextBox()
        Me.TextBox125 = New System.Windows.Forms.TextBox()
        Me.TextBox205 = New System.Windows.Forms.TextBox()
        Me.TextBox285 = New System.Windows.Forms.TextBox()
        Me.TextBox365 = New System.Windows.Forms.TextBox()
        Me.TextBox46 = New System.Windows.Forms.TextBox()
        Me.TextBox126 = New System.Windows.Forms.TextBox()
        Me.TextBox206 = New System.Windows.Forms.TextBox()
        Me.TextBox286 = New System.Windows.Forms.TextBox()
        Me.TextBox366 = New System.Windows.Forms.TextBox()
        Me.TextBox47 = New System.Windows.Forms.TextBox()
        Me.TextBox127 = New System.Windows.Forms.TextBox()
        Me.TextBox207 = New System.Windows.Forms.TextBox()
        Me.TextBox287 = New System.Windows.Forms.TextBox()
        Me.TextBox367 = New System.Windows.Forms.TextBox()
        Me.TextBox48 = New System.Windows.Forms.TextBox()
        Me.TextBox128 = New System.Windows.Forms.TextBox()
        Me.TextBox208 = New System.Windows.Forms.TextBox()
        Me.TextBox288 = New System.Windows.Forms.TextBox()
        Me.TextBox368 = New System.Windows.Forms.TextBox()
        Me.TextBox49 = New System.Windows.Forms.TextBox()
        Me.TextBox129 = New System.Windows.Forms.TextBox()
        Me.TextBox209 = New System.Windows.Forms.TextBox()
        Me.TextBox289 = New System.Windows.Forms.TextBox()
        Me.TextBox369 = New System.Windows.Forms.TextBox()
        Me.TextBox50 = New System.Windows.Forms.TextBox()
        Me.TextBox130 = New System.Windows.Forms.TextBox()
        Me.TextBox210 = New System.Windows.Forms.TextBox()
        Me.TextBox290 = New System.Windows.Forms.TextBox()
        Me.TextBox370 = New System.Windows.Forms.TextBox()
        Me.TextBox51 = New System.Windows.Forms.TextBox()
        Me.TextBox131 = New System.Windows.Forms.TextBox()
        Me.TextBox211 = New System.Windows.Forms.TextBox()
        Me.TextBox291 = New System.Windows.Forms.TextBox()
        Me.TextBox371 = New System.Windows.Forms.TextBox()
        Me.TextBox52 = New System.Windows.Forms.TextBox()
        Me.TextBox132 = New System.Windows.Forms.TextBox()
        Me.TextBox212 = New System.Windows.Forms.TextBox()
        Me.TextBox292 = New System.Windows.Forms.TextBox()
        Me.TextBox372 = New System.Windows.Forms.TextBox()
        Me.TextBox53 = New System.Windows.Forms.TextBox()
        Me.TextBox133 = New System.Windows.Forms.TextBox()
        Me.TextBox213 = New System.Windows.Forms.TextBox()
        Me.TextBox293 = New System.Windows.Forms.TextBox()
        Me.TextBox373 = New System.Windows.Forms.TextBox()
        Me.TextBox54 = New System.Windows.Forms.TextBox()
        Me.TextBox134 = New System.Windows.Forms.TextBox()
        Me.TextBox214 = New System.Windows.Forms.TextBox()
        Me.TextBox294 = New System.Windows.Forms.TextBox()
        Me.TextBox374 = New System.Windows.Forms.TextBox()
        Me.TextBox55 = New System.Windows.Forms.TextBox()
        Me.TextBox135 = New System.Windows.Forms.TextBox()
        Me.TextBox215 = New System.Windows.Forms.TextBox()
        Me.TextBox295 = New System.Windows.Forms.TextBox()
        Me.TextBox375 = New System.Windows.Forms.TextBox()
        Me.TextBox56 = New System.Windows.Forms.TextBox()
        Me.TextBox136 = New System.Windows.Forms.TextBox()
        Me.TextBox216 = New System.Windows.Forms.TextBox()
        Me.TextBox296 = New System.Windows.Forms.TextBox()
        Me.TextBox376 = New System.Windows.Forms.TextBox()
        Me.TextBox57 = New System.Windows.Forms.TextBox()
        Me.TextBox137 = New System.Windows.Forms.TextBox()
        Me.TextBox217 = New System.Windows.Forms.TextBox()
        Me.TextBox297 = New System.Windows.Forms.TextBox()
        Me.TextBox377 = New System.Windows.Forms.TextBox()
        Me.TextBox58 = New System.Windows.Forms.TextBox()
        Me.TextBox138 = New System.Windows.Forms.TextBox()
        Me.TextBox218 = New System.Windows.Forms.TextBox()
        Me.TextBox298 = New System.Windows.Forms.TextBox()
        Me.TextBox378 = New System.Windows.Forms.TextBox()
        Me.TextBox59 = New System.Windows.Forms.TextBox()
        Me.TextBox139 = New System.Windows.Forms.TextBox()
        Me.TextBox219 = New System.Windows.Forms.TextBox()
        Me.TextBox299 = New System.Windows.Forms.TextBox()
        Me.TextBox379 = New System.Windows.Forms.TextBox()
        Me.TextBox60 = New System.Windows.Forms.TextBox()
        Me.TextBox140 = New System.Windows.Forms.TextBox()
        Me.TextBox220 = New System.Windows.Forms.TextBox()
        Me.TextBox300 = New System.Windows.Forms.TextBox()
        Me.TextBox380 = New System.Windows.Forms.TextBox()
        Me.TextBox61 = New System.Windows.Forms.TextBox()
        Me.TextBox141 = New System.Windows.Forms.TextBox()
        Me.TextBox221 = New System.Windows.Forms.TextBox()
        Me.TextBox301 = New System.Windows.Forms.TextBox()
        Me.TextBox381 = New System.Windows.Forms.TextBox()
        Me.TextBox62 = New System.Windows.Forms.TextBox()
        Me.TextBox142 = New System.Windows.Forms.TextBox()
        Me.TextBox222 = New System.Windows.Forms.TextBox()
        Me.TextBox302 = New System.Windows.Forms.TextBox()
        Me.TextBox382 = New System.Windows.Forms.TextBox()
        Me.TextBox63 = New System.Windows.Forms.TextBox()
        Me.TextBox143 = New System.Windows.Forms.TextBox()
        Me.TextBox223 = New System.Windows.Forms.TextBox()
        Me.TextBox303 = New System.Windows.Forms.TextBox()
        Me.TextBox383 = New System.Windows.Forms.TextBox()
        Me.TextBox64 = New System.Windows.Forms.TextBox()
        Me.TextBox144 = New System.Windows.Forms.TextBox()
        Me.TextBox224 = New System.Windows.Forms.TextBox()
        Me.TextBox304 = New System.Windows.Forms.TextBox()
        Me.TextBox384 = New System.Windows.Forms.TextBox()
        Me.TextBox65 = New System.Windows.Forms.TextBox()
        Me.TextBox145 = New System.Windows.Forms.TextBox()
        Me.TextBox225 = New System.Windows.Forms.TextBox()
        Me.TextBox305 = New System.Windows.Forms.TextBox()
        Me.TextBox385 = New System.Windows.Forms.TextBox()
        Me.TextBox66 = New System.Windows.Forms.TextBox()
        Me.TextBox146 = New System.Windows.Forms.TextBox()
        Me.TextBox226 = New System.Windows.Forms.TextBox()
        Me.TextBox306 = New System.Windows.Forms.TextBox()
        Me.TextBox386 = New System.Windows.Forms.TextBox()
        Me.TextBox67 = New System.Windows.Forms.TextBox()
        Me.TextBox147 = New System.Windows.Forms.TextBox()
        Me.TextBox227 = New System.Windows.Forms.TextBox()
        Me.TextBox307 = New System.Windows.Forms.TextBox()
        Me.TextBox387 = New System.Windows.Forms.TextBox()
        Me.TextBox68 = New System.Windows.Forms.TextBox()
        Me.TextBox148 = New System.Windows.Forms.TextBox()
        Me.TextBox228 = New System.Windows.Forms.TextBox()
        Me.TextBox308 = New System.Windows.Forms.TextBox()
        Me.TextBox388 = New System.Windows.Forms.TextBox()
        Me.TextBox69 = New System.Windows.Forms.TextBox()
        Me.TextBox149 = New System.Windows.Forms.TextBox()
        Me.TextBox229 = New System.Windows.Forms.TextBox()
        Me.TextBox309 = New System.Windows.Forms.TextBox()
        Me.TextBox389 = New System.Windows.Forms.TextBox()
        Me.TextBox70 = New System.Windows.Forms.TextBox()
        Me.TextBox150 = New System.Windows.Forms.TextBox()
        Me.TextBox230 = New System.Windows.Forms.TextBox()
        Me.TextBox310 = New System.Windows.Forms.TextBox()
        Me.TextBox390 = New System.Windows.Forms.TextBox()
        Me.TextBox71 = New System.Windows.Forms.TextBox()
        Me.TextBox151 = New System.Windows.Forms.TextBox()
        Me.TextBox231 = New System.Windows.Forms.TextBox()
        Me.TextBox311 = New System.Windows.Forms.TextBox()
        Me.TextBox391 = New System.Windows.Forms.TextBox()
        Me.TextBox72 = New System.Windows.Forms.TextBox()
        Me.TextBox152 = New System.Windows.Forms.TextBox()
        Me.TextBox232 = New System.Windows.Forms.TextBox()
        Me.TextBox312 = New System.Windows.Forms.TextBox()
        Me.TextBox392 = New System.Windows.Forms.TextBox()
        Me.TextBox73 = New System.Windows.Forms.TextBox()
        Me.TextBox153 = New System.Windows.Forms.TextBox()
        Me.TextBox233 = New System.Windows.Forms.TextBox()
        Me.TextBox313 = New System.Windows.Forms.TextBox()
        Me.TextBox393 = New System.Windows.Forms.TextBox()
        Me.TextBox74 = New System.Windows.Forms.TextBox()
        Me.TextBox154 = New System.Windows.Forms.TextBox()
        Me.TextBox234 = New System.Windows.Forms.TextBox()
        Me.TextBox314 = New System.Windows.Forms.TextBox()
        Me.TextBox394 = New System.Windows.Forms.TextBox()
        Me.TextBox75 = New System.Windows.Forms.TextBox()
        Me.TextBox155 = New System.Windows.Forms.TextBox()
        Me.TextBox235 = New System.Windows.Forms.TextBox()
        Me.TextBox315 = New System.Windows.Forms.TextBox()
        Me.TextBox395 = New System.Windows.Forms.TextBox()
        Me.TextBox76 = New System.Windows.Forms.TextBox()
        Me.TextBox156 = New System.Windows.Forms.TextBox()
        Me.TextBox236 = New System.Windows.Forms.TextBox()
        Me.TextBox316 = New System.Windows.Forms.TextBox()
        Me.TextBox396 = New System.Windows.Forms.TextBox()
        Me.TextBox77 = New System.Windows.Forms.TextBox()
        Me.TextBox157 = New System.Windows.Forms.TextBox()
        Me.TextBox237 = New System.Windows.Forms.TextBox()
        Me.TextBox317 = New System.Windows.Forms.TextBox()
        Me.TextBox397 = New System.Windows.Forms.TextBox()
        Me.TextBox78 = New System.Windows.Forms.TextBox()
        Me.TextBox158 = New System.Windows.Forms.TextBox()
        Me.TextBox238 = New System.Windows.Forms.TextBox()
        Me.TextBox318 = New System.Windows.Forms.TextBox()
        Me.TextBox398 = New System.Windows.Forms.TextBox()
        Me.TextBox79 = New System.Windows.Forms.TextBox()
        Me.TextBox159 = New System.Windows.Forms.TextBox()
        Me.TextBox239 = New System.Windows.Forms.TextBox()
        Me.TextBox319 = New System.Windows.Forms.TextBox()
        Me.TextBox399 = New System.Windows.Forms.TextBox()
        Me.TextBox80 = New System.Windows.Forms.TextBox()
        Me.TextBox160 = New System.Windows.Forms.TextBox()
        Me.TextBox240 = New System.Windows.Forms.TextBox()
        Me.TextBox320 = New System.Windows.Forms.TextBox()
        Me.TextBox400 = New System.Windows.Forms.TextBox()
        Me.invBotPanel.SuspendLayout()
        Me.toppanel.SuspendLayout()
        Me.topbutpanel.SuspendLayout()
        Me.botpanel.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.EditTopPanel.SuspendLayout()
        Me.StockPanel.SuspendLayout()
        Me.StatPanel.SuspendLayout()
        Me.TotalsPanel.SuspendLayout()
        Me.EditButPanel.SuspendLayout()
        Me.ViewButPanel.SuspendLayout()
        Me.FindOPTPanel.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Notepanel.SuspendLayout()
        Me.picturePanel.SuspendLayout()
        Me.PicttopPanel.SuspendLayout()
        Me.HotKeyPanel.SuspendLayout()
        Me.emailPanel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GrPan.SuspendLayout()
        Me.BrPan.SuspendLayout()
        Me.OrPan.SuspendLayout()
        Me.BarOr.SuspendLayout()
        Me.barBr.SuspendLayout()
        Me.barGr.SuspendLayout()
        Me.scrollPanel.SuspendLayout()
        Me.colPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'invBotPanel
        '
        Me.invBotPanel.Controls.Add(Me.marktag)
        Me.invBotPanel.Controls.Add(Me.TextBox1)
        Me.invBotPanel.Controls.Add(Me.TextBox81)
        Me.invBotPanel.Controls.Add(Me.TextBox161)
        Me.invBotPanel.Controls.Add(Me.TextBox241)
        Me.invBotPanel.Controls.Add(Me.TextBox321)
        Me.invBotPanel.Controls.Add(Me.TextBox2)
        Me.invBotPanel.Controls.Add(Me.TextBox82)
        Me.invBotPanel.Controls.Add(Me.TextBox162)
        Me.invBotPanel.Controls.Add(Me.TextBox242)
        Me.invBotPanel.Controls.Add(Me.TextBox322)
        Me.invBotPanel.Controls.Add(Me.TextBox3)
        Me.invBotPanel.Controls.Add(Me.TextBox83)
        Me.invBotPanel.Controls.Add(Me.TextBox163)
        Me.invBotPanel.Controls.Add(Me.TextBox243)
        Me.invBotPanel.Controls.Add(Me.TextBox323)
        Me.invBotPanel.Controls.Add(Me.TextBox4)
        Me.invBotPanel.Controls.Add(Me.TextBox84)
        Me.invBotPanel.Controls.Add(Me.TextBox164)
        Me.invBotPanel.Controls.Add(Me.TextBox244)
        Me.invBotPanel.Controls.Add(Me.TextBox324)
        Me.invBotPanel.Controls.Add(Me.TextBox5)
        Me.invBotPanel.Controls.Add(Me.TextBox85)
        Me.invBotPanel.Controls.Add(Me.TextBox165)
        Me.invBotPanel.Controls.Add(Me.TextBox245)
        Me.invBotPanel.Controls.Add(Me.TextBox325)
        Me.invBotPanel.Controls.Add(Me.TextBox6)
        Me.invBotPanel.Controls.Add(Me.TextBox86)
        Me.invBotPanel.Controls.Add(Me.TextBox166)
        Me.invBotPanel.Controls.Add(Me.TextBox246)
        Me.invBotPanel.Controls.Add(Me.TextBox326)
        Me.invBotPanel.Controls.Add(Me.TextBox7)
        Me.invBotPanel.Controls.Add(Me.TextBox87)
        Me.invBotPanel.Controls.Add(Me.TextBox167)
        Me.invBotPanel.Controls.Add(Me.TextBox247)
        Me.invBotPanel.Controls.Add(Me.TextBox327)
        Me.invBotPanel.Controls.Add(Me.TextBox8)
        Me.invBotPanel.Controls.Add(Me.TextBox88)
        Me.invBotPanel.Controls.Add(Me.TextBox168)
        Me.invBotPanel.Controls.Add(Me.TextBox248)
        Me.invBotPanel.Controls.Add(Me.TextBox328)
        Me.invBotPanel.Controls.Add(Me.TextBox9)
        Me.invBotPanel.Controls.Add(Me.TextBox89)
        Me.invBotPanel.Controls.Add(Me.TextBox169)
        Me.invBotPanel.Controls.Add(Me.TextBox249)
        Me.invBotPanel.Controls.Add(Me.TextBox329)
        Me.invBotPanel.Controls.Add(Me.TextBox10)
        Me.invBotPanel.Controls.Add(Me.TextBox90)
        Me.invBotPanel.Controls.Add(Me.TextBox170)
        Me.invBotPanel.Controls.Add(Me.TextBox250)
        Me.invBotPanel.Controls.Add(Me.TextBox330)
        Me.invBotPanel.Controls.Add(Me.TextBox11)
        Me.invBotPanel.Controls.Add(Me.TextBox91)
        Me.invBotPanel.Controls.Add(Me.TextBox171)
        Me.invBotPanel.Controls.Add(Me.TextBox251)
        Me.invBotPanel.Controls.Add(Me.TextBox331)
        Me.invBotPanel.Controls.Add(Me.TextBox12)
        Me.invBotPanel.Controls.Add(Me.TextBox92)
        Me.invBotPanel.Controls.Add(Me.TextBox172)
        Me.invBotPanel.Controls.Add(Me.TextBox252)
        Me.invBotPanel.Controls.Add(Me.TextBox332)
        Me.invBotPanel.Controls.Add(Me.TextBox13)
        Me.invBotPanel.Controls.Add(Me.TextBox93)
        Me.invBotPanel.Controls.Add(Me.TextBox173)
        Me.invBotPanel.Controls.Add(Me.TextBox253)
        Me.invBotPanel.Controls.Add(Me.TextBox333)
        Me.invBotPanel.Controls.Add(Me.TextBox14)
        Me.invBotPanel.Controls.Add(Me.TextBox94)
        Me.invBotPanel.Controls.Add(Me.TextBox174)
        Me.invBotPanel.Controls.Add(Me.TextBox254)
        Me.invBotPanel.Controls.Add(Me.TextBox334)
        Me.invBotPanel.Controls.Add(Me.TextBox15)
        Me.invBotPanel.Controls.Add(Me.TextBox95)
        Me.invBotPanel.Controls.Add(Me.TextBox175)
        Me.invBotPanel.Controls.Add(Me.TextBox255)
        Me.invBotPanel.Controls.Add(Me.TextBox335)
        Me.invBotPanel.Controls.Add(Me.TextBox16)
        Me.invBotPanel.Controls.Add(Me.TextBox96)
        Me.invBotPanel.Controls.Add(Me.TextBox176)
        Me.invBotPanel.Controls.Add(Me.TextBox256)
        Me.invBotPanel.Controls.Add(Me.TextBox336)
        Me.invBotPanel.Controls.Add(Me.TextBox17)
        Me.invBotPanel.Controls.Add(Me.TextBox97)
        Me.invBotPanel.Controls.Add(Me.TextBox177)
        Me.invBotPanel.Controls.Add(Me.TextBox257)
        Me.invBotPanel.Controls.Add(Me.TextBox337)
        Me.invBotPanel.Controls.Add(Me.TextBox18)
        Me.invBotPanel.Controls.Add(Me.TextBox98)
        Me.invBotPanel.Controls.Add(Me.TextBox178)
        Me.invBotPanel.Controls.Add(Me.TextBox258)
        Me.invBotPanel.Controls.Add(Me.TextBox338)
        Me.invBotPanel.Controls.Add(Me.TextBox19)
        Me.invBotPanel.Controls.Add(Me.TextBox99)
        Me.invBotPanel.Controls.Add(Me.TextBox179)
        Me.invBotPanel.Controls.Add(Me.TextBox259)
        Me.invBotPanel.Controls.Add(Me.TextBox339)
        Me.invBotPanel.Controls.Add(Me.TextBox20)
        Me.invBotPanel.Controls.Add(Me.TextBox100)
        Me.invBotPanel.Controls.Add(Me.TextBox180)
        Me.invBotPanel.Controls.Add(Me.TextBox260)
        Me.invBotPanel.Controls.Add(Me.TextBox340)
        Me.invBotPanel.Controls.Add(Me.TextBox21)
        Me.invBotPanel.Controls.Add(Me.TextBox101)
        Me.invBotPanel.Controls.Add(Me.TextBox181)
        Me.invBotPanel.Controls.Add(Me.TextBox261)
        Me.invBotPanel.Controls.Add(Me.TextBox341)
        Me.invBotPanel.Controls.Add(Me.TextBox22)
        Me.invBotPanel.Controls.Add(Me.TextBox102)
        Me.invBotPanel.Controls.Add(Me.TextBox182)
        Me.invBotPanel.Controls.Add(Me.TextBox262)
        Me.invBotPanel.Controls.Add(Me.TextBox342)
        Me.invBotPanel.Controls.Add(Me.TextBox23)
        Me.invBotPanel.Controls.Add(Me.TextBox103)
        Me.invBotPanel.Controls.Add(Me.TextBox183)
        Me.invBotPanel.Controls.Add(Me.TextBox263)
        Me.invBotPanel.Controls.Add(Me.TextBox343)
        Me.invBotPanel.Controls.Add(Me.TextBox24)
        Me.invBotPanel.Controls.Add(Me.TextBox104)
        Me.invBotPanel.Controls.Add(Me.TextBox184)
        Me.invBotPanel.Controls.Add(Me.TextBox264)
        Me.invBotPanel.Controls.Add(Me.TextBox344)
        Me.invBotPanel.Controls.Add(Me.TextBox25)
        Me.invBotPanel.Controls.Add(Me.TextBox105)
        Me.invBotPanel.Controls.Add(Me.TextBox185)
        Me.invBotPanel.Controls.Add(Me.TextBox265)
        Me.invBotPanel.Controls.Add(Me.TextBox345)
        Me.invBotPanel.Controls.Add(Me.TextBox26)
        Me.invBotPanel.Controls.Add(Me.TextBox106)
        Me.invBotPanel.Controls.Add(Me.TextBox186)
        Me.invBotPanel.Controls.Add(Me.TextBox266)
        Me.invBotPanel.Controls.Add(Me.TextBox346)
        Me.invBotPanel.Controls.Add(Me.TextBox27)
        Me.invBotPanel.Controls.Add(Me.TextBox107)
        Me.invBotPanel.Controls.Add(Me.TextBox187)
        Me.invBotPanel.Controls.Add(Me.TextBox267)
        Me.invBotPanel.Controls.Add(Me.TextBox347)
        Me.invBotPanel.Controls.Add(Me.TextBox28)
        Me.invBotPanel.Controls.Add(Me.TextBox108)
        Me.invBotPanel.Controls.Add(Me.TextBox188)
        Me.invBotPanel.Controls.Add(Me.TextBox268)
        Me.invBotPanel.Controls.Add(Me.TextBox348)
        Me.invBotPanel.Controls.Add(Me.TextBox29)
        Me.invBotPanel.Controls.Add(Me.TextBox109)
        Me.invBotPanel.Controls.Add(Me.TextBox189)
        Me.invBotPanel.Controls.Add(Me.TextBox269)
        Me.invBotPanel.Controls.Add(Me.TextBox349)
        Me.invBotPanel.Controls.Add(Me.TextBox30)
        Me.invBotPanel.Controls.Add(Me.TextBox110)
        Me.invBotPanel.Controls.Add(Me.TextBox190)
        Me.invBotPanel.Controls.Add(Me.TextBox270)
        Me.invBotPanel.Controls.Add(Me.TextBox350)
        Me.invBotPanel.Controls.Add(Me.TextBox31)
        Me.invBotPanel.Controls.Add(Me.TextBox111)
        Me.invBotPanel.Controls.Add(Me.TextBox191)
        Me.invBotPanel.Controls.Add(Me.TextBox271)
        Me.invBotPanel.Controls.Add(Me.TextBox351)
        Me.invBotPanel.Controls.Add(Me.TextBox32)
        Me.invBotPanel.Controls.Add(Me.TextBox112)
        Me.invBotPanel.Controls.Add(Me.TextBox192)
        Me.invBotPanel.Controls.Add(Me.TextBox272)
        Me.invBotPanel.Controls.Add(Me.TextBox352)
        Me.invBotPanel.Controls.Add(Me.TextBox33)
        Me.invBotPanel.Controls.Add(Me.TextBox113)
        Me.invBotPanel.Controls.Add(Me.TextBox193)
        Me.invBotPanel.Controls.Add(Me.TextBox273)
        Me.invBotPanel.Controls.Add(Me.TextBox353)
        Me.invBotPanel.Controls.Add(Me.TextBox34)
        Me.invBotPanel.Controls.Add(Me.TextBox114)
        Me.invBotPanel.Controls.Add(Me.TextBox194)
        Me.invBotPanel.Controls.Add(Me.TextBox274)
        Me.invBotPanel.Controls.Add(Me.TextBox354)
        Me.invBotPanel.Controls.Add(Me.TextBox35)
        Me.invBotPanel.Controls.Add(Me.TextBox115)
        Me.invBotPanel.Controls.Add(Me.TextBox195)
        Me.invBotPanel.Controls.Add(Me.TextBox275)
        Me.invBotPanel.Controls.Add(Me.TextBox355)
        Me.invBotPanel.Controls.Add(Me.TextBox36)
        Me.invBotPanel.Controls.Add(Me.TextBox116)
        Me.invBotPanel.Controls.Add(Me.TextBox196)
        Me.invBotPanel.Controls.Add(Me.TextBox276)
        Me.invBotPanel.Controls.Add(Me.TextBox356)
        Me.invBotPanel.Controls.Add(Me.TextBox37)
        Me.invBotPanel.Controls.Add(Me.TextBox117)
        Me.invBotPanel.Controls.Add(Me.TextBox197)
        Me.invBotPanel.Controls.Add(Me.TextBox277)
        Me.invBotPanel.Controls.Add(Me.TextBox357)
        Me.invBotPanel.Controls.Add(Me.TextBox38)
        Me.invBotPanel.Controls.Add(Me.TextBox118)
        Me.invBotPanel.Controls.Add(Me.TextBox198)
        Me.invBotPanel.Controls.Add(Me.TextBox278)
        Me.invBotPanel.Controls.Add(Me.TextBox358)
        Me.invBotPanel.Controls.Add(Me.TextBox39)
        Me.invBotPanel.Controls.Add(Me.TextBox119)
        Me.invBotPanel.Controls.Add(Me.TextBox199)
        Me.invBotPanel.Controls.Add(Me.TextBox279)
        Me.invBotPanel.Controls.Add(Me.TextBox359)
        Me.invBotPanel.Controls.Add(Me.TextBox40)
        Me.invBotPanel.Controls.Add(Me.TextBox120)
        Me.invBotPanel.Controls.Add(Me.TextBox200)
        Me.invBotPanel.Controls.Add(Me.TextBox280)
        Me.invBotPanel.Controls.Add(Me.TextBox360)
        Me.invBotPanel.Controls.Add(Me.TextBox41)
        Me.invBotPanel.Controls.Add(Me.TextBox121)
        Me.invBotPanel.Controls.Add(Me.TextBox201)
        Me.invBotPanel.Controls.Add(Me.TextBox281)
        Me.invBotPanel.Controls.Add(Me.TextBox361)
        Me.invBotPanel.Controls.Add(Me.TextBox42)
        Me.invBotPanel.Controls.Add(Me.TextBox122)
        Me.invBotPanel.Controls.Add(Me.TextBox202)
        Me.invBotPanel.Controls.Add(Me.TextBox282)
        Me.invBotPanel.Controls.Add(Me.TextBox362)
        Me.invBotPanel.Controls.Add(Me.TextBox43)
        Me.invBotPanel.Controls.Add(Me.TextBox123)
        Me.invBotPanel.Controls.Add(Me.TextBox203)
        Me.invBotPanel.Controls.Add(Me.TextBox283)
        Me.invBotPanel.Controls.Add(Me.TextBox363)
        Me.invBotPanel.Controls.Add(Me.TextBox44)
        Me.invBotPanel.Controls.Add(Me.TextBox124)
        Me.invBotPanel.Controls.Add(Me.TextBox204)
        Me.invBotPanel.Controls.Add(Me.TextBox284)
        Me.invBotPanel.Controls.Add(Me.TextBox364)
        Me.invBotPanel.Controls.Add(Me.TextBox45)
        Me.invBotPanel.Controls.Add(Me.TextBox125)
        Me.invBotPanel.Controls.Add(Me.TextBox205)
        Me.invBotPanel.Controls.Add(Me.TextBox285)
        Me.invBotPanel.Controls.Add(Me.TextBox365)
        Me.invBotPanel.Controls.Add(Me.TextBox46)
        Me.invBotPanel.Controls.Add(Me.TextBox126)
        Me.invBotPanel.Controls.Add(Me.TextBox206)
        Me.invBotPanel.Controls.Add(Me.TextBox286)
        Me.invBotPanel.Controls.Add(Me.TextBox366)
        Me.invBotPanel.Controls.Add(Me.TextBox47)
        Me.invBotPanel.Controls.Add(Me.TextBox127)
        Me.invBotPanel.Controls.Add(Me.TextBox207)
        Me.invBotPanel.Controls.Add(Me.TextBox287)
        Me.invBotPanel.Controls.Add(Me.TextBox367)
        Me.invBotPanel.Controls.Add(Me.TextBox48)
        Me.invBotPanel.Controls.Add(Me.TextBox128)
        Me.invBotPanel.Controls.Add(Me.TextBox208)
        Me.invBotPanel.Controls.Add(Me.TextBox288)
        Me.invBotPanel.Controls.Add(Me.TextBox368)
        Me.invBotPanel.Controls.Add(Me.TextBox49)
        Me.invBotPanel.Controls.Add(Me.TextBox129)
        Me.invBotPanel.Controls.Add(Me.TextBox209)
        Me.invBotPanel.Controls.Add(Me.TextBox289)
        Me.invBotPanel.Controls.Add(Me.TextBox369)
        Me.invBotPanel.Controls.Add(Me.TextBox50)
        Me.invBotPanel.Controls.Add(Me.TextBox130)
        Me.invBotPanel.Controls.Add(Me.TextBox210)
        Me.invBotPanel.Controls.Add(Me.TextBox290)
        Me.invBotPanel.Controls.Add(Me.TextBox370)
        Me.invBotPanel.Controls.Add(Me.TextBox51)
        Me.invBotPanel.Controls.Add(Me.TextBox131)
        Me.invBotPanel.Controls.Add(Me.TextBox211)
        Me.invBotPanel.Controls.Add(Me.TextBox291)
        Me.invBotPanel.Controls.Add(Me.TextBox371)
        Me.invBotPanel.Controls.Add(Me.TextBox52)
        Me.invBotPanel.Controls.Add(Me.TextBox132)
        Me.invBotPanel.Controls.Add(Me.TextBox212)
        Me.invBotPanel.Controls.Add(Me.TextBox292)
        Me.invBotPanel.Controls.Add(Me.TextBox372)
        Me.invBotPanel.Controls.Add(Me.TextBox53)
        Me.invBotPanel.Controls.Add(Me.TextBox133)
        Me.invBotPanel.Controls.Add(Me.TextBox213)
        Me.invBotPanel.Controls.Add(Me.TextBox293)
        Me.invBotPanel.Controls.Add(Me.TextBox373)
        Me.invBotPanel.Controls.Add(Me.TextBox54)
        Me.invBotPanel.Controls.Add(Me.TextBox134)
        Me.invBotPanel.Controls.Add(Me.TextBox214)
        Me.invBotPanel.Controls.Add(Me.TextBox294)
        Me.invBotPanel.Controls.Add(Me.TextBox374)
        Me.invBotPanel.Controls.Add(Me.TextBox55)
        Me.invBotPanel.Controls.Add(Me.TextBox135)
        Me.invBotPanel.Controls.Add(Me.TextBox215)
        Me.invBotPanel.Controls.Add(Me.TextBox295)
        Me.invBotPanel.Controls.Add(Me.TextBox375)
        Me.invBotPanel.Controls.Add(Me.TextBox56)
        Me.invBotPanel.Controls.Add(Me.TextBox136)
        Me.invBotPanel.Controls.Add(Me.TextBox216)
        Me.invBotPanel.Controls.Add(Me.TextBox296)
        Me.invBotPanel.Controls.Add(Me.TextBox376)
        Me.invBotPanel.Controls.Add(Me.TextBox57)
        Me.invBotPanel.Controls.Add(Me.TextBox137)
        Me.invBotPanel.Controls.Add(Me.TextBox217)
        Me.invBotPanel.Controls.Add(Me.TextBox297)
        Me.invBotPanel.Controls.Add(Me.TextBox377)
        Me.invBotPanel.Controls.Add(Me.TextBox58)
        Me.invBotPanel.Controls.Add(Me.TextBox138)
        Me.invBotPanel.Controls.Add(Me.TextBox218)
        Me.invBotPanel.Controls.Add(Me.TextBox298)
        Me.invBotPanel.Controls.Add(Me.TextBox378)
        Me.invBotPanel.Controls.Add(Me.TextBox59)
        Me.invBotPanel.Controls.Add(Me.TextBox139)
        Me.invBotPanel.Controls.Add(Me.TextBox219)
        Me.invBotPanel.Controls.Add(Me.TextBox299)
        Me.invBotPanel.Controls.Add(Me.TextBox379)
        Me.invBotPanel.Controls.Add(Me.TextBox60)
        Me.invBotPanel.Controls.Add(Me.TextBox140)
        Me.invBotPanel.Controls.Add(Me.TextBox220)
        Me.invBotPanel.Controls.Add(Me.TextBox300)
        Me.invBotPanel.Controls.Add(Me.TextBox380)
        Me.invBotPanel.Controls.Add(Me.TextBox61)
        Me.invBotPanel.Controls.Add(Me.TextBox141)
        Me.invBotPanel.Controls.Add(Me.TextBox221)
        Me.invBotPanel.Controls.Add(Me.TextBox301)
        Me.invBotPanel.Controls.Add(Me.TextBox381)
        Me.invBotPanel.Controls.Add(Me.TextBox62)
        Me.invBotPanel.Controls.Add(Me.TextBox142)
        Me.invBotPanel.Controls.Add(Me.TextBox222)
        Me.invBotPanel.Controls.Add(Me.TextBox302)
        Me.invBotPanel.Controls.Add(Me.TextBox382)
        Me.invBotPanel.Controls.Add(Me.TextBox63)
        Me.invBotPanel.Controls.Add(Me.TextBox143)
        Me.invBotPanel.Controls.Add(Me.TextBox223)
        Me.invBotPanel.Controls.Add(Me.TextBox303)
        Me.invBotPanel.Controls.Add(Me.TextBox383)
        Me.invBotPanel.Controls.Add(Me.TextBox64)
        Me.invBotPanel.Controls.Add(Me.TextBox144)
        Me.invBotPanel.Controls.Add(Me.TextBox224)
        Me.invBotPanel.Controls.Add(Me.TextBox304)
        Me.invBotPanel.Controls.Add(Me.TextBox384)
        Me.invBotPanel.Controls.Add(Me.TextBox65)
        Me.invBotPanel.Controls.Add(Me.TextBox145)
        Me.invBotPanel.Controls.Add(Me.TextBox225)
        Me.invBotPanel.Controls.Add(Me.TextBox305)
        Me.invBotPanel.Controls.Add(Me.TextBox385)
        Me.invBotPanel.Controls.Add(Me.TextBox66)
        Me.invBotPanel.Controls.Add(Me.TextBox146)
        Me.invBotPanel.Controls.Add(Me.TextBox226)
        Me.invBotPanel.Controls.Add(Me.TextBox306)
        Me.invBotPanel.Controls.Add(Me.TextBox386)
        Me.invBotPanel.Controls.Add(Me.TextBox67)
        Me.invBotPanel.Controls.Add(Me.TextBox147)
        Me.invBotPanel.Controls.Add(Me.TextBox227)
        Me.invBotPanel.Controls.Add(Me.TextBox307)
        Me.invBotPanel.Controls.Add(Me.TextBox387)
        Me.invBotPanel.Controls.Add(Me.TextBox68)
        Me.invBotPanel.Controls.Add(Me.TextBox148)
        Me.invBotPanel.Controls.Add(Me.TextBox228)
        Me.invBotPanel.Controls.Add(Me.TextBox308)
        Me.invBotPanel.Controls.Add(Me.TextBox388)
        Me.invBotPanel.Controls.Add(Me.TextBox69)
        Me.invBotPanel.Controls.Add(Me.TextBox149)
        Me.invBotPanel.Controls.Add(Me.TextBox229)
        Me.invBotPanel.Controls.Add(Me.TextBox309)
        Me.invBotPanel.Controls.Add(Me.TextBox389)
        Me.invBotPanel.Controls.Add(Me.TextBox70)
        Me.invBotPanel.Controls.Add(Me.TextBox150)
        Me.invBotPanel.Controls.Add(Me.TextBox230)
        Me.invBotPanel.Controls.Add(Me.TextBox310)
        Me.invBotPanel.Controls.Add(Me.TextBox390)
        Me.invBotPanel.Controls.Add(Me.TextBox71)
        Me.invBotPanel.Controls.Add(Me.TextBox151)
        Me.invBotPanel.Controls.Add(Me.TextBox231)
        Me.invBotPanel.Controls.Add(Me.TextBox311)
        Me.invBotPanel.Controls.Add(Me.TextBox391)
        Me.invBotPanel.Controls.Add(Me.TextBox72)
        Me.invBotPanel.Controls.Add(Me.TextBox152)
        Me.invBotPanel.Controls.Add(Me.TextBox232)
        Me.invBotPanel.Controls.Add(Me.TextBox312)
        Me.invBotPanel.Controls.Add(Me.TextBox392)
        Me.invBotPanel.Controls.Add(Me.TextBox73)
        Me.invBotPanel.Controls.Add(Me.TextBox153)
        Me.invBotPanel.Controls.Add(Me.TextBox233)
        Me.invBotPanel.Controls.Add(Me.TextBox313)
        Me.invBotPanel.Controls.Add(Me.TextBox393)
        Me.invBotPanel.Controls.Add(Me.TextBox74)
        Me.invBotPanel.Controls.Add(Me.TextBox154)
        Me.invBotPanel.Controls.Add(Me.TextBox234)
        Me.invBotPanel.Controls.Add(Me.TextBox314)
        Me.invBotPanel.Controls.Add(Me.TextBox394)
        Me.invBotPanel.Controls.Add(Me.TextBox75)
        Me.invBotPanel.Controls.Add(Me.TextBox155)
        Me.invBotPanel.Controls.Add(Me.TextBox235)
        Me.invBotPanel.Controls.Add(Me.TextBox315)
        Me.invBotPanel.Controls.Add(Me.TextBox395)
        Me.invBotPanel.Controls.Add(Me.TextBox76)
        Me.invBotPanel.Controls.Add(Me.TextBox156)
        Me.invBotPanel.Controls.Add(Me.TextBox236)
        Me.invBotPanel.Controls.Add(Me.TextBox316)
        Me.invBotPanel.Controls.Add(Me.TextBox396)
        Me.invBotPanel.Controls.Add(Me.TextBox77)
        Me.invBotPanel.Controls.Add(Me.TextBox157)
        Me.invBotPanel.Controls.Add(Me.TextBox237)
        Me.invBotPanel.Controls.Add(Me.TextBox317)
        Me.invBotPanel.Controls.Add(Me.TextBox397)
        Me.invBotPanel.Controls.Add(Me.TextBox78)
        Me.invBotPanel.Controls.Add(Me.TextBox158)
        Me.invBotPanel.Controls.Add(Me.TextBox238)
        Me.invBotPanel.Controls.Add(Me.TextBox318)
        Me.invBotPanel.Controls.Add(Me.TextBox398)
        Me.invBotPanel.Controls.Add(Me.TextBox79)
        Me.invBotPanel.Controls.Add(Me.TextBox159)
        Me.invBotPanel.Controls.Add(Me.TextBox239)
        Me.invBotPanel.Controls.Add(Me.TextBox319)
        Me.invBotPanel.Controls.Add(Me.TextBox399)
        Me.invBotPanel.Controls.Add(Me.TextBox80)
        Me.invBotPanel.Controls.Add(Me.TextBox160)
        Me.invBotPanel.Controls.Add(Me.TextBox240)
        Me.invBotPanel.Controls.Add(Me.TextBox320)
        Me.invBotPanel.Controls.Add(Me.TextBox400)
        Me.invBotPanel.AutoScroll = True
        Me.invBotPanel.Location = New System.Drawing.Point(0, 248)
        Me.invBotPanel.Name = "invBotPanel"
        Me.invBotPanel.Size = New System.Drawing.Size(715, 404)
        '
        'FormExitBut
        '
        Me.FormExitBut.Location = New System.Drawing.Point(2, 2)
        Me.FormExitBut.Name = "FormExitBut"
        Me.FormExitBut.Size = New System.Drawing.Size(88, 38)
        Me.FormExitBut.TabIndex = 0
        Me.FormExitBut.Tag = "Leave invoices."
        Me.FormExitBut.Text = "Exit"
        Me.FormExitBut.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Name = "Label1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Name = "Label3"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Name = "Label2"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Name = "Label21"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Name = "Label22"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Name = "Label23"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Name = "Label24"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Name = "Label25"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Name = "Label26"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Name = "Label27"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Name = "Label28"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Name = "Label29"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Name = "Label30"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Name = "Label11"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Name = "Label12"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Name = "Label13"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Name = "Label14"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Name = "Label15"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Name = "Label16"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Name = "Label17"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Name = "Label18"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Name = "Label19"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Name = "Label20"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Name = "Label10"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Name = "Label7"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Name = "Label8"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Name = "Label9"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Name = "Label4"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Name = "Label5"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Name = "Label6"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Name = "Label41"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Name = "Label42"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Name = "Label43"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Name = "Label44"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Name = "Label45"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Name = "Label46"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Name = "Label47"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Name = "Label48"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Name = "Label49"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Name = "Label50"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Name = "Label51"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Name = "Label52"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Name = "Label53"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Name = "Label54"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Name = "Label55"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Name = "Label56"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Name = "Label57"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Name = "Label58"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Name = "Label59"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Name = "Label60"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Name = "Label61"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Name = "Label62"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Name = "Label63"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Name = "Label64"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Name = "Label65"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Name = "Label66"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Name = "Label67"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Name = "Label68"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Name = "Label69"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Name = "Label70"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Name = "Label71"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Name = "Label72"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Name = "Label73"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Name = "Label74"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Name = "Label75"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Name = "Label76"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Name = "Label77"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Name = "Label78"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Name = "Label79"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Name = "Label81"
        '
        'namebox
        '
        Me.namebox.Location = New System.Drawing.Point(2, 4)
        Me.namebox.Name = "namebox"
        Me.namebox.Size = New System.Drawing.Size(246, 22)
        Me.namebox.TabIndex = 0
        Me.namebox.Tag = "Customer name."
        '
        'toppanel
        '
        Me.toppanel.Controls.Add(Me.Label81)
        Me.toppanel.Controls.Add(Me.topbutpanel)
        Me.toppanel.Controls.Add(Me.toplabel)
        Me.toppanel.Controls.Add(Me.Panel3)
        Me.toppanel.Controls.Add(Me.invnumLabel)
        Me.toppanel.Controls.Add(Me.TypeLabel)
        Me.toppanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.toppanel.Name = "toppanel"
        Me.toppanel.Size = New System.Drawing.Size(1008, 50)
        Me.toppanel.Tag = "Invoices."
        '
        'topbutpanel
        '
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.topbutpanel.Controls.Add(Me.tmaxbut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.topbutpanel.Dock = System.Windows.Forms.DockStyle.Right
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.Size = New System.Drawing.Size(130, 50)
        '
        'helpBut
        '
        Me.helpBut.Location = New System.Drawing.Point(2, 10)
        Me.helpBut.Name = "helpBut"
        Me.helpBut.Size = New System.Drawing.Size(30, 30)
        Me.helpBut.TabIndex = 0
        Me.helpBut.Tag = "Help."
        Me.helpBut.Text = "?"
        Me.helpBut.UseVisualStyleBackColor = True
        '
        'tmaxbut
        '
        Me.tmaxbut.Location = New System.Drawing.Point(66, 10)
        Me.tmaxbut.Name = "tmaxbut"
        Me.tmaxbut.Size = New System.Drawing.Size(30, 30)
        Me.tmaxbut.TabIndex = 1
        Me.tmaxbut.Tag = "Enlarge or restore the screen."
        Me.tmaxbut.Text = "[ ]"
        Me.tmaxbut.UseVisualStyleBackColor = True
        '
        'texitbut
        '
        Me.texitbut.Location = New System.Drawing.Point(98, 10)
        Me.texitbut.Name = "texitbut"
        Me.texitbut.Size = New System.Drawing.Size(30, 30)
        Me.texitbut.TabIndex = 2
        Me.texitbut.Tag = "Leave invoices."
        Me.texitbut.Text = "X"
        Me.texitbut.UseVisualStyleBackColor = True
        '
        'Tminbut
        '
        Me.Tminbut.Location = New System.Drawing.Point(34, 10)
        Me.Tminbut.Name = "Tminbut"
        Me.Tminbut.Size = New System.Drawing.Size(30, 30)
        Me.Tminbut.TabIndex = 3
        Me.Tminbut.Tag = "Minimise the screen."
        Me.Tminbut.Text = "_"
        Me.Tminbut.UseVisualStyleBackColor = True
        '
        'toplabel
        '
        Me.toplabel.Location = New System.Drawing.Point(260, 4)
        Me.toplabel.Name = "toplabel"
        Me.toplabel.Size = New System.Drawing.Size(400, 20)
        Me.toplabel.Tag = "Account of this invoice."
        '
        'botpanel
        '
        Me.botpanel.Controls.Add(Me.helpbox)
        Me.botpanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botpanel.Name = "botpanel"
        Me.botpanel.Size = New System.Drawing.Size(1008, 44)
        '
        'helpbox
        '
        Me.helpbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Tag = "Help line."
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.viewBut)
        Me.Panel3.Controls.Add(Me.editBut)
        Me.Panel3.Controls.Add(Me.StockBut)
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(250, 50)
        '
        'viewBut
        '
        Me.viewBut.Location = New System.Drawing.Point(4, 4)
        Me.viewBut.Name = "viewBut"
        Me.viewBut.Size = New System.Drawing.Size(76, 42)
        Me.viewBut.TabIndex = 0
        Me.viewBut.Tag = "View the invoice."
        Me.viewBut.Text = "View"
        Me.viewBut.UseVisualStyleBackColor = True
        '
        'editBut
        '
        Me.editBut.Location = New System.Drawing.Point(84, 4)
        Me.editBut.Name = "editBut"
        Me.editBut.Size = New System.Drawing.Size(76, 42)
        Me.editBut.TabIndex = 1
        Me.editBut.Tag = "Edit the invoice."
        Me.editBut.Text = "Edit"
        Me.editBut.UseVisualStyleBackColor = True
        '
        'StockBut
        '
        Me.StockBut.Location = New System.Drawing.Point(164, 4)
        Me.StockBut.Name = "StockBut"
        Me.StockBut.Size = New System.Drawing.Size(76, 42)
        Me.StockBut.TabIndex = 2
        Me.StockBut.Tag = "Add parts from stock."
        Me.StockBut.Text = "Stock"
        Me.StockBut.UseVisualStyleBackColor = True
        '
        'EditTopPanel
        '
        Me.EditTopPanel.Controls.Add(Me.namebox)
        Me.EditTopPanel.Controls.Add(Me.StatPanel)
        Me.EditTopPanel.Controls.Add(Me.Label92)
        Me.EditTopPanel.Controls.Add(Me.firstBox)
        Me.EditTopPanel.Controls.Add(Me.contactBox)
        Me.EditTopPanel.Controls.Add(Me.Label95)
        Me.EditTopPanel.Controls.Add(Me.PhBox)
        Me.EditTopPanel.Controls.Add(Me.Label94)
        Me.EditTopPanel.Controls.Add(Me.CityBox)
        Me.EditTopPanel.Controls.Add(Me.addBox)
        Me.EditTopPanel.Controls.Add(Me.PostBox)
        Me.EditTopPanel.Controls.Add(Me.MobBox)
        Me.EditTopPanel.Controls.Add(Me.FaxBox)
        Me.EditTopPanel.Controls.Add(Me.Label97)
        Me.EditTopPanel.Controls.Add(Me.Label96)
        Me.EditTopPanel.Controls.Add(Me.JobL)
        Me.EditTopPanel.Controls.Add(Me.OrdBox)
        Me.EditTopPanel.Controls.Add(Me.CodeBox)
        Me.EditTopPanel.Controls.Add(Me.SpareBox)
        Me.EditTopPanel.Controls.Add(Me.OrderL)
        Me.EditTopPanel.Controls.Add(Me.SpareL)
        Me.EditTopPanel.Controls.Add(Me.CodeL)
        Me.EditTopPanel.Controls.Add(Me.CrDateBox)
        Me.EditTopPanel.Controls.Add(Me.Label104)
        Me.EditTopPanel.Controls.Add(Me.ABNBox)
        Me.EditTopPanel.Controls.Add(Me.Label103)
        Me.EditTopPanel.Controls.Add(Me.jobBox)
        Me.EditTopPanel.Controls.Add(Me.RateBox)
        Me.EditTopPanel.Controls.Add(Me.Label107)
        Me.EditTopPanel.Controls.Add(Me.TermBox)
        Me.EditTopPanel.Controls.Add(Me.Label106)
        Me.EditTopPanel.Controls.Add(Me.AgeBox)
        Me.EditTopPanel.Controls.Add(Me.Label105)
        Me.EditTopPanel.Controls.Add(Me.Label108)
        Me.EditTopPanel.Controls.Add(Me.Label110)
        Me.EditTopPanel.Controls.Add(Me.YearBox)
        Me.EditTopPanel.Controls.Add(Me.MonBox)
        Me.EditTopPanel.Controls.Add(Me.DayBox)
        Me.EditTopPanel.Controls.Add(Me.StaffBox)
        Me.EditTopPanel.Controls.Add(Me.salespL)
        Me.EditTopPanel.Controls.Add(Me.YesEmailedCk)
        Me.EditTopPanel.Controls.Add(Me.YesPrintedCk)
        Me.EditTopPanel.Controls.Add(Me.Timebox)
        Me.EditTopPanel.Controls.Add(Me.Label155)
        Me.EditTopPanel.Controls.Add(Me.TextBox401)
        Me.EditTopPanel.Controls.Add(Me.Label84)
        Me.EditTopPanel.Controls.Add(Me.Label140)
        Me.EditTopPanel.Controls.Add(Me.pdaBox)
        Me.EditTopPanel.Controls.Add(Me.jobStatCombo)
        Me.EditTopPanel.Controls.Add(Me.Label83)
        Me.EditTopPanel.Controls.Add(Me.AddressCombo)
        Me.EditTopPanel.Controls.Add(Me.serviceBox)
        Me.EditTopPanel.Controls.Add(Me.serviceLabel)
        Me.EditTopPanel.Controls.Add(Me.contactsBut)
        Me.EditTopPanel.Controls.Add(Me.contactNumbox)
        Me.EditTopPanel.Controls.Add(Me.Label153)
        Me.EditTopPanel.Controls.Add(Me.Label154)
        Me.EditTopPanel.Controls.Add(Me.Label93)
        Me.EditTopPanel.Controls.Add(Me.Label89)
        Me.EditTopPanel.Controls.Add(Me.Label152)
        Me.EditTopPanel.Controls.Add(Me.Label151)
        Me.EditTopPanel.Controls.Add(Me.Label143)
        Me.EditTopPanel.Controls.Add(Me.Label149)
        Me.EditTopPanel.Controls.Add(Me.ehrsBox)
        Me.EditTopPanel.Controls.Add(Me.Label157)
        Me.EditTopPanel.Controls.Add(Me.emailbox)
        Me.EditTopPanel.Controls.Add(Me.FindwebBut)
        Me.EditTopPanel.Controls.Add(Me.MapBut1)
        Me.EditTopPanel.Location = New System.Drawing.Point(0, 52)
        Me.EditTopPanel.Name = "EditTopPanel"
        Me.EditTopPanel.Size = New System.Drawing.Size(1008, 170)
        Me.EditTopPanel.Tag = "Customer details of this invoice."
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(134, 3)
        Me.Label87.Name = "Label87"
        '
        'Label88
        '
        Me.Label88.Location = New System.Drawing.Point(0, 3)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(12, 16)
        '
        'ListSizeSmBut
        '
        Me.ListSizeSmBut.Location = New System.Drawing.Point(252, 4)
        Me.ListSizeSmBut.Name = "ListSizeSmBut"
        Me.ListSizeSmBut.Size = New System.Drawing.Size(21, 22)
        Me.ListSizeSmBut.TabIndex = 0
        Me.ListSizeSmBut.Tag = "Make the stock list smaller."
        Me.ListSizeSmBut.Text = "-"
        Me.ListSizeSmBut.UseVisualStyleBackColor = True
        '
        'ScanBox
        '
        Me.ScanBox.Location = New System.Drawing.Point(2, 4)
        Me.ScanBox.Name = "ScanBox"
        Me.ScanBox.Size = New System.Drawing.Size(186, 22)
        Me.ScanBox.TabIndex = 1
        Me.ScanBox.Tag = "Type or scan a part to find."
        '
        'OkScanBut
        '
        Me.OkScanBut.Location = New System.Drawing.Point(192, 4)
        Me.OkScanBut.Name = "OkScanBut"
        Me.OkScanBut.Size = New System.Drawing.Size(56, 22)
        Me.OkScanBut.TabIndex = 2
        Me.OkScanBut.Tag = "Find or scan the typed part."
        Me.OkScanBut.Text = "&Search"
        Me.OkScanBut.UseVisualStyleBackColor = True
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Name = "Label85"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Name = "Label86"
        '
        'FindCk
        '
        Me.FindCk.Location = New System.Drawing.Point(2, 30)
        Me.FindCk.Name = "FindCk"
        Me.FindCk.Size = New System.Drawing.Size(66, 22)
        Me.FindCk.TabIndex = 3
        Me.FindCk.Tag = "Find parts by the typed words."
        Me.FindCk.Text = "Find"
        Me.FindCk.UseVisualStyleBackColor = True
        '
        'ScanCk
        '
        Me.ScanCk.Location = New System.Drawing.Point(72, 30)
        Me.ScanCk.Name = "ScanCk"
        Me.ScanCk.Size = New System.Drawing.Size(66, 22)
        Me.ScanCk.TabIndex = 4
        Me.ScanCk.Tag = "Scan a barcode or part number."
        Me.ScanCk.Text = "Scan"
        Me.ScanCk.UseVisualStyleBackColor = True
        '
        'PartsList
        '
        Me.PartsList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.recnum, Me.Part, Me.des, Me.catalogue, Me.Price})
        Me.PartsList.FullRowSelect = True
        Me.PartsList.HideSelection = False
        Me.PartsList.MultiSelect = False
        Me.PartsList.View = System.Windows.Forms.View.Details
        Me.PartsList.VirtualMode = True
        Me.PartsList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PartsList.Name = "PartsList"
        Me.PartsList.TabIndex = 0
        Me.PartsList.Tag = "Double click or press Enter to add the part."
        '
        'recnum
        '
        Me.recnum.Text = "Rec"
        Me.recnum.Width = 50
        '
        'Part
        '
        Me.Part.Text = "Part Number"
        Me.Part.Width = 130
        '
        'des
        '
        Me.des.Text = "Part Description"
        Me.des.Width = 300
        '
        'Price
        '
        Me.Price.Text = "Price"
        Me.Price.Width = 90
        '
        'catalogue
        '
        Me.catalogue.Text = "Catalogue"
        Me.catalogue.Width = 110
        '
        'ListSizeLgBut
        '
        Me.ListSizeLgBut.Location = New System.Drawing.Point(277, 4)
        Me.ListSizeLgBut.Name = "ListSizeLgBut"
        Me.ListSizeLgBut.Size = New System.Drawing.Size(21, 22)
        Me.ListSizeLgBut.TabIndex = 5
        Me.ListSizeLgBut.Tag = "Make the stock list larger."
        Me.ListSizeLgBut.Text = "+"
        Me.ListSizeLgBut.UseVisualStyleBackColor = True
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(2, 85)
        Me.Label90.Name = "Label90"
        Me.Label90.Tag = "Stock file in use."
        '
        'fileBox
        '
        Me.fileBox.Location = New System.Drawing.Point(52, 82)
        Me.fileBox.Name = "fileBox"
        Me.fileBox.Size = New System.Drawing.Size(156, 22)
        Me.fileBox.TabIndex = 6
        Me.fileBox.Tag = "Stock file in use. Click to choose another."
        '
        'RefindCK
        '
        Me.RefindCK.Location = New System.Drawing.Point(142, 30)
        Me.RefindCK.Name = "RefindCK"
        Me.RefindCK.Size = New System.Drawing.Size(76, 22)
        Me.RefindCK.TabIndex = 7
        Me.RefindCK.Tag = "Refine the last find."
        Me.RefindCK.Text = "Refind"
        Me.RefindCK.UseVisualStyleBackColor = True
        '
        'partnumCk
        '
        Me.partnumCk.Location = New System.Drawing.Point(2, 2)
        Me.partnumCk.Name = "partnumCk"
        Me.partnumCk.Size = New System.Drawing.Size(93, 20)
        Me.partnumCk.TabIndex = 0
        Me.partnumCk.Tag = "Find looks in the part number."
        Me.partnumCk.Text = "Part No."
        Me.partnumCk.UseVisualStyleBackColor = True
        '
        'descripCk
        '
        Me.descripCk.Location = New System.Drawing.Point(97, 2)
        Me.descripCk.Name = "descripCk"
        Me.descripCk.Size = New System.Drawing.Size(93, 20)
        Me.descripCk.TabIndex = 1
        Me.descripCk.Tag = "Find looks in the description."
        Me.descripCk.Text = "Description"
        Me.descripCk.UseVisualStyleBackColor = True
        '
        'catalogCk
        '
        Me.catalogCk.Location = New System.Drawing.Point(192, 2)
        Me.catalogCk.Name = "catalogCk"
        Me.catalogCk.Size = New System.Drawing.Size(93, 20)
        Me.catalogCk.TabIndex = 2
        Me.catalogCk.Tag = "Find looks in the catalogue number."
        Me.catalogCk.Text = "Catalogue"
        Me.catalogCk.UseVisualStyleBackColor = True
        '
        'groupCk
        '
        Me.groupCk.Location = New System.Drawing.Point(2, 24)
        Me.groupCk.Name = "groupCk"
        Me.groupCk.Size = New System.Drawing.Size(93, 20)
        Me.groupCk.TabIndex = 3
        Me.groupCk.Tag = "Find looks in the group."
        Me.groupCk.Text = "Group"
        Me.groupCk.UseVisualStyleBackColor = True
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Name = "Label91"
        '
        'noteCk
        '
        Me.noteCk.Location = New System.Drawing.Point(97, 24)
        Me.noteCk.Name = "noteCk"
        Me.noteCk.Size = New System.Drawing.Size(93, 20)
        Me.noteCk.TabIndex = 4
        Me.noteCk.Tag = "Find looks in the part notes."
        Me.noteCk.Text = "Notes"
        Me.noteCk.UseVisualStyleBackColor = True
        '
        'StockPanel
        '
        Me.StockPanel.Controls.Add(Me.ListSizeSmBut)
        Me.StockPanel.Controls.Add(Me.ScanBox)
        Me.StockPanel.Controls.Add(Me.OkScanBut)
        Me.StockPanel.Controls.Add(Me.Label85)
        Me.StockPanel.Controls.Add(Me.Label86)
        Me.StockPanel.Controls.Add(Me.FindCk)
        Me.StockPanel.Controls.Add(Me.ScanCk)
        Me.StockPanel.Controls.Add(Me.ListSizeLgBut)
        Me.StockPanel.Controls.Add(Me.Label90)
        Me.StockPanel.Controls.Add(Me.fileBox)
        Me.StockPanel.Controls.Add(Me.RefindCK)
        Me.StockPanel.Controls.Add(Me.ScanFindLabel)
        Me.StockPanel.Controls.Add(Me.Label82)
        Me.StockPanel.Controls.Add(Me.Label115)
        Me.StockPanel.Controls.Add(Me.Label113)
        Me.StockPanel.Controls.Add(Me.Label119)
        Me.StockPanel.Controls.Add(Me.Label117)
        Me.StockPanel.Controls.Add(Me.Label141)
        Me.StockPanel.Controls.Add(Me.loadStockbookBut)
        Me.StockPanel.Controls.Add(Me.ExitStockBut)
        Me.StockPanel.Controls.Add(Me.reloadBut)
        Me.StockPanel.Controls.Add(Me.showPictBut)
        Me.StockPanel.Controls.Add(Me.Button1)
        Me.StockPanel.Controls.Add(Me.Panel4)
        Me.StockPanel.Controls.Add(Me.PEditBut)
        Me.StockPanel.Controls.Add(Me.PAddBut)
        Me.StockPanel.Controls.Add(Me.scrollPanel)
        Me.StockPanel.Controls.Add(Me.FileListBox1)
        Me.StockPanel.Location = New System.Drawing.Point(0, 52)
        Me.StockPanel.Name = "StockPanel"
        Me.StockPanel.Size = New System.Drawing.Size(1008, 170)
        Me.StockPanel.Tag = "Stock list."
        Me.StockPanel.Visible = False
        '
        'StatPanel
        '
        Me.StatPanel.Controls.Add(Me.PaidCk)
        Me.StatPanel.Controls.Add(Me.InvCk)
        Me.StatPanel.Controls.Add(Me.BOrderCk)
        Me.StatPanel.Controls.Add(Me.LaybuyCk)
        Me.StatPanel.Controls.Add(Me.EstCk)
        Me.StatPanel.Controls.Add(Me.QuoteCk)
        Me.StatPanel.Controls.Add(Me.JobCk)
        Me.StatPanel.Controls.Add(Me.HireCk)
        Me.StatPanel.Location = New System.Drawing.Point(720, 2)
        Me.StatPanel.Name = "StatPanel"
        Me.StatPanel.Size = New System.Drawing.Size(286, 50)
        '
        'PaidCk
        '
        Me.PaidCk.Location = New System.Drawing.Point(212, 26)
        Me.PaidCk.Name = "PaidCk"
        Me.PaidCk.Size = New System.Drawing.Size(68, 22)
        Me.PaidCk.TabIndex = 0
        Me.PaidCk.Tag = "Paid."
        Me.PaidCk.Text = "Paid"
        Me.PaidCk.UseVisualStyleBackColor = True
        '
        'InvCk
        '
        Me.InvCk.Location = New System.Drawing.Point(2, 2)
        Me.InvCk.Name = "InvCk"
        Me.InvCk.Size = New System.Drawing.Size(68, 22)
        Me.InvCk.TabIndex = 1
        Me.InvCk.Tag = "Invoice."
        Me.InvCk.Text = "Invoice"
        Me.InvCk.UseVisualStyleBackColor = True
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Name = "Label92"
        '
        'firstBox
        '
        Me.firstBox.Location = New System.Drawing.Point(252, 4)
        Me.firstBox.Name = "firstBox"
        Me.firstBox.Size = New System.Drawing.Size(146, 22)
        Me.firstBox.TabIndex = 1
        Me.firstBox.Tag = "First name."
        '
        'contactBox
        '
        Me.contactBox.Location = New System.Drawing.Point(402, 4)
        Me.contactBox.Name = "contactBox"
        Me.contactBox.Size = New System.Drawing.Size(146, 22)
        Me.contactBox.TabIndex = 2
        Me.contactBox.Tag = "Contact."
        '
        'BOrderCk
        '
        Me.BOrderCk.Location = New System.Drawing.Point(142, 26)
        Me.BOrderCk.Name = "BOrderCk"
        Me.BOrderCk.Size = New System.Drawing.Size(68, 22)
        Me.BOrderCk.TabIndex = 2
        Me.BOrderCk.Tag = "Back order."
        Me.BOrderCk.Text = "Back Order"
        Me.BOrderCk.UseVisualStyleBackColor = True
        '
        'LaybuyCk
        '
        Me.LaybuyCk.Location = New System.Drawing.Point(2, 26)
        Me.LaybuyCk.Name = "LaybuyCk"
        Me.LaybuyCk.Size = New System.Drawing.Size(68, 22)
        Me.LaybuyCk.TabIndex = 3
        Me.LaybuyCk.Tag = "Lay by."
        Me.LaybuyCk.Text = "Lay By"
        Me.LaybuyCk.UseVisualStyleBackColor = True
        '
        'EstCk
        '
        Me.EstCk.Location = New System.Drawing.Point(212, 2)
        Me.EstCk.Name = "EstCk"
        Me.EstCk.Size = New System.Drawing.Size(68, 22)
        Me.EstCk.TabIndex = 4
        Me.EstCk.Tag = "Estimate."
        Me.EstCk.Text = "Estimate"
        Me.EstCk.UseVisualStyleBackColor = True
        '
        'QuoteCk
        '
        Me.QuoteCk.Location = New System.Drawing.Point(72, 2)
        Me.QuoteCk.Name = "QuoteCk"
        Me.QuoteCk.Size = New System.Drawing.Size(68, 22)
        Me.QuoteCk.TabIndex = 5
        Me.QuoteCk.Tag = "Quote."
        Me.QuoteCk.Text = "Quote"
        Me.QuoteCk.UseVisualStyleBackColor = True
        '
        'JobCk
        '
        Me.JobCk.Location = New System.Drawing.Point(142, 2)
        Me.JobCk.Name = "JobCk"
        Me.JobCk.Size = New System.Drawing.Size(68, 22)
        Me.JobCk.TabIndex = 6
        Me.JobCk.Tag = "Job card."
        Me.JobCk.Text = "Job"
        Me.JobCk.UseVisualStyleBackColor = True
        '
        'HireCk
        '
        Me.HireCk.Location = New System.Drawing.Point(72, 26)
        Me.HireCk.Name = "HireCk"
        Me.HireCk.Size = New System.Drawing.Size(68, 22)
        Me.HireCk.TabIndex = 7
        Me.HireCk.Tag = "Hire."
        Me.HireCk.Text = "Hire"
        Me.HireCk.UseVisualStyleBackColor = True
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Name = "Label95"
        '
        'PhBox
        '
        Me.PhBox.Location = New System.Drawing.Point(2, 56)
        Me.PhBox.Name = "PhBox"
        Me.PhBox.Size = New System.Drawing.Size(126, 22)
        Me.PhBox.TabIndex = 3
        Me.PhBox.Tag = "Phone."
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Name = "Label94"
        '
        'CityBox
        '
        Me.CityBox.Location = New System.Drawing.Point(252, 30)
        Me.CityBox.Name = "CityBox"
        Me.CityBox.Size = New System.Drawing.Size(146, 22)
        Me.CityBox.TabIndex = 4
        Me.CityBox.Tag = "City."
        '
        'addBox
        '
        Me.addBox.Location = New System.Drawing.Point(2, 30)
        Me.addBox.Name = "addBox"
        Me.addBox.Size = New System.Drawing.Size(246, 22)
        Me.addBox.TabIndex = 5
        Me.addBox.Tag = "Address."
        '
        'PostBox
        '
        Me.PostBox.Location = New System.Drawing.Point(402, 30)
        Me.PostBox.Name = "PostBox"
        Me.PostBox.Size = New System.Drawing.Size(66, 22)
        Me.PostBox.TabIndex = 6
        Me.PostBox.Tag = "Post code."
        '
        'MobBox
        '
        Me.MobBox.Location = New System.Drawing.Point(262, 56)
        Me.MobBox.Name = "MobBox"
        Me.MobBox.Size = New System.Drawing.Size(126, 22)
        Me.MobBox.TabIndex = 7
        Me.MobBox.Tag = "Mobile."
        '
        'FaxBox
        '
        Me.FaxBox.Location = New System.Drawing.Point(132, 56)
        Me.FaxBox.Name = "FaxBox"
        Me.FaxBox.Size = New System.Drawing.Size(126, 22)
        Me.FaxBox.TabIndex = 8
        Me.FaxBox.Tag = "Fax."
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Name = "Label97"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Name = "Label96"
        '
        'JobL
        '
        Me.JobL.AutoSize = True
        Me.JobL.Location = New System.Drawing.Point(172, 85)
        Me.JobL.Name = "JobL"
        '
        'OrdBox
        '
        Me.OrdBox.Location = New System.Drawing.Point(62, 82)
        Me.OrdBox.Name = "OrdBox"
        Me.OrdBox.Size = New System.Drawing.Size(106, 22)
        Me.OrdBox.TabIndex = 9
        Me.OrdBox.Tag = "Order number."
        '
        'CodeBox
        '
        Me.CodeBox.Location = New System.Drawing.Point(402, 82)
        Me.CodeBox.Name = "CodeBox"
        Me.CodeBox.Size = New System.Drawing.Size(106, 22)
        Me.CodeBox.TabIndex = 10
        Me.CodeBox.Tag = "Code."
        '
        'SpareBox
        '
        Me.SpareBox.Location = New System.Drawing.Point(572, 82)
        Me.SpareBox.Name = "SpareBox"
        Me.SpareBox.Size = New System.Drawing.Size(196, 22)
        Me.SpareBox.TabIndex = 11
        Me.SpareBox.Tag = "Spare."
        '
        'OrderL
        '
        Me.OrderL.AutoSize = True
        Me.OrderL.Location = New System.Drawing.Point(2, 85)
        Me.OrderL.Name = "OrderL"
        '
        'SpareL
        '
        Me.SpareL.AutoSize = True
        Me.SpareL.Location = New System.Drawing.Point(512, 85)
        Me.SpareL.Name = "SpareL"
        '
        'CodeL
        '
        Me.CodeL.AutoSize = True
        Me.CodeL.Location = New System.Drawing.Point(342, 85)
        Me.CodeL.Name = "CodeL"
        '
        'CrDateBox
        '
        Me.CrDateBox.Location = New System.Drawing.Point(92, 108)
        Me.CrDateBox.Name = "CrDateBox"
        Me.CrDateBox.Size = New System.Drawing.Size(86, 22)
        Me.CrDateBox.TabIndex = 12
        Me.CrDateBox.Tag = "Created date DD-MM-YYYY."
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(2, 111)
        Me.Label104.Name = "Label104"
        '
        'ABNBox
        '
        Me.ABNBox.Location = New System.Drawing.Point(392, 56)
        Me.ABNBox.Name = "ABNBox"
        Me.ABNBox.Size = New System.Drawing.Size(126, 22)
        Me.ABNBox.TabIndex = 13
        Me.ABNBox.Tag = "Tax number."
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Name = "Label103"
        '
        'jobBox
        '
        Me.jobBox.Location = New System.Drawing.Point(232, 82)
        Me.jobBox.Name = "jobBox"
        Me.jobBox.Size = New System.Drawing.Size(106, 22)
        Me.jobBox.TabIndex = 14
        Me.jobBox.Tag = "Job number."
        '
        'RateBox
        '
        Me.RateBox.Location = New System.Drawing.Point(730, 108)
        Me.RateBox.Name = "RateBox"
        Me.RateBox.Size = New System.Drawing.Size(46, 22)
        Me.RateBox.TabIndex = 15
        Me.RateBox.Tag = "Rate."
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Name = "Label107"
        '
        'TermBox
        '
        Me.TermBox.Location = New System.Drawing.Point(680, 108)
        Me.TermBox.Name = "TermBox"
        Me.TermBox.Size = New System.Drawing.Size(46, 22)
        Me.TermBox.TabIndex = 16
        Me.TermBox.Tag = "Terms in days."
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Name = "Label106"
        '
        'AgeBox
        '
        Me.AgeBox.Location = New System.Drawing.Point(480, 108)
        Me.AgeBox.Name = "AgeBox"
        Me.AgeBox.Size = New System.Drawing.Size(46, 22)
        Me.AgeBox.TabIndex = 17
        Me.AgeBox.Tag = "Ageing."
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(420, 111)
        Me.Label105.Name = "Label105"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Name = "Label108"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(182, 111)
        Me.Label110.Name = "Label110"
        '
        'YearBox
        '
        Me.YearBox.Location = New System.Drawing.Point(370, 108)
        Me.YearBox.Name = "YearBox"
        Me.YearBox.Size = New System.Drawing.Size(46, 22)
        Me.YearBox.TabIndex = 18
        Me.YearBox.Tag = "Year."
        '
        'MonBox
        '
        Me.MonBox.Location = New System.Drawing.Point(336, 108)
        Me.MonBox.Name = "MonBox"
        Me.MonBox.Size = New System.Drawing.Size(30, 22)
        Me.MonBox.TabIndex = 19
        Me.MonBox.Tag = "Month."
        '
        'DayBox
        '
        Me.DayBox.Location = New System.Drawing.Point(302, 108)
        Me.DayBox.Name = "DayBox"
        Me.DayBox.Size = New System.Drawing.Size(30, 22)
        Me.DayBox.TabIndex = 20
        Me.DayBox.Tag = "Day."
        '
        'StaffBox
        '
        Me.StaffBox.Location = New System.Drawing.Point(2, 134)
        Me.StaffBox.Name = "StaffBox"
        Me.StaffBox.Size = New System.Drawing.Size(36, 22)
        Me.StaffBox.TabIndex = 21
        Me.StaffBox.Tag = "Sales person number."
        '
        'salespL
        '
        Me.salespL.AutoSize = True
        Me.salespL.Location = New System.Drawing.Point(42, 137)
        Me.salespL.Name = "salespL"
        '
        'invnumLabel
        '
        Me.invnumLabel.Location = New System.Drawing.Point(260, 26)
        Me.invnumLabel.Name = "invnumLabel"
        Me.invnumLabel.Size = New System.Drawing.Size(150, 20)
        Me.invnumLabel.Tag = "Invoice number."
        '
        'YesEmailedCk
        '
        Me.YesEmailedCk.Location = New System.Drawing.Point(522, 56)
        Me.YesEmailedCk.Name = "YesEmailedCk"
        Me.YesEmailedCk.Size = New System.Drawing.Size(86, 22)
        Me.YesEmailedCk.TabIndex = 22
        Me.YesEmailedCk.Tag = "Ticked when the invoice has been emailed."
        Me.YesEmailedCk.Text = "Emailed"
        Me.YesEmailedCk.UseVisualStyleBackColor = True
        '
        'YesPrintedCk
        '
        Me.YesPrintedCk.Location = New System.Drawing.Point(612, 56)
        Me.YesPrintedCk.Name = "YesPrintedCk"
        Me.YesPrintedCk.Size = New System.Drawing.Size(86, 22)
        Me.YesPrintedCk.TabIndex = 23
        Me.YesPrintedCk.Tag = "Ticked when the invoice has been printed."
        Me.YesPrintedCk.Text = "Printed"
        Me.YesPrintedCk.UseVisualStyleBackColor = True
        '
        'TotalsPanel
        '
        Me.TotalsPanel.Controls.Add(Me.InvTotLabel)
        Me.TotalsPanel.Controls.Add(Me.PartPaidLabel)
        Me.TotalsPanel.Controls.Add(Me.TotMarkLabel)
        Me.TotalsPanel.Controls.Add(Me.labCostLabel)
        Me.TotalsPanel.Controls.Add(Me.ExTaxTotLabel)
        Me.TotalsPanel.Controls.Add(Me.partmarkLabel)
        Me.TotalsPanel.Controls.Add(Me.LabMarkLabel)
        Me.TotalsPanel.Controls.Add(Me.LabSellLabel)
        Me.TotalsPanel.Controls.Add(Me.partsellLabel)
        Me.TotalsPanel.Controls.Add(Me.pointsLabel)
        Me.TotalsPanel.Controls.Add(Me.Label121)
        Me.TotalsPanel.Controls.Add(Me.Label128)
        Me.TotalsPanel.Controls.Add(Me.Label127)
        Me.TotalsPanel.Controls.Add(Me.Label126)
        Me.TotalsPanel.Controls.Add(Me.Label125)
        Me.TotalsPanel.Controls.Add(Me.Label124)
        Me.TotalsPanel.Controls.Add(Me.Label123)
        Me.TotalsPanel.Controls.Add(Me.Label122)
        Me.TotalsPanel.Controls.Add(Me.Label131)
        Me.TotalsPanel.Controls.Add(Me.Label130)
        Me.TotalsPanel.Controls.Add(Me.Label129)
        Me.TotalsPanel.Controls.Add(Me.Label133)
        Me.TotalsPanel.Controls.Add(Me.Label132)
        Me.TotalsPanel.Controls.Add(Me.ReturnBut)
        Me.TotalsPanel.Controls.Add(Me.pointTxtBox)
        Me.TotalsPanel.Controls.Add(Me.Label150)
        Me.TotalsPanel.Controls.Add(Me.TaxTotLabel)
        Me.TotalsPanel.Controls.Add(Me.OStandingLabel)
        Me.TotalsPanel.Controls.Add(Me.partscostLabel)
        Me.TotalsPanel.Location = New System.Drawing.Point(720, 288)
        Me.TotalsPanel.Name = "TotalsPanel"
        Me.TotalsPanel.Size = New System.Drawing.Size(288, 240)
        Me.TotalsPanel.Tag = "Invoice totals."
        '
        'EditButPanel
        '
        Me.EditButPanel.Controls.Add(Me.Label135)
        Me.EditButPanel.Controls.Add(Me.AccDocBut)
        Me.EditButPanel.Controls.Add(Me.ServiceBut)
        Me.EditButPanel.Controls.Add(Me.stock2But)
        Me.EditButPanel.Controls.Add(Me.wrapBut)
        Me.EditButPanel.Controls.Add(Me.updateBut)
        Me.EditButPanel.Controls.Add(Me.replaceBut)
        Me.EditButPanel.Controls.Add(Me.emailsaveBut)
        Me.EditButPanel.Controls.Add(Me.VTotBut)
        Me.EditButPanel.Controls.Add(Me.InvDocBut)
        Me.EditButPanel.Controls.Add(Me.Label136)
        Me.EditButPanel.Controls.Add(Me.SaveBut)
        Me.EditButPanel.Controls.Add(Me.prnSavBut)
        Me.EditButPanel.Controls.Add(Me.spellBut)
        Me.EditButPanel.Controls.Add(Me.noteBut)
        Me.EditButPanel.Controls.Add(Me.CEmailBut)
        Me.EditButPanel.Controls.Add(Me.hotkeyBut)
        Me.EditButPanel.Controls.Add(Me.pay2but)
        Me.EditButPanel.Controls.Add(Me.collateCk)
        Me.EditButPanel.Controls.Add(Me.marktagCk)
        Me.EditButPanel.Controls.Add(Me.notaxCk)
        Me.EditButPanel.Controls.Add(Me.taxck)
        Me.EditButPanel.Controls.Add(Me.colbut)
        Me.EditButPanel.Controls.Add(Me.WordRapCk)
        Me.EditButPanel.Location = New System.Drawing.Point(725, 223)
        Me.EditButPanel.Name = "EditButPanel"
        Me.EditButPanel.Size = New System.Drawing.Size(283, 306)
        Me.EditButPanel.Tag = "Edit buttons."
        Me.EditButPanel.Visible = False
        '
        'ViewButPanel
        '
        Me.ViewButPanel.Controls.Add(Me.FormExitBut)
        Me.ViewButPanel.Controls.Add(Me.InvDnBut)
        Me.ViewButPanel.Controls.Add(Me.InvUpBut)
        Me.ViewButPanel.Controls.Add(Me.NewBut)
        Me.ViewButPanel.Controls.Add(Me.copyBut)
        Me.ViewButPanel.Controls.Add(Me.invDocVBut)
        Me.ViewButPanel.Controls.Add(Me.loadoldBut)
        Me.ViewButPanel.Controls.Add(Me.EmailBut)
        Me.ViewButPanel.Controls.Add(Me.PayInvBut)
        Me.ViewButPanel.Controls.Add(Me.viewTotBut)
        Me.ViewButPanel.Controls.Add(Me.PrnAllBut)
        Me.ViewButPanel.Controls.Add(Me.PrnBut)
        Me.ViewButPanel.Controls.Add(Me.Label134)
        Me.ViewButPanel.Location = New System.Drawing.Point(725, 223)
        Me.ViewButPanel.Name = "ViewButPanel"
        Me.ViewButPanel.Size = New System.Drawing.Size(283, 306)
        Me.ViewButPanel.Tag = "View buttons."
        '
        'InvTotLabel
        '
        Me.InvTotLabel.AutoSize = True
        Me.InvTotLabel.Location = New System.Drawing.Point(146, 84)
        Me.InvTotLabel.Name = "InvTotLabel"
        '
        'PartPaidLabel
        '
        Me.PartPaidLabel.AutoSize = True
        Me.PartPaidLabel.Location = New System.Drawing.Point(4, 104)
        Me.PartPaidLabel.Name = "PartPaidLabel"
        '
        'TotMarkLabel
        '
        Me.TotMarkLabel.AutoSize = True
        Me.TotMarkLabel.Location = New System.Drawing.Point(4, 64)
        Me.TotMarkLabel.Name = "TotMarkLabel"
        '
        'labCostLabel
        '
        Me.labCostLabel.AutoSize = True
        Me.labCostLabel.Location = New System.Drawing.Point(146, 24)
        Me.labCostLabel.Name = "labCostLabel"
        '
        'ExTaxTotLabel
        '
        Me.ExTaxTotLabel.AutoSize = True
        Me.ExTaxTotLabel.Location = New System.Drawing.Point(146, 64)
        Me.ExTaxTotLabel.Name = "ExTaxTotLabel"
        '
        'partmarkLabel
        '
        Me.partmarkLabel.AutoSize = True
        Me.partmarkLabel.Location = New System.Drawing.Point(146, 4)
        Me.partmarkLabel.Name = "partmarkLabel"
        '
        'LabMarkLabel
        '
        Me.LabMarkLabel.AutoSize = True
        Me.LabMarkLabel.Location = New System.Drawing.Point(4, 44)
        Me.LabMarkLabel.Name = "LabMarkLabel"
        '
        'LabSellLabel
        '
        Me.LabSellLabel.AutoSize = True
        Me.LabSellLabel.Location = New System.Drawing.Point(146, 44)
        Me.LabSellLabel.Name = "LabSellLabel"
        '
        'partsellLabel
        '
        Me.partsellLabel.AutoSize = True
        Me.partsellLabel.Location = New System.Drawing.Point(4, 24)
        Me.partsellLabel.Name = "partsellLabel"
        '
        'pointsLabel
        '
        Me.pointsLabel.AutoSize = True
        Me.pointsLabel.Location = New System.Drawing.Point(4, 124)
        Me.pointsLabel.Name = "pointsLabel"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Name = "Label121"
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Name = "Label128"
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Name = "Label127"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Name = "Label126"
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Name = "Label125"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Name = "Label124"
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Name = "Label123"
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Name = "Label122"
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Name = "Label131"
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Name = "Label130"
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Name = "Label129"
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Name = "Label133"
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Name = "Label132"
        '
        'InvDnBut
        '
        Me.InvDnBut.Location = New System.Drawing.Point(94, 2)
        Me.InvDnBut.Name = "InvDnBut"
        Me.InvDnBut.Size = New System.Drawing.Size(88, 38)
        Me.InvDnBut.TabIndex = 1
        Me.InvDnBut.Tag = "Show the previous invoice."
        Me.InvDnBut.Text = "<"
        Me.InvDnBut.UseVisualStyleBackColor = True
        '
        'InvUpBut
        '
        Me.InvUpBut.Location = New System.Drawing.Point(186, 2)
        Me.InvUpBut.Name = "InvUpBut"
        Me.InvUpBut.Size = New System.Drawing.Size(88, 38)
        Me.InvUpBut.TabIndex = 2
        Me.InvUpBut.Tag = "Show the next invoice."
        Me.InvUpBut.Text = ">"
        Me.InvUpBut.UseVisualStyleBackColor = True
        '
        'NewBut
        '
        Me.NewBut.Location = New System.Drawing.Point(2, 44)
        Me.NewBut.Name = "NewBut"
        Me.NewBut.Size = New System.Drawing.Size(88, 38)
        Me.NewBut.TabIndex = 3
        Me.NewBut.Tag = "Start a new invoice."
        Me.NewBut.Text = "New"
        Me.NewBut.UseVisualStyleBackColor = True
        '
        'copyBut
        '
        Me.copyBut.Location = New System.Drawing.Point(94, 44)
        Me.copyBut.Name = "copyBut"
        Me.copyBut.Size = New System.Drawing.Size(88, 38)
        Me.copyBut.TabIndex = 4
        Me.copyBut.Tag = "Copy this invoice to a new one."
        Me.copyBut.Text = "Copy"
        Me.copyBut.UseVisualStyleBackColor = True
        '
        'invDocVBut
        '
        Me.invDocVBut.Location = New System.Drawing.Point(186, 44)
        Me.invDocVBut.Name = "invDocVBut"
        Me.invDocVBut.Size = New System.Drawing.Size(88, 38)
        Me.invDocVBut.TabIndex = 5
        Me.invDocVBut.Tag = "Open the documents of this invoice."
        Me.invDocVBut.Text = "Docs"
        Me.invDocVBut.UseVisualStyleBackColor = True
        '
        'loadoldBut
        '
        Me.loadoldBut.Location = New System.Drawing.Point(2, 86)
        Me.loadoldBut.Name = "loadoldBut"
        Me.loadoldBut.Size = New System.Drawing.Size(88, 38)
        Me.loadoldBut.TabIndex = 6
        Me.loadoldBut.Tag = "Load another invoice by number."
        Me.loadoldBut.Text = "Load"
        Me.loadoldBut.UseVisualStyleBackColor = True
        '
        'EmailBut
        '
        Me.EmailBut.Location = New System.Drawing.Point(94, 86)
        Me.EmailBut.Name = "EmailBut"
        Me.EmailBut.Size = New System.Drawing.Size(88, 38)
        Me.EmailBut.TabIndex = 7
        Me.EmailBut.Tag = "Email this invoice."
        Me.EmailBut.Text = "Email"
        Me.EmailBut.UseVisualStyleBackColor = True
        '
        'PayInvBut
        '
        Me.PayInvBut.Location = New System.Drawing.Point(186, 86)
        Me.PayInvBut.Name = "PayInvBut"
        Me.PayInvBut.Size = New System.Drawing.Size(88, 38)
        Me.PayInvBut.TabIndex = 8
        Me.PayInvBut.Tag = "Pay this invoice."
        Me.PayInvBut.Text = "Pay"
        Me.PayInvBut.UseVisualStyleBackColor = True
        '
        'viewTotBut
        '
        Me.viewTotBut.Location = New System.Drawing.Point(2, 128)
        Me.viewTotBut.Name = "viewTotBut"
        Me.viewTotBut.Size = New System.Drawing.Size(88, 38)
        Me.viewTotBut.TabIndex = 9
        Me.viewTotBut.Tag = "View the invoice totals."
        Me.viewTotBut.Text = "Totals"
        Me.viewTotBut.UseVisualStyleBackColor = True
        '
        'PrnAllBut
        '
        Me.PrnAllBut.Location = New System.Drawing.Point(94, 128)
        Me.PrnAllBut.Name = "PrnAllBut"
        Me.PrnAllBut.Size = New System.Drawing.Size(88, 38)
        Me.PrnAllBut.TabIndex = 10
        Me.PrnAllBut.Tag = "Print all copies of this invoice."
        Me.PrnAllBut.Text = "Print All"
        Me.PrnAllBut.UseVisualStyleBackColor = True
        '
        'PrnBut
        '
        Me.PrnBut.Location = New System.Drawing.Point(186, 128)
        Me.PrnBut.Name = "PrnBut"
        Me.PrnBut.Size = New System.Drawing.Size(88, 38)
        Me.PrnBut.TabIndex = 11
        Me.PrnBut.Tag = "Print this invoice."
        Me.PrnBut.Text = "Print"
        Me.PrnBut.UseVisualStyleBackColor = True
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Name = "Label134"
        '
        'ReturnBut
        '
        Me.ReturnBut.Location = New System.Drawing.Point(190, 150)
        Me.ReturnBut.Name = "ReturnBut"
        Me.ReturnBut.Size = New System.Drawing.Size(90, 28)
        Me.ReturnBut.TabIndex = 0
        Me.ReturnBut.Tag = "Return to the buttons."
        Me.ReturnBut.Text = "Return"
        Me.ReturnBut.UseVisualStyleBackColor = True
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Name = "Label135"
        '
        'AccDocBut
        '
        Me.AccDocBut.Location = New System.Drawing.Point(2, 2)
        Me.AccDocBut.Name = "AccDocBut"
        Me.AccDocBut.Size = New System.Drawing.Size(88, 34)
        Me.AccDocBut.TabIndex = 0
        Me.AccDocBut.Tag = "Open the documents of this account."
        Me.AccDocBut.Text = "Acc Docs"
        Me.AccDocBut.UseVisualStyleBackColor = True
        '
        'ServiceBut
        '
        Me.ServiceBut.Location = New System.Drawing.Point(94, 2)
        Me.ServiceBut.Name = "ServiceBut"
        Me.ServiceBut.Size = New System.Drawing.Size(88, 34)
        Me.ServiceBut.TabIndex = 1
        Me.ServiceBut.Tag = "Set the service person for this job."
        Me.ServiceBut.Text = "Service"
        Me.ServiceBut.UseVisualStyleBackColor = True
        '
        'stock2But
        '
        Me.stock2But.Location = New System.Drawing.Point(186, 2)
        Me.stock2But.Name = "stock2But"
        Me.stock2But.Size = New System.Drawing.Size(88, 34)
        Me.stock2But.TabIndex = 2
        Me.stock2But.Tag = "Open the stock list to add parts."
        Me.stock2But.Text = "Stock"
        Me.stock2But.UseVisualStyleBackColor = True
        '
        'wrapBut
        '
        Me.wrapBut.Location = New System.Drawing.Point(2, 40)
        Me.wrapBut.Name = "wrapBut"
        Me.wrapBut.Size = New System.Drawing.Size(88, 34)
        Me.wrapBut.TabIndex = 3
        Me.wrapBut.Tag = "Turn word wrap of the lines on or off."
        Me.wrapBut.Text = "Wrap"
        Me.wrapBut.UseVisualStyleBackColor = True
        '
        'updateBut
        '
        Me.updateBut.Location = New System.Drawing.Point(94, 40)
        Me.updateBut.Name = "updateBut"
        Me.updateBut.Size = New System.Drawing.Size(88, 34)
        Me.updateBut.TabIndex = 4
        Me.updateBut.Tag = "Update the prices of the lines from the stock file."
        Me.updateBut.Text = "Update"
        Me.updateBut.UseVisualStyleBackColor = True
        '
        'replaceBut
        '
        Me.replaceBut.Location = New System.Drawing.Point(186, 40)
        Me.replaceBut.Name = "replaceBut"
        Me.replaceBut.Size = New System.Drawing.Size(88, 34)
        Me.replaceBut.TabIndex = 5
        Me.replaceBut.Tag = "Replace the part on this line."
        Me.replaceBut.Text = "Replace"
        Me.replaceBut.UseVisualStyleBackColor = True
        '
        'emailsaveBut
        '
        Me.emailsaveBut.Location = New System.Drawing.Point(2, 78)
        Me.emailsaveBut.Name = "emailsaveBut"
        Me.emailsaveBut.Size = New System.Drawing.Size(88, 34)
        Me.emailsaveBut.TabIndex = 6
        Me.emailsaveBut.Tag = "Save and email this invoice."
        Me.emailsaveBut.Text = "Save + Email"
        Me.emailsaveBut.UseVisualStyleBackColor = True
        '
        'VTotBut
        '
        Me.VTotBut.Location = New System.Drawing.Point(94, 78)
        Me.VTotBut.Name = "VTotBut"
        Me.VTotBut.Size = New System.Drawing.Size(88, 34)
        Me.VTotBut.TabIndex = 7
        Me.VTotBut.Tag = "View the invoice totals."
        Me.VTotBut.Text = "Totals"
        Me.VTotBut.UseVisualStyleBackColor = True
        '
        'InvDocBut
        '
        Me.InvDocBut.Location = New System.Drawing.Point(186, 78)
        Me.InvDocBut.Name = "InvDocBut"
        Me.InvDocBut.Size = New System.Drawing.Size(88, 34)
        Me.InvDocBut.TabIndex = 8
        Me.InvDocBut.Tag = "Open the documents of this invoice."
        Me.InvDocBut.Text = "Docs"
        Me.InvDocBut.UseVisualStyleBackColor = True
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Name = "Label136"
        '
        'FindOPTPanel
        '
        Me.FindOPTPanel.Controls.Add(Me.partnumCk)
        Me.FindOPTPanel.Controls.Add(Me.descripCk)
        Me.FindOPTPanel.Controls.Add(Me.catalogCk)
        Me.FindOPTPanel.Controls.Add(Me.groupCk)
        Me.FindOPTPanel.Controls.Add(Me.Label91)
        Me.FindOPTPanel.Controls.Add(Me.noteCk)
        Me.FindOPTPanel.Controls.Add(Me.AskPriceCk)
        Me.FindOPTPanel.Controls.Add(Me.askQutCk)
        Me.FindOPTPanel.Controls.Add(Me.AskDisCk)
        Me.FindOPTPanel.Controls.Add(Me.Panel2)
        Me.FindOPTPanel.Controls.Add(Me.Label137)
        Me.FindOPTPanel.Controls.Add(Me.Label139)
        Me.FindOPTPanel.Controls.Add(Me.SavefindsetBut)
        Me.FindOPTPanel.Controls.Add(Me.stocklabel)
        Me.FindOPTPanel.Controls.Add(Me.DateLabel)
        Me.FindOPTPanel.Controls.Add(Me.PointListLabel)
        Me.FindOPTPanel.Controls.Add(Me.GroupLabel)
        Me.FindOPTPanel.Controls.Add(Me.binLabel)
        Me.FindOPTPanel.Controls.Add(Me.retailLabel)
        Me.FindOPTPanel.Controls.Add(Me.Label109)
        Me.FindOPTPanel.Controls.Add(Me.Label114)
        Me.FindOPTPanel.Controls.Add(Me.Label116)
        Me.FindOPTPanel.Controls.Add(Me.Label118)
        Me.FindOPTPanel.Controls.Add(Me.Label120)
        Me.FindOPTPanel.Controls.Add(Me.Label138)
        Me.FindOPTPanel.Controls.Add(Me.hotkeyCk)
        Me.FindOPTPanel.Controls.Add(Me.listfullCk)
        Me.FindOPTPanel.Controls.Add(Me.scanbackCk)
        Me.FindOPTPanel.Controls.Add(Me.picShowCk)
        Me.FindOPTPanel.Location = New System.Drawing.Point(720, 224)
        Me.FindOPTPanel.Name = "FindOPTPanel"
        Me.FindOPTPanel.Size = New System.Drawing.Size(288, 230)
        Me.FindOPTPanel.Tag = "Find options."
        Me.FindOPTPanel.Visible = False
        '
        'AskPriceCk
        '
        Me.AskPriceCk.Location = New System.Drawing.Point(192, 24)
        Me.AskPriceCk.Name = "AskPriceCk"
        Me.AskPriceCk.Size = New System.Drawing.Size(93, 20)
        Me.AskPriceCk.TabIndex = 5
        Me.AskPriceCk.Tag = "Ask for the price when a part is added."
        Me.AskPriceCk.Text = "Ask Price"
        Me.AskPriceCk.UseVisualStyleBackColor = True
        '
        'askQutCk
        '
        Me.askQutCk.Location = New System.Drawing.Point(2, 46)
        Me.askQutCk.Name = "askQutCk"
        Me.askQutCk.Size = New System.Drawing.Size(93, 20)
        Me.askQutCk.TabIndex = 6
        Me.askQutCk.Tag = "Ask for the quantity when a part is added."
        Me.askQutCk.Text = "Ask Qty"
        Me.askQutCk.UseVisualStyleBackColor = True
        '
        'AskDisCk
        '
        Me.AskDisCk.Location = New System.Drawing.Point(97, 46)
        Me.AskDisCk.Name = "AskDisCk"
        Me.AskDisCk.Size = New System.Drawing.Size(93, 20)
        Me.AskDisCk.TabIndex = 7
        Me.AskDisCk.Tag = "Ask for a discount when a part is added."
        Me.AskDisCk.Text = "Ask Discount"
        Me.AskDisCk.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.TradeCk)
        Me.Panel2.Controls.Add(Me.BulkCk)
        Me.Panel2.Controls.Add(Me.WholeCk)
        Me.Panel2.Controls.Add(Me.RetailCk)
        Me.Panel2.Controls.Add(Me.rateLabel)
        Me.Panel2.Location = New System.Drawing.Point(2, 122)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(284, 24)
        Me.Panel2.Tag = "Price level used for parts."
        '
        'TradeCk
        '
        Me.TradeCk.Location = New System.Drawing.Point(72, 2)
        Me.TradeCk.Name = "TradeCk"
        Me.TradeCk.Size = New System.Drawing.Size(68, 20)
        Me.TradeCk.TabIndex = 0
        Me.TradeCk.Tag = "Use trade prices."
        Me.TradeCk.Text = "Trade"
        Me.TradeCk.UseVisualStyleBackColor = True
        '
        'BulkCk
        '
        Me.BulkCk.Location = New System.Drawing.Point(212, 2)
        Me.BulkCk.Name = "BulkCk"
        Me.BulkCk.Size = New System.Drawing.Size(68, 20)
        Me.BulkCk.TabIndex = 1
        Me.BulkCk.Tag = "Use bulk prices."
        Me.BulkCk.Text = "Bulk"
        Me.BulkCk.UseVisualStyleBackColor = True
        '
        'WholeCk
        '
        Me.WholeCk.Location = New System.Drawing.Point(142, 2)
        Me.WholeCk.Name = "WholeCk"
        Me.WholeCk.Size = New System.Drawing.Size(68, 20)
        Me.WholeCk.TabIndex = 2
        Me.WholeCk.Tag = "Use wholesale prices."
        Me.WholeCk.Text = "Wholesale"
        Me.WholeCk.UseVisualStyleBackColor = True
        '
        'RetailCk
        '
        Me.RetailCk.Location = New System.Drawing.Point(2, 2)
        Me.RetailCk.Name = "RetailCk"
        Me.RetailCk.Size = New System.Drawing.Size(68, 20)
        Me.RetailCk.TabIndex = 3
        Me.RetailCk.Tag = "Use retail prices."
        Me.RetailCk.Text = "Retail"
        Me.RetailCk.UseVisualStyleBackColor = True
        '
        'rateLabel
        '
        Me.rateLabel.AutoSize = True
        Me.rateLabel.Location = New System.Drawing.Point(0, 0)
        Me.rateLabel.Name = "rateLabel"
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Name = "Label137"
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Name = "Label139"
        '
        'ScanFindLabel
        '
        Me.ScanFindLabel.AutoSize = True
        Me.ScanFindLabel.Location = New System.Drawing.Point(2, 59)
        Me.ScanFindLabel.Name = "ScanFindLabel"
        '
        'SaveBut
        '
        Me.SaveBut.Location = New System.Drawing.Point(2, 116)
        Me.SaveBut.Name = "SaveBut"
        Me.SaveBut.Size = New System.Drawing.Size(88, 34)
        Me.SaveBut.TabIndex = 9
        Me.SaveBut.Tag = "Save this invoice."
        Me.SaveBut.Text = "Save"
        Me.SaveBut.UseVisualStyleBackColor = True
        '
        'prnSavBut
        '
        Me.prnSavBut.Location = New System.Drawing.Point(94, 116)
        Me.prnSavBut.Name = "prnSavBut"
        Me.prnSavBut.Size = New System.Drawing.Size(88, 34)
        Me.prnSavBut.TabIndex = 10
        Me.prnSavBut.Tag = "Save and print this invoice."
        Me.prnSavBut.Text = "Save + Print"
        Me.prnSavBut.UseVisualStyleBackColor = True
        '
        'SavefindsetBut
        '
        Me.SavefindsetBut.Location = New System.Drawing.Point(2, 92)
        Me.SavefindsetBut.Name = "SavefindsetBut"
        Me.SavefindsetBut.Size = New System.Drawing.Size(90, 26)
        Me.SavefindsetBut.TabIndex = 8
        Me.SavefindsetBut.Tag = "Save these find settings."
        Me.SavefindsetBut.Text = "Save"
        Me.SavefindsetBut.UseVisualStyleBackColor = True
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Name = "Label82"
        '
        'stocklabel
        '
        Me.stocklabel.AutoSize = True
        Me.stocklabel.Location = New System.Drawing.Point(4, 150)
        Me.stocklabel.Name = "stocklabel"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Name = "Label115"
        '
        'DateLabel
        '
        Me.DateLabel.AutoSize = True
        Me.DateLabel.Location = New System.Drawing.Point(146, 150)
        Me.DateLabel.Name = "DateLabel"
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Name = "Label113"
        '
        'PointListLabel
        '
        Me.PointListLabel.AutoSize = True
        Me.PointListLabel.Location = New System.Drawing.Point(4, 170)
        Me.PointListLabel.Name = "PointListLabel"
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Name = "Label119"
        '
        'GroupLabel
        '
        Me.GroupLabel.AutoSize = True
        Me.GroupLabel.Location = New System.Drawing.Point(146, 170)
        Me.GroupLabel.Name = "GroupLabel"
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Name = "Label117"
        '
        'binLabel
        '
        Me.binLabel.AutoSize = True
        Me.binLabel.Location = New System.Drawing.Point(4, 190)
        Me.binLabel.Name = "binLabel"
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Name = "Label141"
        '
        'retailLabel
        '
        Me.retailLabel.AutoSize = True
        Me.retailLabel.Location = New System.Drawing.Point(146, 190)
        Me.retailLabel.Name = "retailLabel"
        '
        'Timer1
        '
        '
        'loadStockbookBut
        '
        Me.loadStockbookBut.Location = New System.Drawing.Point(2, 108)
        Me.loadStockbookBut.Name = "loadStockbookBut"
        Me.loadStockbookBut.Size = New System.Drawing.Size(86, 22)
        Me.loadStockbookBut.TabIndex = 8
        Me.loadStockbookBut.Tag = "Load another stock file."
        Me.loadStockbookBut.Text = "Stock File"
        Me.loadStockbookBut.UseVisualStyleBackColor = True
        '
        'ExitStockBut
        '
        Me.ExitStockBut.Location = New System.Drawing.Point(92, 108)
        Me.ExitStockBut.Name = "ExitStockBut"
        Me.ExitStockBut.Size = New System.Drawing.Size(66, 22)
        Me.ExitStockBut.TabIndex = 9
        Me.ExitStockBut.Tag = "Close the stock list."
        Me.ExitStockBut.Text = "Exit"
        Me.ExitStockBut.UseVisualStyleBackColor = True
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(97, 158)
        Me.Label109.Name = "Label109"
        Me.Label109.Tag = "Stock on hand."
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Location = New System.Drawing.Point(192, 158)
        Me.Label114.Name = "Label114"
        Me.Label114.Tag = "Date of the last sale."
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Location = New System.Drawing.Point(2, 184)
        Me.Label116.Name = "Label116"
        Me.Label116.Tag = "Points of the part."
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(97, 184)
        Me.Label118.Name = "Label118"
        Me.Label118.Tag = "Group of the part."
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(192, 184)
        Me.Label120.Name = "Label120"
        Me.Label120.Tag = "Bin of the part."
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Location = New System.Drawing.Point(2, 210)
        Me.Label138.Name = "Label138"
        Me.Label138.Tag = "Retail price of the part."
        '
        'reloadBut
        '
        Me.reloadBut.Location = New System.Drawing.Point(212, 82)
        Me.reloadBut.Name = "reloadBut"
        Me.reloadBut.Size = New System.Drawing.Size(76, 22)
        Me.reloadBut.TabIndex = 10
        Me.reloadBut.Tag = "Reload the stock list."
        Me.reloadBut.Text = "Reload"
        Me.reloadBut.UseVisualStyleBackColor = True
        '
        'TypeLabel
        '
        Me.TypeLabel.Location = New System.Drawing.Point(420, 26)
        Me.TypeLabel.Name = "TypeLabel"
        Me.TypeLabel.Size = New System.Drawing.Size(240, 20)
        Me.TypeLabel.Tag = "Type of this document."
        '
        'Notepanel
        '
        Me.Notepanel.Controls.Add(Me.Label142)
        Me.Notepanel.Controls.Add(Me.Label146)
        Me.Notepanel.Controls.Add(Me.Label145)
        Me.Notepanel.Controls.Add(Me.Label144)
        Me.Notepanel.Controls.Add(Me.Label147)
        Me.Notepanel.Controls.Add(Me.noteexitBut)
        Me.Notepanel.Controls.Add(Me.NotesBox)
        Me.Notepanel.Controls.Add(Me.spellnoteBut)
        Me.Notepanel.Location = New System.Drawing.Point(120, 150)
        Me.Notepanel.Name = "Notepanel"
        Me.Notepanel.Size = New System.Drawing.Size(741, 423)
        Me.Notepanel.Tag = "Invoice notes."
        Me.Notepanel.Visible = False
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.Name = "Label142"
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Name = "Label146"
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Name = "Label145"
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Name = "Label144"
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.Name = "Label147"
        '
        'noteexitBut
        '
        Me.noteexitBut.Location = New System.Drawing.Point(650, 8)
        Me.noteexitBut.Name = "noteexitBut"
        Me.noteexitBut.Size = New System.Drawing.Size(80, 26)
        Me.noteexitBut.TabIndex = 0
        Me.noteexitBut.Text = "Exit"
        Me.noteexitBut.UseVisualStyleBackColor = True
        '
        'NotesBox
        '
        Me.NotesBox.Location = New System.Drawing.Point(10, 40)
        Me.NotesBox.Multiline = True
        Me.NotesBox.Name = "NotesBox"
        Me.NotesBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.NotesBox.Size = New System.Drawing.Size(720, 370)
        Me.NotesBox.TabIndex = 1
        '
        'showPictBut
        '
        Me.showPictBut.Location = New System.Drawing.Point(162, 108)
        Me.showPictBut.Name = "showPictBut"
        Me.showPictBut.Size = New System.Drawing.Size(66, 22)
        Me.showPictBut.TabIndex = 11
        Me.showPictBut.Tag = "Show the picture of the selected part."
        Me.showPictBut.Text = "Picture"
        Me.showPictBut.UseVisualStyleBackColor = True
        '
        'picturePanel
        '
        Me.picturePanel.Controls.Add(Me.PictureBox1)
        Me.picturePanel.Controls.Add(Me.PicttopPanel)
        Me.picturePanel.Location = New System.Drawing.Point(300, 100)
        Me.picturePanel.Name = "picturePanel"
        Me.picturePanel.Size = New System.Drawing.Size(400, 400)
        Me.picturePanel.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Tag = "Picture of the part."
        '
        'PicttopPanel
        '
        Me.PicttopPanel.Controls.Add(Me.picBut)
        Me.PicttopPanel.Controls.Add(Me.upPicBut)
        Me.PicttopPanel.Controls.Add(Me.maxpicBut)
        Me.PicttopPanel.Controls.Add(Me.dnpicbut)
        Me.PicttopPanel.Controls.Add(Me.exPicbut)
        Me.PicttopPanel.Controls.Add(Me.Label148)
        Me.PicttopPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.PicttopPanel.Name = "PicttopPanel"
        Me.PicttopPanel.Size = New System.Drawing.Size(400, 30)
        Me.PicttopPanel.Tag = "Double click to resize the picture."
        '
        'picBut
        '
        Me.picBut.Location = New System.Drawing.Point(2, 2)
        Me.picBut.Name = "picBut"
        Me.picBut.Size = New System.Drawing.Size(60, 26)
        Me.picBut.TabIndex = 0
        Me.picBut.Tag = "Choose a picture."
        Me.picBut.Text = "Picture"
        Me.picBut.UseVisualStyleBackColor = True
        '
        'upPicBut
        '
        Me.upPicBut.Location = New System.Drawing.Point(64, 2)
        Me.upPicBut.Name = "upPicBut"
        Me.upPicBut.Size = New System.Drawing.Size(60, 26)
        Me.upPicBut.TabIndex = 1
        Me.upPicBut.Tag = "Move the picture up."
        Me.upPicBut.Text = "Up"
        Me.upPicBut.UseVisualStyleBackColor = True
        '
        'maxpicBut
        '
        Me.maxpicBut.Location = New System.Drawing.Point(126, 2)
        Me.maxpicBut.Name = "maxpicBut"
        Me.maxpicBut.Size = New System.Drawing.Size(60, 26)
        Me.maxpicBut.TabIndex = 2
        Me.maxpicBut.Tag = "Enlarge the picture."
        Me.maxpicBut.Text = "Max"
        Me.maxpicBut.UseVisualStyleBackColor = True
        '
        'dnpicbut
        '
        Me.dnpicbut.Location = New System.Drawing.Point(188, 2)
        Me.dnpicbut.Name = "dnpicbut"
        Me.dnpicbut.Size = New System.Drawing.Size(60, 26)
        Me.dnpicbut.TabIndex = 3
        Me.dnpicbut.Tag = "Move the picture down."
        Me.dnpicbut.Text = "Down"
        Me.dnpicbut.UseVisualStyleBackColor = True
        '
        'exPicbut
        '
        Me.exPicbut.Location = New System.Drawing.Point(250, 2)
        Me.exPicbut.Name = "exPicbut"
        Me.exPicbut.Size = New System.Drawing.Size(60, 26)
        Me.exPicbut.TabIndex = 4
        Me.exPicbut.Tag = "Close the picture."
        Me.exPicbut.Text = "X"
        Me.exPicbut.UseVisualStyleBackColor = True
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.Name = "Label148"
        '
        'spellBut
        '
        Me.spellBut.Location = New System.Drawing.Point(186, 116)
        Me.spellBut.Name = "spellBut"
        Me.spellBut.Size = New System.Drawing.Size(88, 34)
        Me.spellBut.TabIndex = 11
        Me.spellBut.Tag = "Check the spelling of the customer details."
        Me.spellBut.Text = "Spell"
        Me.spellBut.UseVisualStyleBackColor = True
        '
        'noteBut
        '
        Me.noteBut.Location = New System.Drawing.Point(2, 154)
        Me.noteBut.Name = "noteBut"
        Me.noteBut.Size = New System.Drawing.Size(88, 34)
        Me.noteBut.TabIndex = 12
        Me.noteBut.Tag = "Open the invoice notes."
        Me.noteBut.Text = "Notes"
        Me.noteBut.UseVisualStyleBackColor = True
        '
        'C1Spell1
        '
        '
        'spellnoteBut
        '
        Me.spellnoteBut.Location = New System.Drawing.Point(560, 8)
        Me.spellnoteBut.Name = "spellnoteBut"
        Me.spellnoteBut.Size = New System.Drawing.Size(80, 26)
        Me.spellnoteBut.TabIndex = 2
        Me.spellnoteBut.Text = "Spell"
        Me.spellnoteBut.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(232, 108)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(66, 22)
        Me.Button1.TabIndex = 12
        Me.Button1.Tag = "Stock list."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'pointTxtBox
        '
        Me.pointTxtBox.Location = New System.Drawing.Point(4, 150)
        Me.pointTxtBox.Name = "pointTxtBox"
        Me.pointTxtBox.Size = New System.Drawing.Size(80, 22)
        Me.pointTxtBox.TabIndex = 1
        Me.pointTxtBox.Tag = "Points of this line."
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Name = "Label150"
        '
        'CEmailBut
        '
        Me.CEmailBut.Location = New System.Drawing.Point(94, 154)
        Me.CEmailBut.Name = "CEmailBut"
        Me.CEmailBut.Size = New System.Drawing.Size(88, 34)
        Me.CEmailBut.TabIndex = 13
        Me.CEmailBut.Tag = "Email the customer."
        Me.CEmailBut.Text = "Email Cust"
        Me.CEmailBut.UseVisualStyleBackColor = True
        '
        'HotKeyPanel
        '
        Me.HotKeyPanel.Controls.Add(Me.b1)
        Me.HotKeyPanel.Controls.Add(Me.b33)
        Me.HotKeyPanel.Controls.Add(Me.b25)
        Me.HotKeyPanel.Controls.Add(Me.b17)
        Me.HotKeyPanel.Controls.Add(Me.b9)
        Me.HotKeyPanel.Controls.Add(Me.b7)
        Me.HotKeyPanel.Controls.Add(Me.b6)
        Me.HotKeyPanel.Controls.Add(Me.b5)
        Me.HotKeyPanel.Controls.Add(Me.b4)
        Me.HotKeyPanel.Controls.Add(Me.b3)
        Me.HotKeyPanel.Controls.Add(Me.b2)
        Me.HotKeyPanel.Controls.Add(Me.m4)
        Me.HotKeyPanel.Controls.Add(Me.m3)
        Me.HotKeyPanel.Controls.Add(Me.m2)
        Me.HotKeyPanel.Controls.Add(Me.m1)
        Me.HotKeyPanel.Controls.Add(Me.HotkeyExit)
        Me.HotKeyPanel.Controls.Add(Me.b8)
        Me.HotKeyPanel.Controls.Add(Me.b40)
        Me.HotKeyPanel.Controls.Add(Me.b39)
        Me.HotKeyPanel.Controls.Add(Me.b38)
        Me.HotKeyPanel.Controls.Add(Me.b37)
        Me.HotKeyPanel.Controls.Add(Me.b36)
        Me.HotKeyPanel.Controls.Add(Me.b35)
        Me.HotKeyPanel.Controls.Add(Me.b34)
        Me.HotKeyPanel.Controls.Add(Me.b32)
        Me.HotKeyPanel.Controls.Add(Me.b31)
        Me.HotKeyPanel.Controls.Add(Me.b30)
        Me.HotKeyPanel.Controls.Add(Me.b29)
        Me.HotKeyPanel.Controls.Add(Me.b28)
        Me.HotKeyPanel.Controls.Add(Me.b27)
        Me.HotKeyPanel.Controls.Add(Me.b26)
        Me.HotKeyPanel.Controls.Add(Me.b24)
        Me.HotKeyPanel.Controls.Add(Me.b23)
        Me.HotKeyPanel.Controls.Add(Me.b22)
        Me.HotKeyPanel.Controls.Add(Me.b21)
        Me.HotKeyPanel.Controls.Add(Me.b20)
        Me.HotKeyPanel.Controls.Add(Me.b19)
        Me.HotKeyPanel.Controls.Add(Me.b18)
        Me.HotKeyPanel.Controls.Add(Me.b16)
        Me.HotKeyPanel.Controls.Add(Me.b15)
        Me.HotKeyPanel.Controls.Add(Me.b14)
        Me.HotKeyPanel.Controls.Add(Me.b13)
        Me.HotKeyPanel.Controls.Add(Me.b12)
        Me.HotKeyPanel.Controls.Add(Me.b11)
        Me.HotKeyPanel.Controls.Add(Me.b10)
        Me.HotKeyPanel.Location = New System.Drawing.Point(0, 460)
        Me.HotKeyPanel.Name = "HotKeyPanel"
        Me.HotKeyPanel.Size = New System.Drawing.Size(1008, 195)
        Me.HotKeyPanel.Visible = False
        '
        'b1
        '
        Me.b1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b1.Location = New System.Drawing.Point(4, 4)
        Me.b1.Name = "b1"
        Me.b1.Size = New System.Drawing.Size(110, 35)
        Me.b1.TabIndex = 0
        Me.b1.Tag = "1"
        '
        'b33
        '
        Me.b33.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b33.Location = New System.Drawing.Point(4, 152)
        Me.b33.Name = "b33"
        Me.b33.Size = New System.Drawing.Size(110, 35)
        Me.b33.TabIndex = 1
        Me.b33.Tag = "33"
        '
        'b25
        '
        Me.b25.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b25.Location = New System.Drawing.Point(4, 115)
        Me.b25.Name = "b25"
        Me.b25.Size = New System.Drawing.Size(110, 35)
        Me.b25.TabIndex = 2
        Me.b25.Tag = "25"
        '
        'b17
        '
        Me.b17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b17.Location = New System.Drawing.Point(4, 78)
        Me.b17.Name = "b17"
        Me.b17.Size = New System.Drawing.Size(110, 35)
        Me.b17.TabIndex = 3
        Me.b17.Tag = "17"
        '
        'b9
        '
        Me.b9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b9.Location = New System.Drawing.Point(4, 41)
        Me.b9.Name = "b9"
        Me.b9.Size = New System.Drawing.Size(110, 35)
        Me.b9.TabIndex = 4
        Me.b9.Tag = "9"
        '
        'b7
        '
        Me.b7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b7.Location = New System.Drawing.Point(676, 4)
        Me.b7.Name = "b7"
        Me.b7.Size = New System.Drawing.Size(110, 35)
        Me.b7.TabIndex = 5
        Me.b7.Tag = "7"
        '
        'b6
        '
        Me.b6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b6.Location = New System.Drawing.Point(564, 4)
        Me.b6.Name = "b6"
        Me.b6.Size = New System.Drawing.Size(110, 35)
        Me.b6.TabIndex = 6
        Me.b6.Tag = "6"
        '
        'b5
        '
        Me.b5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5.Location = New System.Drawing.Point(452, 4)
        Me.b5.Name = "b5"
        Me.b5.Size = New System.Drawing.Size(110, 35)
        Me.b5.TabIndex = 7
        Me.b5.Tag = "5"
        '
        'b4
        '
        Me.b4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b4.Location = New System.Drawing.Point(340, 4)
        Me.b4.Name = "b4"
        Me.b4.Size = New System.Drawing.Size(110, 35)
        Me.b4.TabIndex = 8
        Me.b4.Tag = "4"
        '
        'b3
        '
        Me.b3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b3.Location = New System.Drawing.Point(228, 4)
        Me.b3.Name = "b3"
        Me.b3.Size = New System.Drawing.Size(110, 35)
        Me.b3.TabIndex = 9
        Me.b3.Tag = "3"
        '
        'b2
        '
        Me.b2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b2.Location = New System.Drawing.Point(116, 4)
        Me.b2.Name = "b2"
        Me.b2.Size = New System.Drawing.Size(110, 35)
        Me.b2.TabIndex = 10
        Me.b2.Tag = "2"
        '
        'm4
        '
        Me.m4.Location = New System.Drawing.Point(904, 115)
        Me.m4.Name = "m4"
        Me.m4.Size = New System.Drawing.Size(100, 35)
        Me.m4.TabIndex = 11
        Me.m4.Tag = "4"
        Me.m4.UseVisualStyleBackColor = True
        '
        'm3
        '
        Me.m3.Location = New System.Drawing.Point(904, 78)
        Me.m3.Name = "m3"
        Me.m3.Size = New System.Drawing.Size(100, 35)
        Me.m3.TabIndex = 12
        Me.m3.Tag = "3"
        Me.m3.UseVisualStyleBackColor = True
        '
        'm2
        '
        Me.m2.Location = New System.Drawing.Point(904, 41)
        Me.m2.Name = "m2"
        Me.m2.Size = New System.Drawing.Size(100, 35)
        Me.m2.TabIndex = 13
        Me.m2.Tag = "2"
        Me.m2.UseVisualStyleBackColor = True
        '
        'm1
        '
        Me.m1.Location = New System.Drawing.Point(904, 4)
        Me.m1.Name = "m1"
        Me.m1.Size = New System.Drawing.Size(100, 35)
        Me.m1.TabIndex = 14
        Me.m1.Tag = "1"
        Me.m1.UseVisualStyleBackColor = True
        '
        'HotkeyExit
        '
        Me.HotkeyExit.Location = New System.Drawing.Point(904, 152)
        Me.HotkeyExit.Name = "HotkeyExit"
        Me.HotkeyExit.Size = New System.Drawing.Size(100, 35)
        Me.HotkeyExit.TabIndex = 15
        Me.HotkeyExit.Text = "Exit"
        Me.HotkeyExit.UseVisualStyleBackColor = True
        '
        'b8
        '
        Me.b8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b8.Location = New System.Drawing.Point(788, 4)
        Me.b8.Name = "b8"
        Me.b8.Size = New System.Drawing.Size(110, 35)
        Me.b8.TabIndex = 16
        Me.b8.Tag = "8"
        '
        'b40
        '
        Me.b40.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b40.Location = New System.Drawing.Point(788, 152)
        Me.b40.Name = "b40"
        Me.b40.Size = New System.Drawing.Size(110, 35)
        Me.b40.TabIndex = 17
        Me.b40.Tag = "40"
        '
        'b39
        '
        Me.b39.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b39.Location = New System.Drawing.Point(676, 152)
        Me.b39.Name = "b39"
        Me.b39.Size = New System.Drawing.Size(110, 35)
        Me.b39.TabIndex = 18
        Me.b39.Tag = "39"
        '
        'b38
        '
        Me.b38.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b38.Location = New System.Drawing.Point(564, 152)
        Me.b38.Name = "b38"
        Me.b38.Size = New System.Drawing.Size(110, 35)
        Me.b38.TabIndex = 19
        Me.b38.Tag = "38"
        '
        'b37
        '
        Me.b37.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b37.Location = New System.Drawing.Point(452, 152)
        Me.b37.Name = "b37"
        Me.b37.Size = New System.Drawing.Size(110, 35)
        Me.b37.TabIndex = 20
        Me.b37.Tag = "37"
        '
        'b36
        '
        Me.b36.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b36.Location = New System.Drawing.Point(340, 152)
        Me.b36.Name = "b36"
        Me.b36.Size = New System.Drawing.Size(110, 35)
        Me.b36.TabIndex = 21
        Me.b36.Tag = "36"
        '
        'b35
        '
        Me.b35.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b35.Location = New System.Drawing.Point(228, 152)
        Me.b35.Name = "b35"
        Me.b35.Size = New System.Drawing.Size(110, 35)
        Me.b35.TabIndex = 22
        Me.b35.Tag = "35"
        '
        'b34
        '
        Me.b34.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b34.Location = New System.Drawing.Point(116, 152)
        Me.b34.Name = "b34"
        Me.b34.Size = New System.Drawing.Size(110, 35)
        Me.b34.TabIndex = 23
        Me.b34.Tag = "34"
        '
        'b32
        '
        Me.b32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b32.Location = New System.Drawing.Point(788, 115)
        Me.b32.Name = "b32"
        Me.b32.Size = New System.Drawing.Size(110, 35)
        Me.b32.TabIndex = 24
        Me.b32.Tag = "32"
        '
        'b31
        '
        Me.b31.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b31.Location = New System.Drawing.Point(676, 115)
        Me.b31.Name = "b31"
        Me.b31.Size = New System.Drawing.Size(110, 35)
        Me.b31.TabIndex = 25
        Me.b31.Tag = "31"
        '
        'b30
        '
        Me.b30.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b30.Location = New System.Drawing.Point(564, 115)
        Me.b30.Name = "b30"
        Me.b30.Size = New System.Drawing.Size(110, 35)
        Me.b30.TabIndex = 26
        Me.b30.Tag = "30"
        '
        'b29
        '
        Me.b29.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b29.Location = New System.Drawing.Point(452, 115)
        Me.b29.Name = "b29"
        Me.b29.Size = New System.Drawing.Size(110, 35)
        Me.b29.TabIndex = 27
        Me.b29.Tag = "29"
        '
        'b28
        '
        Me.b28.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b28.Location = New System.Drawing.Point(340, 115)
        Me.b28.Name = "b28"
        Me.b28.Size = New System.Drawing.Size(110, 35)
        Me.b28.TabIndex = 28
        Me.b28.Tag = "28"
        '
        'b27
        '
        Me.b27.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b27.Location = New System.Drawing.Point(228, 115)
        Me.b27.Name = "b27"
        Me.b27.Size = New System.Drawing.Size(110, 35)
        Me.b27.TabIndex = 29
        Me.b27.Tag = "27"
        '
        'b26
        '
        Me.b26.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b26.Location = New System.Drawing.Point(116, 115)
        Me.b26.Name = "b26"
        Me.b26.Size = New System.Drawing.Size(110, 35)
        Me.b26.TabIndex = 30
        Me.b26.Tag = "26"
        '
        'b24
        '
        Me.b24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b24.Location = New System.Drawing.Point(788, 78)
        Me.b24.Name = "b24"
        Me.b24.Size = New System.Drawing.Size(110, 35)
        Me.b24.TabIndex = 31
        Me.b24.Tag = "24"
        '
        'b23
        '
        Me.b23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b23.Location = New System.Drawing.Point(676, 78)
        Me.b23.Name = "b23"
        Me.b23.Size = New System.Drawing.Size(110, 35)
        Me.b23.TabIndex = 32
        Me.b23.Tag = "23"
        '
        'b22
        '
        Me.b22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b22.Location = New System.Drawing.Point(564, 78)
        Me.b22.Name = "b22"
        Me.b22.Size = New System.Drawing.Size(110, 35)
        Me.b22.TabIndex = 33
        Me.b22.Tag = "22"
        '
        'b21
        '
        Me.b21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b21.Location = New System.Drawing.Point(452, 78)
        Me.b21.Name = "b21"
        Me.b21.Size = New System.Drawing.Size(110, 35)
        Me.b21.TabIndex = 34
        Me.b21.Tag = "21"
        '
        'b20
        '
        Me.b20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b20.Location = New System.Drawing.Point(340, 78)
        Me.b20.Name = "b20"
        Me.b20.Size = New System.Drawing.Size(110, 35)
        Me.b20.TabIndex = 35
        Me.b20.Tag = "20"
        '
        'b19
        '
        Me.b19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b19.Location = New System.Drawing.Point(228, 78)
        Me.b19.Name = "b19"
        Me.b19.Size = New System.Drawing.Size(110, 35)
        Me.b19.TabIndex = 36
        Me.b19.Tag = "19"
        '
        'b18
        '
        Me.b18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b18.Location = New System.Drawing.Point(116, 78)
        Me.b18.Name = "b18"
        Me.b18.Size = New System.Drawing.Size(110, 35)
        Me.b18.TabIndex = 37
        Me.b18.Tag = "18"
        '
        'b16
        '
        Me.b16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b16.Location = New System.Drawing.Point(788, 41)
        Me.b16.Name = "b16"
        Me.b16.Size = New System.Drawing.Size(110, 35)
        Me.b16.TabIndex = 38
        Me.b16.Tag = "16"
        '
        'b15
        '
        Me.b15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b15.Location = New System.Drawing.Point(676, 41)
        Me.b15.Name = "b15"
        Me.b15.Size = New System.Drawing.Size(110, 35)
        Me.b15.TabIndex = 39
        Me.b15.Tag = "15"
        '
        'b14
        '
        Me.b14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b14.Location = New System.Drawing.Point(564, 41)
        Me.b14.Name = "b14"
        Me.b14.Size = New System.Drawing.Size(110, 35)
        Me.b14.TabIndex = 40
        Me.b14.Tag = "14"
        '
        'b13
        '
        Me.b13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b13.Location = New System.Drawing.Point(452, 41)
        Me.b13.Name = "b13"
        Me.b13.Size = New System.Drawing.Size(110, 35)
        Me.b13.TabIndex = 41
        Me.b13.Tag = "13"
        '
        'b12
        '
        Me.b12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b12.Location = New System.Drawing.Point(340, 41)
        Me.b12.Name = "b12"
        Me.b12.Size = New System.Drawing.Size(110, 35)
        Me.b12.TabIndex = 42
        Me.b12.Tag = "12"
        '
        'b11
        '
        Me.b11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b11.Location = New System.Drawing.Point(228, 41)
        Me.b11.Name = "b11"
        Me.b11.Size = New System.Drawing.Size(110, 35)
        Me.b11.TabIndex = 43
        Me.b11.Tag = "11"
        '
        'b10
        '
        Me.b10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b10.Location = New System.Drawing.Point(116, 41)
        Me.b10.Name = "b10"
        Me.b10.Size = New System.Drawing.Size(110, 35)
        Me.b10.TabIndex = 44
        Me.b10.Tag = "10"
        '
        'hotkeyBut
        '
        Me.hotkeyBut.Location = New System.Drawing.Point(186, 154)
        Me.hotkeyBut.Name = "hotkeyBut"
        Me.hotkeyBut.Size = New System.Drawing.Size(88, 34)
        Me.hotkeyBut.TabIndex = 14
        Me.hotkeyBut.Text = "Hot Keys"
        Me.hotkeyBut.UseVisualStyleBackColor = True
        '
        'pay2but
        '
        Me.pay2but.Location = New System.Drawing.Point(2, 192)
        Me.pay2but.Name = "pay2but"
        Me.pay2but.Size = New System.Drawing.Size(88, 34)
        Me.pay2but.TabIndex = 15
        Me.pay2but.Tag = "Take a payment for this invoice."
        Me.pay2but.Text = "Pay"
        Me.pay2but.UseVisualStyleBackColor = True
        '
        'hotkeyCk
        '
        Me.hotkeyCk.Location = New System.Drawing.Point(192, 46)
        Me.hotkeyCk.Name = "hotkeyCk"
        Me.hotkeyCk.Size = New System.Drawing.Size(93, 20)
        Me.hotkeyCk.TabIndex = 9
        Me.hotkeyCk.Tag = "Show the hot keys with the stock list."
        Me.hotkeyCk.Text = "Hot Keys"
        Me.hotkeyCk.UseVisualStyleBackColor = True
        '
        'listfullCk
        '
        Me.listfullCk.Location = New System.Drawing.Point(2, 68)
        Me.listfullCk.Name = "listfullCk"
        Me.listfullCk.Size = New System.Drawing.Size(93, 20)
        Me.listfullCk.TabIndex = 10
        Me.listfullCk.Tag = "Enlarge the stock list when the mouse is over it."
        Me.listfullCk.Text = "Full List"
        Me.listfullCk.UseVisualStyleBackColor = True
        '
        'scanbackCk
        '
        Me.scanbackCk.Location = New System.Drawing.Point(97, 68)
        Me.scanbackCk.Name = "scanbackCk"
        Me.scanbackCk.Size = New System.Drawing.Size(93, 20)
        Me.scanbackCk.TabIndex = 11
        Me.scanbackCk.Tag = "Return to the scan box after each part is added."
        Me.scanbackCk.Text = "Scan Back"
        Me.scanbackCk.UseVisualStyleBackColor = True
        '
        'Timebox
        '
        Me.Timebox.Location = New System.Drawing.Point(382, 134)
        Me.Timebox.Name = "Timebox"
        Me.Timebox.Size = New System.Drawing.Size(66, 22)
        Me.Timebox.TabIndex = 24
        Me.Timebox.Tag = "Job time."
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.Name = "Label155"
        '
        'emailPanel
        '
        Me.emailPanel.Controls.Add(Me.Label156)
        Me.emailPanel.Location = New System.Drawing.Point(365, 300)
        Me.emailPanel.Name = "emailPanel"
        Me.emailPanel.Size = New System.Drawing.Size(300, 80)
        Me.emailPanel.Visible = False
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.Location = New System.Drawing.Point(10, 10)
        Me.Label156.Name = "Label156"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label87)
        Me.Panel1.Controls.Add(Me.Label88)
        Me.Panel1.Location = New System.Drawing.Point(0, 224)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(715, 22)
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.PartsList)
        Me.Panel4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.Location = New System.Drawing.Point(300, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(708, 170)
        '
        'TextBox401
        '
        Me.TextBox401.Location = New System.Drawing.Point(590, 108)
        Me.TextBox401.Name = "TextBox401"
        Me.TextBox401.Size = New System.Drawing.Size(86, 22)
        Me.TextBox401.TabIndex = 25
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(530, 111)
        Me.Label84.Name = "Label84"
        '
        'GrPan
        '
        Me.GrPan.BackgroundImage = CType(resources.GetObject("GrPan.BackgroundImage"), System.Drawing.Image)
        Me.GrPan.Location = New System.Drawing.Point(0, 0)
        Me.GrPan.Name = "GrPan"
        Me.GrPan.Size = New System.Drawing.Size(10, 10)
        Me.GrPan.Visible = False
        '
        'BrPan
        '
        Me.BrPan.BackgroundImage = CType(resources.GetObject("BrPan.BackgroundImage"), System.Drawing.Image)
        Me.BrPan.Location = New System.Drawing.Point(20, 0)
        Me.BrPan.Name = "BrPan"
        Me.BrPan.Size = New System.Drawing.Size(10, 10)
        Me.BrPan.Visible = False
        '
        'OrPan
        '
        Me.OrPan.BackgroundImage = CType(resources.GetObject("OrPan.BackgroundImage"), System.Drawing.Image)
        Me.OrPan.Location = New System.Drawing.Point(40, 0)
        Me.OrPan.Name = "OrPan"
        Me.OrPan.Size = New System.Drawing.Size(10, 10)
        Me.OrPan.Visible = False
        '
        'collateCk
        '
        Me.collateCk.Location = New System.Drawing.Point(94, 192)
        Me.collateCk.Name = "collateCk"
        Me.collateCk.Size = New System.Drawing.Size(88, 34)
        Me.collateCk.TabIndex = 16
        Me.collateCk.Text = "Collate"
        Me.collateCk.UseVisualStyleBackColor = True
        '
        'marktag
        '
        Me.marktag.AutoSize = True
        Me.marktag.Name = "marktag"
        Me.marktag.Visible = False
        '
        'marktagCk
        '
        Me.marktagCk.Location = New System.Drawing.Point(186, 192)
        Me.marktagCk.Name = "marktagCk"
        Me.marktagCk.Size = New System.Drawing.Size(88, 34)
        Me.marktagCk.TabIndex = 17
        Me.marktagCk.Tag = "Show the markup while a sell price is edited."
        Me.marktagCk.Text = "Markup"
        Me.marktagCk.UseVisualStyleBackColor = True
        '
        'notaxCk
        '
        Me.notaxCk.Location = New System.Drawing.Point(2, 230)
        Me.notaxCk.Name = "notaxCk"
        Me.notaxCk.Size = New System.Drawing.Size(88, 34)
        Me.notaxCk.TabIndex = 18
        Me.notaxCk.Tag = "Add the default tax to lines with no tax."
        Me.notaxCk.Text = "Auto Tax"
        Me.notaxCk.UseVisualStyleBackColor = True
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Name = "Label140"
        '
        'PEditBut
        '
        Me.PEditBut.Location = New System.Drawing.Point(2, 134)
        Me.PEditBut.Name = "PEditBut"
        Me.PEditBut.Size = New System.Drawing.Size(76, 22)
        Me.PEditBut.TabIndex = 13
        Me.PEditBut.Text = "Edit Part"
        Me.PEditBut.UseVisualStyleBackColor = True
        '
        'PAddBut
        '
        Me.PAddBut.Location = New System.Drawing.Point(82, 134)
        Me.PAddBut.Name = "PAddBut"
        Me.PAddBut.Size = New System.Drawing.Size(76, 22)
        Me.PAddBut.TabIndex = 14
        Me.PAddBut.Text = "Add Part"
        Me.PAddBut.UseVisualStyleBackColor = True
        '
        'BarOr
        '
        Me.BarOr.BackgroundImage = CType(resources.GetObject("BarOr.BackgroundImage"), System.Drawing.Image)
        Me.BarOr.Location = New System.Drawing.Point(60, 0)
        Me.BarOr.Name = "BarOr"
        Me.BarOr.Size = New System.Drawing.Size(10, 10)
        Me.BarOr.Visible = False
        '
        'barBr
        '
        Me.barBr.BackgroundImage = CType(resources.GetObject("barBr.BackgroundImage"), System.Drawing.Image)
        Me.barBr.Location = New System.Drawing.Point(80, 0)
        Me.barBr.Name = "barBr"
        Me.barBr.Size = New System.Drawing.Size(10, 10)
        Me.barBr.Visible = False
        '
        'barGr
        '
        Me.barGr.BackgroundImage = CType(resources.GetObject("barGr.BackgroundImage"), System.Drawing.Image)
        Me.barGr.Location = New System.Drawing.Point(100, 0)
        Me.barGr.Name = "barGr"
        Me.barGr.Size = New System.Drawing.Size(10, 10)
        Me.barGr.Visible = False
        '
        'pdaBox
        '
        Me.pdaBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.pdaBox.Items.AddRange(New Object() {"None", "Sync", "Sent", "Done"})
        Me.pdaBox.Location = New System.Drawing.Point(502, 134)
        Me.pdaBox.Name = "pdaBox"
        Me.pdaBox.Size = New System.Drawing.Size(86, 22)
        Me.pdaBox.TabIndex = 26
        '
        'jobStatCombo
        '
        Me.jobStatCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.jobStatCombo.Items.AddRange(New Object() {"0 - Ready", "1 - Ready Must Do", "2 - On Order", "3 - In Production", "4 - In Transit", "5 - Back Order", "6 - Postponed", "7 - Wait for client", "8 - Ring to book", "9 - Completed"})
        Me.jobStatCombo.Location = New System.Drawing.Point(592, 134)
        Me.jobStatCombo.Name = "jobStatCombo"
        Me.jobStatCombo.Size = New System.Drawing.Size(156, 22)
        Me.jobStatCombo.TabIndex = 27
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Name = "Label83"
        '
        'AddressCombo
        '
        Me.AddressCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AddressCombo.Items.AddRange(New Object() {"Address", "Delivery Address"})
        Me.AddressCombo.Location = New System.Drawing.Point(472, 30)
        Me.AddressCombo.Name = "AddressCombo"
        Me.AddressCombo.Size = New System.Drawing.Size(146, 22)
        Me.AddressCombo.TabIndex = 28
        '
        'serviceBox
        '
        Me.serviceBox.Location = New System.Drawing.Point(192, 134)
        Me.serviceBox.Name = "serviceBox"
        Me.serviceBox.Size = New System.Drawing.Size(36, 22)
        Me.serviceBox.TabIndex = 29
        Me.serviceBox.Tag = "Service person number."
        '
        'serviceLabel
        '
        Me.serviceLabel.AutoSize = True
        Me.serviceLabel.Location = New System.Drawing.Point(232, 137)
        Me.serviceLabel.Name = "serviceLabel"
        '
        'picShowCk
        '
        Me.picShowCk.Location = New System.Drawing.Point(192, 68)
        Me.picShowCk.Name = "picShowCk"
        Me.picShowCk.Size = New System.Drawing.Size(93, 20)
        Me.picShowCk.TabIndex = 12
        Me.picShowCk.Text = "Pictures"
        Me.picShowCk.UseVisualStyleBackColor = True
        '
        'contactsBut
        '
        Me.contactsBut.Location = New System.Drawing.Point(586, 4)
        Me.contactsBut.Name = "contactsBut"
        Me.contactsBut.Size = New System.Drawing.Size(76, 22)
        Me.contactsBut.TabIndex = 30
        Me.contactsBut.Text = "Contacts"
        Me.contactsBut.UseVisualStyleBackColor = True
        '
        'contactNumbox
        '
        Me.contactNumbox.Location = New System.Drawing.Point(552, 4)
        Me.contactNumbox.Name = "contactNumbox"
        Me.contactNumbox.Size = New System.Drawing.Size(30, 22)
        Me.contactNumbox.TabIndex = 31
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Name = "Label153"
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Name = "Label154"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Name = "Label93"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Name = "Label89"
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.Name = "Label152"
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Name = "Label151"
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Name = "Label143"
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Name = "Label149"
        '
        'scrollPanel
        '
        Me.scrollPanel.Controls.Add(Me.PDnBut)
        Me.scrollPanel.Controls.Add(Me.PUpBut)
        Me.scrollPanel.Controls.Add(Me.DnBut)
        Me.scrollPanel.Controls.Add(Me.upBut)
        Me.scrollPanel.Location = New System.Drawing.Point(170, 128)
        Me.scrollPanel.Name = "scrollPanel"
        Me.scrollPanel.Size = New System.Drawing.Size(100, 44)
        '
        'PDnBut
        '
        Me.PDnBut.Location = New System.Drawing.Point(50, 22)
        Me.PDnBut.Name = "PDnBut"
        Me.PDnBut.Size = New System.Drawing.Size(48, 22)
        Me.PDnBut.TabIndex = 0
        Me.PDnBut.Text = "Pg Dn"
        Me.PDnBut.UseVisualStyleBackColor = True
        '
        'PUpBut
        '
        Me.PUpBut.Location = New System.Drawing.Point(0, 22)
        Me.PUpBut.Name = "PUpBut"
        Me.PUpBut.Size = New System.Drawing.Size(48, 22)
        Me.PUpBut.TabIndex = 1
        Me.PUpBut.Text = "Pg Up"
        Me.PUpBut.UseVisualStyleBackColor = True
        '
        'DnBut
        '
        Me.DnBut.Location = New System.Drawing.Point(50, 0)
        Me.DnBut.Name = "DnBut"
        Me.DnBut.Size = New System.Drawing.Size(48, 22)
        Me.DnBut.TabIndex = 2
        Me.DnBut.Text = "Down"
        Me.DnBut.UseVisualStyleBackColor = True
        '
        'upBut
        '
        Me.upBut.Location = New System.Drawing.Point(0, 0)
        Me.upBut.Name = "upBut"
        Me.upBut.Size = New System.Drawing.Size(48, 22)
        Me.upBut.TabIndex = 3
        Me.upBut.Text = "Up"
        Me.upBut.UseVisualStyleBackColor = True
        '
        'taxck
        '
        Me.taxck.Location = New System.Drawing.Point(94, 230)
        Me.taxck.Name = "taxck"
        Me.taxck.Size = New System.Drawing.Size(88, 34)
        Me.taxck.TabIndex = 19
        Me.taxck.Text = "Tax"
        Me.taxck.UseVisualStyleBackColor = True
        '
        'ehrsBox
        '
        Me.ehrsBox.Location = New System.Drawing.Point(452, 134)
        Me.ehrsBox.Name = "ehrsBox"
        Me.ehrsBox.Size = New System.Drawing.Size(46, 22)
        Me.ehrsBox.TabIndex = 32
        Me.ehrsBox.Tag = "Estimated hours."
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.Name = "Label157"
        '
        'emailbox
        '
        Me.emailbox.Location = New System.Drawing.Point(622, 30)
        Me.emailbox.Name = "emailbox"
        Me.emailbox.Size = New System.Drawing.Size(66, 22)
        Me.emailbox.TabIndex = 33
        Me.emailbox.Tag = "Email address of this invoice."
        Me.emailbox.Text = "Email"
        Me.emailbox.UseVisualStyleBackColor = True
        '
        'FileListBox1
        '
        Me.FileListBox1.Location = New System.Drawing.Point(0, 0)
        Me.FileListBox1.Name = "FileListBox1"
        Me.FileListBox1.Size = New System.Drawing.Size(152, 164)
        Me.FileListBox1.TabIndex = 15
        Me.FileListBox1.Visible = False
        '
        'FindwebBut
        '
        Me.FindwebBut.Location = New System.Drawing.Point(692, 30)
        Me.FindwebBut.Name = "FindwebBut"
        Me.FindwebBut.Size = New System.Drawing.Size(56, 22)
        Me.FindwebBut.TabIndex = 34
        Me.FindwebBut.Tag = "Search the web for this customer."
        Me.FindwebBut.Text = "Web"
        Me.FindwebBut.UseVisualStyleBackColor = True
        '
        'MapBut1
        '
        Me.MapBut1.Location = New System.Drawing.Point(752, 30)
        Me.MapBut1.Name = "MapBut1"
        Me.MapBut1.Size = New System.Drawing.Size(56, 22)
        Me.MapBut1.TabIndex = 35
        Me.MapBut1.Tag = "Show the address on a map."
        Me.MapBut1.Text = "Map"
        Me.MapBut1.UseVisualStyleBackColor = True
        '
        'colbut
        '
        Me.colbut.Location = New System.Drawing.Point(186, 230)
        Me.colbut.Name = "colbut"
        Me.colbut.Size = New System.Drawing.Size(88, 34)
        Me.colbut.TabIndex = 20
        Me.colbut.Text = "Colour"
        Me.colbut.UseVisualStyleBackColor = True
        '
        'colPanel
        '
        Me.colPanel.Controls.Add(Me.Button3)
        Me.colPanel.Controls.Add(Me.Label159)
        Me.colPanel.Controls.Add(Me.Label160)
        Me.colPanel.Controls.Add(Me.Label161)
        Me.colPanel.Controls.Add(Me.Label162)
        Me.colPanel.Controls.Add(Me.blkbut)
        Me.colPanel.Controls.Add(Me.C8Ck)
        Me.colPanel.Controls.Add(Me.C7Ck)
        Me.colPanel.Controls.Add(Me.C6Ck)
        Me.colPanel.Controls.Add(Me.C5Ck)
        Me.colPanel.Controls.Add(Me.C4Ck)
        Me.colPanel.Controls.Add(Me.C3Ck)
        Me.colPanel.Controls.Add(Me.C2Ck)
        Me.colPanel.Controls.Add(Me.c1Ck)
        Me.colPanel.Controls.Add(Me.C0Ck)
        Me.colPanel.Controls.Add(Me.colorLable)
        Me.colPanel.Location = New System.Drawing.Point(233, 225)
        Me.colPanel.Name = "colPanel"
        Me.colPanel.Size = New System.Drawing.Size(250, 260)
        Me.colPanel.Visible = False
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(170, 220)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(70, 28)
        Me.Button3.TabIndex = 0
        Me.Button3.Text = "Exit"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.Name = "Label159"
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Name = "Label160"
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Name = "Label161"
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Name = "Label162"
        '
        'blkbut
        '
        Me.blkbut.Location = New System.Drawing.Point(10, 30)
        Me.blkbut.Name = "blkbut"
        Me.blkbut.Size = New System.Drawing.Size(150, 20)
        Me.blkbut.TabIndex = 1
        Me.blkbut.Tag = "0"
        Me.blkbut.Text = "Black"
        Me.blkbut.UseVisualStyleBackColor = True
        '
        'C8Ck
        '
        Me.C8Ck.Location = New System.Drawing.Point(10, 190)
        Me.C8Ck.Name = "C8Ck"
        Me.C8Ck.Size = New System.Drawing.Size(150, 20)
        Me.C8Ck.TabIndex = 2
        Me.C8Ck.Tag = "8"
        Me.C8Ck.Text = "Dark Orange"
        Me.C8Ck.UseVisualStyleBackColor = True
        '
        'C7Ck
        '
        Me.C7Ck.Location = New System.Drawing.Point(10, 170)
        Me.C7Ck.Name = "C7Ck"
        Me.C7Ck.Size = New System.Drawing.Size(150, 20)
        Me.C7Ck.TabIndex = 3
        Me.C7Ck.Tag = "7"
        Me.C7Ck.Text = "Slate Blue"
        Me.C7Ck.UseVisualStyleBackColor = True
        '
        'C6Ck
        '
        Me.C6Ck.Location = New System.Drawing.Point(10, 150)
        Me.C6Ck.Name = "C6Ck"
        Me.C6Ck.Size = New System.Drawing.Size(150, 20)
        Me.C6Ck.TabIndex = 4
        Me.C6Ck.Tag = "6"
        Me.C6Ck.Text = "Red"
        Me.C6Ck.UseVisualStyleBackColor = True
        '
        'C5Ck
        '
        Me.C5Ck.Location = New System.Drawing.Point(10, 130)
        Me.C5Ck.Name = "C5Ck"
        Me.C5Ck.Size = New System.Drawing.Size(150, 20)
        Me.C5Ck.TabIndex = 5
        Me.C5Ck.Tag = "5"
        Me.C5Ck.Text = "Gray"
        Me.C5Ck.UseVisualStyleBackColor = True
        '
        'C4Ck
        '
        Me.C4Ck.Location = New System.Drawing.Point(10, 110)
        Me.C4Ck.Name = "C4Ck"
        Me.C4Ck.Size = New System.Drawing.Size(150, 20)
        Me.C4Ck.TabIndex = 6
        Me.C4Ck.Tag = "4"
        Me.C4Ck.Text = "Dodger Blue"
        Me.C4Ck.UseVisualStyleBackColor = True
        '
        'C3Ck
        '
        Me.C3Ck.Location = New System.Drawing.Point(10, 90)
        Me.C3Ck.Name = "C3Ck"
        Me.C3Ck.Size = New System.Drawing.Size(150, 20)
        Me.C3Ck.TabIndex = 7
        Me.C3Ck.Tag = "3"
        Me.C3Ck.Text = "Lime Green"
        Me.C3Ck.UseVisualStyleBackColor = True
        '
        'C2Ck
        '
        Me.C2Ck.Location = New System.Drawing.Point(10, 70)
        Me.C2Ck.Name = "C2Ck"
        Me.C2Ck.Size = New System.Drawing.Size(150, 20)
        Me.C2Ck.TabIndex = 8
        Me.C2Ck.Tag = "2"
        Me.C2Ck.Text = "Royal Blue"
        Me.C2Ck.UseVisualStyleBackColor = True
        '
        'TaxTotLabel
        '
        Me.TaxTotLabel.AutoSize = True
        Me.TaxTotLabel.Location = New System.Drawing.Point(4, 84)
        Me.TaxTotLabel.Name = "TaxTotLabel"
        '
        'OStandingLabel
        '
        Me.OStandingLabel.AutoSize = True
        Me.OStandingLabel.Location = New System.Drawing.Point(146, 104)
        Me.OStandingLabel.Name = "OStandingLabel"
        '
        'partscostLabel
        '
        Me.partscostLabel.AutoSize = True
        Me.partscostLabel.Location = New System.Drawing.Point(4, 4)
        Me.partscostLabel.Name = "partscostLabel"
        '
        'c1Ck
        '
        Me.c1Ck.Location = New System.Drawing.Point(10, 50)
        Me.c1Ck.Name = "c1Ck"
        Me.c1Ck.Size = New System.Drawing.Size(150, 20)
        Me.c1Ck.TabIndex = 9
        Me.c1Ck.Tag = "1"
        Me.c1Ck.Text = "Goldenrod"
        Me.c1Ck.UseVisualStyleBackColor = True
        '
        'C0Ck
        '
        Me.C0Ck.Location = New System.Drawing.Point(10, 210)
        Me.C0Ck.Name = "C0Ck"
        Me.C0Ck.Size = New System.Drawing.Size(150, 20)
        Me.C0Ck.TabIndex = 10
        Me.C0Ck.Tag = "9"
        Me.C0Ck.Text = "Deep Pink"
        Me.C0Ck.UseVisualStyleBackColor = True
        '
        'colorLable
        '
        Me.colorLable.AutoSize = True
        Me.colorLable.Location = New System.Drawing.Point(8, 8)
        Me.colorLable.Name = "colorLable"
        '
        'WordRapCk
        '
        Me.WordRapCk.Location = New System.Drawing.Point(2, 268)
        Me.WordRapCk.Name = "WordRapCk"
        Me.WordRapCk.Size = New System.Drawing.Size(88, 34)
        Me.WordRapCk.TabIndex = 21
        Me.WordRapCk.Tag = "Tick to carry the last word of a full line on to the next line while typing."
        Me.WordRapCk.Text = "Word Wrap"
        Me.WordRapCk.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(0, 0)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(468, 20)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.Tag = "1"
        '
        'TextBox81
        '
        Me.TextBox81.Location = New System.Drawing.Point(469, 0)
        Me.TextBox81.Name = "TextBox81"
        Me.TextBox81.Size = New System.Drawing.Size(72, 20)
        Me.TextBox81.TabIndex = 1
        Me.TextBox81.Tag = "1"
        '
        'TextBox161
        '
        Me.TextBox161.Location = New System.Drawing.Point(542, 0)
        Me.TextBox161.Name = "TextBox161"
        Me.TextBox161.Size = New System.Drawing.Size(34, 20)
        Me.TextBox161.TabIndex = 2
        Me.TextBox161.Tag = "1"
        '
        'TextBox241
        '
        Me.TextBox241.Location = New System.Drawing.Point(577, 0)
        Me.TextBox241.Name = "TextBox241"
        Me.TextBox241.Size = New System.Drawing.Size(76, 20)
        Me.TextBox241.TabIndex = 3
        Me.TextBox241.Tag = "1"
        '
        'TextBox321
        '
        Me.TextBox321.Location = New System.Drawing.Point(654, 0)
        Me.TextBox321.Name = "TextBox321"
        Me.TextBox321.Size = New System.Drawing.Size(42, 20)
        Me.TextBox321.TabIndex = 4
        Me.TextBox321.Tag = "1"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(0, 21)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(468, 20)
        Me.TextBox2.TabIndex = 5
        Me.TextBox2.Tag = "2"
        '
        'TextBox82
        '
        Me.TextBox82.Location = New System.Drawing.Point(469, 21)
        Me.TextBox82.Name = "TextBox82"
        Me.TextBox82.Size = New System.Drawing.Size(72, 20)
        Me.TextBox82.TabIndex = 6
        Me.TextBox82.Tag = "2"
        '
        'TextBox162
        '
        Me.TextBox162.Location = New System.Drawing.Point(542, 21)
        Me.TextBox162.Name = "TextBox162"
        Me.TextBox162.Size = New System.Drawing.Size(34, 20)
        Me.TextBox162.TabIndex = 7
        Me.TextBox162.Tag = "2"
        '
        'TextBox242
        '
        Me.TextBox242.Location = New System.Drawing.Point(577, 21)
        Me.TextBox242.Name = "TextBox242"
        Me.TextBox242.Size = New System.Drawing.Size(76, 20)
        Me.TextBox242.TabIndex = 8
        Me.TextBox242.Tag = "2"
        '
        'TextBox322
        '
        Me.TextBox322.Location = New System.Drawing.Point(654, 21)
        Me.TextBox322.Name = "TextBox322"
        Me.TextBox322.Size = New System.Drawing.Size(42, 20)
        Me.TextBox322.TabIndex = 9
        Me.TextBox322.Tag = "2"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(0, 42)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(468, 20)
        Me.TextBox3.TabIndex = 10
        Me.TextBox3.Tag = "3"
        '
        'TextBox83
        '
        Me.TextBox83.Location = New System.Drawing.Point(469, 42)
        Me.TextBox83.Name = "TextBox83"
        Me.TextBox83.Size = New System.Drawing.Size(72, 20)
        Me.TextBox83.TabIndex = 11
        Me.TextBox83.Tag = "3"
        '
        'TextBox163
        '
        Me.TextBox163.Location = New System.Drawing.Point(542, 42)
        Me.TextBox163.Name = "TextBox163"
        Me.TextBox163.Size = New System.Drawing.Size(34, 20)
        Me.TextBox163.TabIndex = 12
        Me.TextBox163.Tag = "3"
        '
        'TextBox243
        '
        Me.TextBox243.Location = New System.Drawing.Point(577, 42)
        Me.TextBox243.Name = "TextBox243"
        Me.TextBox243.Size = New System.Drawing.Size(76, 20)
        Me.TextBox243.TabIndex = 13
        Me.TextBox243.Tag = "3"
        '
        'TextBox323
        '
        Me.TextBox323.Location = New System.Drawing.Point(654, 42)
        Me.TextBox323.Name = "TextBox323"
        Me.TextBox323.Size = New System.Drawing.Size(42, 20)
        Me.TextBox323.TabIndex = 14
        Me.TextBox323.Tag = "3"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(0, 63)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(468, 20)
        Me.TextBox4.TabIndex = 15
        Me.TextBox4.Tag = "4"
        '
        'TextBox84
        '
        Me.TextBox84.Location = New System.Drawing.Point(469, 63)
        Me.TextBox84.Name = "TextBox84"
        Me.TextBox84.Size = New System.Drawing.Size(72, 20)
        Me.TextBox84.TabIndex = 16
        Me.TextBox84.Tag = "4"
        '
        'TextBox164
        '
        Me.TextBox164.Location = New System.Drawing.Point(542, 63)
        Me.TextBox164.Name = "TextBox164"
        Me.TextBox164.Size = New System.Drawing.Size(34, 20)
        Me.TextBox164.TabIndex = 17
        Me.TextBox164.Tag = "4"
        '
        'TextBox244
        '
        Me.TextBox244.Location = New System.Drawing.Point(577, 63)
        Me.TextBox244.Name = "TextBox244"
        Me.TextBox244.Size = New System.Drawing.Size(76, 20)
        Me.TextBox244.TabIndex = 18
        Me.TextBox244.Tag = "4"
        '
        'TextBox324
        '
        Me.TextBox324.Location = New System.Drawing.Point(654, 63)
        Me.TextBox324.Name = "TextBox324"
        Me.TextBox324.Size = New System.Drawing.Size(42, 20)
        Me.TextBox324.TabIndex = 19
        Me.TextBox324.Tag = "4"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(0, 84)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(468, 20)
        Me.TextBox5.TabIndex = 20
        Me.TextBox5.Tag = "5"
        '
        'TextBox85
        '
        Me.TextBox85.Location = New System.Drawing.Point(469, 84)
        Me.TextBox85.Name = "TextBox85"
        Me.TextBox85.Size = New System.Drawing.Size(72, 20)
        Me.TextBox85.TabIndex = 21
        Me.TextBox85.Tag = "5"
        '
        'TextBox165
        '
        Me.TextBox165.Location = New System.Drawing.Point(542, 84)
        Me.TextBox165.Name = "TextBox165"
        Me.TextBox165.Size = New System.Drawing.Size(34, 20)
        Me.TextBox165.TabIndex = 22
        Me.TextBox165.Tag = "5"
        '
        'TextBox245
        '
        Me.TextBox245.Location = New System.Drawing.Point(577, 84)
        Me.TextBox245.Name = "TextBox245"
        Me.TextBox245.Size = New System.Drawing.Size(76, 20)
        Me.TextBox245.TabIndex = 23
        Me.TextBox245.Tag = "5"
        '
        'TextBox325
        '
        Me.TextBox325.Location = New System.Drawing.Point(654, 84)
        Me.TextBox325.Name = "TextBox325"
        Me.TextBox325.Size = New System.Drawing.Size(42, 20)
        Me.TextBox325.TabIndex = 24
        Me.TextBox325.Tag = "5"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(0, 105)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(468, 20)
        Me.TextBox6.TabIndex = 25
        Me.TextBox6.Tag = "6"
        '
        'TextBox86
        '
        Me.TextBox86.Location = New System.Drawing.Point(469, 105)
        Me.TextBox86.Name = "TextBox86"
        Me.TextBox86.Size = New System.Drawing.Size(72, 20)
        Me.TextBox86.TabIndex = 26
        Me.TextBox86.Tag = "6"
        '
        'TextBox166
        '
        Me.TextBox166.Location = New System.Drawing.Point(542, 105)
        Me.TextBox166.Name = "TextBox166"
        Me.TextBox166.Size = New System.Drawing.Size(34, 20)
        Me.TextBox166.TabIndex = 27
        Me.TextBox166.Tag = "6"
        '
        'TextBox246
        '
        Me.TextBox246.Location = New System.Drawing.Point(577, 105)
        Me.TextBox246.Name = "TextBox246"
        Me.TextBox246.Size = New System.Drawing.Size(76, 20)
        Me.TextBox246.TabIndex = 28
        Me.TextBox246.Tag = "6"
        '
        'TextBox326
        '
        Me.TextBox326.Location = New System.Drawing.Point(654, 105)
        Me.TextBox326.Name = "TextBox326"
        Me.TextBox326.Size = New System.Drawing.Size(42, 20)
        Me.TextBox326.TabIndex = 29
        Me.TextBox326.Tag = "6"
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(0, 126)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(468, 20)
        Me.TextBox7.TabIndex = 30
        Me.TextBox7.Tag = "7"
        '
        'TextBox87
        '
        Me.TextBox87.Location = New System.Drawing.Point(469, 126)
        Me.TextBox87.Name = "TextBox87"
        Me.TextBox87.Size = New System.Drawing.Size(72, 20)
        Me.TextBox87.TabIndex = 31
        Me.TextBox87.Tag = "7"
        '
        'TextBox167
        '
        Me.TextBox167.Location = New System.Drawing.Point(542, 126)
        Me.TextBox167.Name = "TextBox167"
        Me.TextBox167.Size = New System.Drawing.Size(34, 20)
        Me.TextBox167.TabIndex = 32
        Me.TextBox167.Tag = "7"
        '
        'TextBox247
        '
        Me.TextBox247.Location = New System.Drawing.Point(577, 126)
        Me.TextBox247.Name = "TextBox247"
        Me.TextBox247.Size = New System.Drawing.Size(76, 20)
        Me.TextBox247.TabIndex = 33
        Me.TextBox247.Tag = "7"
        '
        'TextBox327
        '
        Me.TextBox327.Location = New System.Drawing.Point(654, 126)
        Me.TextBox327.Name = "TextBox327"
        Me.TextBox327.Size = New System.Drawing.Size(42, 20)
        Me.TextBox327.TabIndex = 34
        Me.TextBox327.Tag = "7"
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(0, 147)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(468, 20)
        Me.TextBox8.TabIndex = 35
        Me.TextBox8.Tag = "8"
        '
        'TextBox88
        '
        Me.TextBox88.Location = New System.Drawing.Point(469, 147)
        Me.TextBox88.Name = "TextBox88"
        Me.TextBox88.Size = New System.Drawing.Size(72, 20)
        Me.TextBox88.TabIndex = 36
        Me.TextBox88.Tag = "8"
        '
        'TextBox168
        '
        Me.TextBox168.Location = New System.Drawing.Point(542, 147)
        Me.TextBox168.Name = "TextBox168"
        Me.TextBox168.Size = New System.Drawing.Size(34, 20)
        Me.TextBox168.TabIndex = 37
        Me.TextBox168.Tag = "8"
        '
        'TextBox248
        '
        Me.TextBox248.Location = New System.Drawing.Point(577, 147)
        Me.TextBox248.Name = "TextBox248"
        Me.TextBox248.Size = New System.Drawing.Size(76, 20)
        Me.TextBox248.TabIndex = 38
        Me.TextBox248.Tag = "8"
        '
        'TextBox328
        '
        Me.TextBox328.Location = New System.Drawing.Point(654, 147)
        Me.TextBox328.Name = "TextBox328"
        Me.TextBox328.Size = New System.Drawing.Size(42, 20)
        Me.TextBox328.TabIndex = 39
        Me.TextBox328.Tag = "8"
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(0, 168)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(468, 20)
        Me.TextBox9.TabIndex = 40
        Me.TextBox9.Tag = "9"
        '
        'TextBox89
        '
        Me.TextBox89.Location = New System.Drawing.Point(469, 168)
        Me.TextBox89.Name = "TextBox89"
        Me.TextBox89.Size = New System.Drawing.Size(72, 20)
        Me.TextBox89.TabIndex = 41
        Me.TextBox89.Tag = "9"
        '
        'TextBox169
        '
        Me.TextBox169.Location = New System.Drawing.Point(542, 168)
        Me.TextBox169.Name = "TextBox169"
        Me.TextBox169.Size = New System.Drawing.Size(34, 20)
        Me.TextBox169.TabIndex = 42
        Me.TextBox169.Tag = "9"
        '
        'TextBox249
        '
        Me.TextBox249.Location = New System.Drawing.Point(577, 168)
        Me.TextBox249.Name = "TextBox249"
        Me.TextBox249.Size = New System.Drawing.Size(76, 20)
        Me.TextBox249.TabIndex = 43
        Me.TextBox249.Tag = "9"
        '
        'TextBox329
        '
        Me.TextBox329.Location = New System.Drawing.Point(654, 168)
        Me.TextBox329.Name = "TextBox329"
        Me.TextBox329.Size = New System.Drawing.Size(42, 20)
        Me.TextBox329.TabIndex = 44
        Me.TextBox329.Tag = "9"
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(0, 189)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(468, 20)
        Me.TextBox10.TabIndex = 45
        Me.TextBox10.Tag = "10"
        '
        'TextBox90
        '
        Me.TextBox90.Location = New System.Drawing.Point(469, 189)
        Me.TextBox90.Name = "TextBox90"
        Me.TextBox90.Size = New System.Drawing.Size(72, 20)
        Me.TextBox90.TabIndex = 46
        Me.TextBox90.Tag = "10"
        '
        'TextBox170
        '
        Me.TextBox170.Location = New System.Drawing.Point(542, 189)
        Me.TextBox170.Name = "TextBox170"
        Me.TextBox170.Size = New System.Drawing.Size(34, 20)
        Me.TextBox170.TabIndex = 47
        Me.TextBox170.Tag = "10"
        '
        'TextBox250
        '
        Me.TextBox250.Location = New System.Drawing.Point(577, 189)
        Me.TextBox250.Name = "TextBox250"
        Me.TextBox250.Size = New System.Drawing.Size(76, 20)
        Me.TextBox250.TabIndex = 48
        Me.TextBox250.Tag = "10"
        '
        'TextBox330
        '
        Me.TextBox330.Location = New System.Drawing.Point(654, 189)
        Me.TextBox330.Name = "TextBox330"
        Me.TextBox330.Size = New System.Drawing.Size(42, 20)
        Me.TextBox330.TabIndex = 49
        Me.TextBox330.Tag = "10"
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(0, 210)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(468, 20)
        Me.TextBox11.TabIndex = 50
        Me.TextBox11.Tag = "11"
        '
        'TextBox91
        '
        Me.TextBox91.Location = New System.Drawing.Point(469, 210)
        Me.TextBox91.Name = "TextBox91"
        Me.TextBox91.Size = New System.Drawing.Size(72, 20)
        Me.TextBox91.TabIndex = 51
        Me.TextBox91.Tag = "11"
        '
        'TextBox171
        '
        Me.TextBox171.Location = New System.Drawing.Point(542, 210)
        Me.TextBox171.Name = "TextBox171"
        Me.TextBox171.Size = New System.Drawing.Size(34, 20)
        Me.TextBox171.TabIndex = 52
        Me.TextBox171.Tag = "11"
        '
        'TextBox251
        '
        Me.TextBox251.Location = New System.Drawing.Point(577, 210)
        Me.TextBox251.Name = "TextBox251"
        Me.TextBox251.Size = New System.Drawing.Size(76, 20)
        Me.TextBox251.TabIndex = 53
        Me.TextBox251.Tag = "11"
        '
        'TextBox331
        '
        Me.TextBox331.Location = New System.Drawing.Point(654, 210)
        Me.TextBox331.Name = "TextBox331"
        Me.TextBox331.Size = New System.Drawing.Size(42, 20)
        Me.TextBox331.TabIndex = 54
        Me.TextBox331.Tag = "11"
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(0, 231)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(468, 20)
        Me.TextBox12.TabIndex = 55
        Me.TextBox12.Tag = "12"
        '
        'TextBox92
        '
        Me.TextBox92.Location = New System.Drawing.Point(469, 231)
        Me.TextBox92.Name = "TextBox92"
        Me.TextBox92.Size = New System.Drawing.Size(72, 20)
        Me.TextBox92.TabIndex = 56
        Me.TextBox92.Tag = "12"
        '
        'TextBox172
        '
        Me.TextBox172.Location = New System.Drawing.Point(542, 231)
        Me.TextBox172.Name = "TextBox172"
        Me.TextBox172.Size = New System.Drawing.Size(34, 20)
        Me.TextBox172.TabIndex = 57
        Me.TextBox172.Tag = "12"
        '
        'TextBox252
        '
        Me.TextBox252.Location = New System.Drawing.Point(577, 231)
        Me.TextBox252.Name = "TextBox252"
        Me.TextBox252.Size = New System.Drawing.Size(76, 20)
        Me.TextBox252.TabIndex = 58
        Me.TextBox252.Tag = "12"
        '
        'TextBox332
        '
        Me.TextBox332.Location = New System.Drawing.Point(654, 231)
        Me.TextBox332.Name = "TextBox332"
        Me.TextBox332.Size = New System.Drawing.Size(42, 20)
        Me.TextBox332.TabIndex = 59
        Me.TextBox332.Tag = "12"
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(0, 252)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(468, 20)
        Me.TextBox13.TabIndex = 60
        Me.TextBox13.Tag = "13"
        '
        'TextBox93
        '
        Me.TextBox93.Location = New System.Drawing.Point(469, 252)
        Me.TextBox93.Name = "TextBox93"
        Me.TextBox93.Size = New System.Drawing.Size(72, 20)
        Me.TextBox93.TabIndex = 61
        Me.TextBox93.Tag = "13"
        '
        'TextBox173
        '
        Me.TextBox173.Location = New System.Drawing.Point(542, 252)
        Me.TextBox173.Name = "TextBox173"
        Me.TextBox173.Size = New System.Drawing.Size(34, 20)
        Me.TextBox173.TabIndex = 62
        Me.TextBox173.Tag = "13"
        '
        'TextBox253
        '
        Me.TextBox253.Location = New System.Drawing.Point(577, 252)
        Me.TextBox253.Name = "TextBox253"
        Me.TextBox253.Size = New System.Drawing.Size(76, 20)
        Me.TextBox253.TabIndex = 63
        Me.TextBox253.Tag = "13"
        '
        'TextBox333
        '
        Me.TextBox333.Location = New System.Drawing.Point(654, 252)
        Me.TextBox333.Name = "TextBox333"
        Me.TextBox333.Size = New System.Drawing.Size(42, 20)
        Me.TextBox333.TabIndex = 64
        Me.TextBox333.Tag = "13"
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(0, 273)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(468, 20)
        Me.TextBox14.TabIndex = 65
        Me.TextBox14.Tag = "14"
        '
        'TextBox94
        '
        Me.TextBox94.Location = New System.Drawing.Point(469, 273)
        Me.TextBox94.Name = "TextBox94"
        Me.TextBox94.Size = New System.Drawing.Size(72, 20)
        Me.TextBox94.TabIndex = 66
        Me.TextBox94.Tag = "14"
        '
        'TextBox174
        '
        Me.TextBox174.Location = New System.Drawing.Point(542, 273)
        Me.TextBox174.Name = "TextBox174"
        Me.TextBox174.Size = New System.Drawing.Size(34, 20)
        Me.TextBox174.TabIndex = 67
        Me.TextBox174.Tag = "14"
        '
        'TextBox254
        '
        Me.TextBox254.Location = New System.Drawing.Point(577, 273)
        Me.TextBox254.Name = "TextBox254"
        Me.TextBox254.Size = New System.Drawing.Size(76, 20)
        Me.TextBox254.TabIndex = 68
        Me.TextBox254.Tag = "14"
        '
        'TextBox334
        '
        Me.TextBox334.Location = New System.Drawing.Point(654, 273)
        Me.TextBox334.Name = "TextBox334"
        Me.TextBox334.Size = New System.Drawing.Size(42, 20)
        Me.TextBox334.TabIndex = 69
        Me.TextBox334.Tag = "14"
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(0, 294)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(468, 20)
        Me.TextBox15.TabIndex = 70
        Me.TextBox15.Tag = "15"
        '
        'TextBox95
        '
        Me.TextBox95.Location = New System.Drawing.Point(469, 294)
        Me.TextBox95.Name = "TextBox95"
        Me.TextBox95.Size = New System.Drawing.Size(72, 20)
        Me.TextBox95.TabIndex = 71
        Me.TextBox95.Tag = "15"
        '
        'TextBox175
        '
        Me.TextBox175.Location = New System.Drawing.Point(542, 294)
        Me.TextBox175.Name = "TextBox175"
        Me.TextBox175.Size = New System.Drawing.Size(34, 20)
        Me.TextBox175.TabIndex = 72
        Me.TextBox175.Tag = "15"
        '
        'TextBox255
        '
        Me.TextBox255.Location = New System.Drawing.Point(577, 294)
        Me.TextBox255.Name = "TextBox255"
        Me.TextBox255.Size = New System.Drawing.Size(76, 20)
        Me.TextBox255.TabIndex = 73
        Me.TextBox255.Tag = "15"
        '
        'TextBox335
        '
        Me.TextBox335.Location = New System.Drawing.Point(654, 294)
        Me.TextBox335.Name = "TextBox335"
        Me.TextBox335.Size = New System.Drawing.Size(42, 20)
        Me.TextBox335.TabIndex = 74
        Me.TextBox335.Tag = "15"
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(0, 315)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(468, 20)
        Me.TextBox16.TabIndex = 75
        Me.TextBox16.Tag = "16"
        '
        'TextBox96
        '
        Me.TextBox96.Location = New System.Drawing.Point(469, 315)
        Me.TextBox96.Name = "TextBox96"
        Me.TextBox96.Size = New System.Drawing.Size(72, 20)
        Me.TextBox96.TabIndex = 76
        Me.TextBox96.Tag = "16"
        '
        'TextBox176
        '
        Me.TextBox176.Location = New System.Drawing.Point(542, 315)
        Me.TextBox176.Name = "TextBox176"
        Me.TextBox176.Size = New System.Drawing.Size(34, 20)
        Me.TextBox176.TabIndex = 77
        Me.TextBox176.Tag = "16"
        '
        'TextBox256
        '
        Me.TextBox256.Location = New System.Drawing.Point(577, 315)
        Me.TextBox256.Name = "TextBox256"
        Me.TextBox256.Size = New System.Drawing.Size(76, 20)
        Me.TextBox256.TabIndex = 78
        Me.TextBox256.Tag = "16"
        '
        'TextBox336
        '
        Me.TextBox336.Location = New System.Drawing.Point(654, 315)
        Me.TextBox336.Name = "TextBox336"
        Me.TextBox336.Size = New System.Drawing.Size(42, 20)
        Me.TextBox336.TabIndex = 79
        Me.TextBox336.Tag = "16"
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(0, 336)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(468, 20)
        Me.TextBox17.TabIndex = 80
        Me.TextBox17.Tag = "17"
        '
        'TextBox97
        '
        Me.TextBox97.Location = New System.Drawing.Point(469, 336)
        Me.TextBox97.Name = "TextBox97"
        Me.TextBox97.Size = New System.Drawing.Size(72, 20)
        Me.TextBox97.TabIndex = 81
        Me.TextBox97.Tag = "17"
        '
        'TextBox177
        '
        Me.TextBox177.Location = New System.Drawing.Point(542, 336)
        Me.TextBox177.Name = "TextBox177"
        Me.TextBox177.Size = New System.Drawing.Size(34, 20)
        Me.TextBox177.TabIndex = 82
        Me.TextBox177.Tag = "17"
        '
        'TextBox257
        '
        Me.TextBox257.Location = New System.Drawing.Point(577, 336)
        Me.TextBox257.Name = "TextBox257"
        Me.TextBox257.Size = New System.Drawing.Size(76, 20)
        Me.TextBox257.TabIndex = 83
        Me.TextBox257.Tag = "17"
        '
        'TextBox337
        '
        Me.TextBox337.Location = New System.Drawing.Point(654, 336)
        Me.TextBox337.Name = "TextBox337"
        Me.TextBox337.Size = New System.Drawing.Size(42, 20)
        Me.TextBox337.TabIndex = 84
        Me.TextBox337.Tag = "17"
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(0, 357)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(468, 20)
        Me.TextBox18.TabIndex = 85
        Me.TextBox18.Tag = "18"
        '
        'TextBox98
        '
        Me.TextBox98.Location = New System.Drawing.Point(469, 357)
        Me.TextBox98.Name = "TextBox98"
        Me.TextBox98.Size = New System.Drawing.Size(72, 20)
        Me.TextBox98.TabIndex = 86
        Me.TextBox98.Tag = "18"
        '
        'TextBox178
        '
        Me.TextBox178.Location = New System.Drawing.Point(542, 357)
        Me.TextBox178.Name = "TextBox178"
        Me.TextBox178.Size = New System.Drawing.Size(34, 20)
        Me.TextBox178.TabIndex = 87
        Me.TextBox178.Tag = "18"
        '
        'TextBox258
        '
        Me.TextBox258.Location = New System.Drawing.Point(577, 357)
        Me.TextBox258.Name = "TextBox258"
        Me.TextBox258.Size = New System.Drawing.Size(76, 20)
        Me.TextBox258.TabIndex = 88
        Me.TextBox258.Tag = "18"
        '
        'TextBox338
        '
        Me.TextBox338.Location = New System.Drawing.Point(654, 357)
        Me.TextBox338.Name = "TextBox338"
        Me.TextBox338.Size = New System.Drawing.Size(42, 20)
        Me.TextBox338.TabIndex = 89
        Me.TextBox338.Tag = "18"
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(0, 378)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(468, 20)
        Me.TextBox19.TabIndex = 90
        Me.TextBox19.Tag = "19"
        '
        'TextBox99
        '
        Me.TextBox99.Location = New System.Drawing.Point(469, 378)
        Me.TextBox99.Name = "TextBox99"
        Me.TextBox99.Size = New System.Drawing.Size(72, 20)
        Me.TextBox99.TabIndex = 91
        Me.TextBox99.Tag = "19"
        '
        'TextBox179
        '
        Me.TextBox179.Location = New System.Drawing.Point(542, 378)
        Me.TextBox179.Name = "TextBox179"
        Me.TextBox179.Size = New System.Drawing.Size(34, 20)
        Me.TextBox179.TabIndex = 92
        Me.TextBox179.Tag = "19"
        '
        'TextBox259
        '
        Me.TextBox259.Location = New System.Drawing.Point(577, 378)
        Me.TextBox259.Name = "TextBox259"
        Me.TextBox259.Size = New System.Drawing.Size(76, 20)
        Me.TextBox259.TabIndex = 93
        Me.TextBox259.Tag = "19"
        '
        'TextBox339
        '
        Me.TextBox339.Location = New System.Drawing.Point(654, 378)
        Me.TextBox339.Name = "TextBox339"
        Me.TextBox339.Size = New System.Drawing.Size(42, 20)
        Me.TextBox339.TabIndex = 94
        Me.TextBox339.Tag = "19"
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(0, 399)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(468, 20)
        Me.TextBox20.TabIndex = 95
        Me.TextBox20.Tag = "20"
        '
        'TextBox100
        '
        Me.TextBox100.Location = New System.Drawing.Point(469, 399)
        Me.TextBox100.Name = "TextBox100"
        Me.TextBox100.Size = New System.Drawing.Size(72, 20)
        Me.TextBox100.TabIndex = 96
        Me.TextBox100.Tag = "20"
        '
        'TextBox180
        '
        Me.TextBox180.Location = New System.Drawing.Point(542, 399)
        Me.TextBox180.Name = "TextBox180"
        Me.TextBox180.Size = New System.Drawing.Size(34, 20)
        Me.TextBox180.TabIndex = 97
        Me.TextBox180.Tag = "20"
        '
        'TextBox260
        '
        Me.TextBox260.Location = New System.Drawing.Point(577, 399)
        Me.TextBox260.Name = "TextBox260"
        Me.TextBox260.Size = New System.Drawing.Size(76, 20)
        Me.TextBox260.TabIndex = 98
        Me.TextBox260.Tag = "20"
        '
        'TextBox340
        '
        Me.TextBox340.Location = New System.Drawing.Point(654, 399)
        Me.TextBox340.Name = "TextBox340"
        Me.TextBox340.Size = New System.Drawing.Size(42, 20)
        Me.TextBox340.TabIndex = 99
        Me.TextBox340.Tag = "20"
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(0, 420)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(468, 20)
        Me.TextBox21.TabIndex = 100
        Me.TextBox21.Tag = "21"
        '
        'TextBox101
        '
        Me.TextBox101.Location = New System.Drawing.Point(469, 420)
        Me.TextBox101.Name = "TextBox101"
        Me.TextBox101.Size = New System.Drawing.Size(72, 20)
        Me.TextBox101.TabIndex = 101
        Me.TextBox101.Tag = "21"
        '
        'TextBox181
        '
        Me.TextBox181.Location = New System.Drawing.Point(542, 420)
        Me.TextBox181.Name = "TextBox181"
        Me.TextBox181.Size = New System.Drawing.Size(34, 20)
        Me.TextBox181.TabIndex = 102
        Me.TextBox181.Tag = "21"
        '
        'TextBox261
        '
        Me.TextBox261.Location = New System.Drawing.Point(577, 420)
        Me.TextBox261.Name = "TextBox261"
        Me.TextBox261.Size = New System.Drawing.Size(76, 20)
        Me.TextBox261.TabIndex = 103
        Me.TextBox261.Tag = "21"
        '
        'TextBox341
        '
        Me.TextBox341.Location = New System.Drawing.Point(654, 420)
        Me.TextBox341.Name = "TextBox341"
        Me.TextBox341.Size = New System.Drawing.Size(42, 20)
        Me.TextBox341.TabIndex = 104
        Me.TextBox341.Tag = "21"
        '
        'TextBox22
        '
        Me.TextBox22.Location = New System.Drawing.Point(0, 441)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(468, 20)
        Me.TextBox22.TabIndex = 105
        Me.TextBox22.Tag = "22"
        '
        'TextBox102
        '
        Me.TextBox102.Location = New System.Drawing.Point(469, 441)
        Me.TextBox102.Name = "TextBox102"
        Me.TextBox102.Size = New System.Drawing.Size(72, 20)
        Me.TextBox102.TabIndex = 106
        Me.TextBox102.Tag = "22"
        '
        'TextBox182
        '
        Me.TextBox182.Location = New System.Drawing.Point(542, 441)
        Me.TextBox182.Name = "TextBox182"
        Me.TextBox182.Size = New System.Drawing.Size(34, 20)
        Me.TextBox182.TabIndex = 107
        Me.TextBox182.Tag = "22"
        '
        'TextBox262
        '
        Me.TextBox262.Location = New System.Drawing.Point(577, 441)
        Me.TextBox262.Name = "TextBox262"
        Me.TextBox262.Size = New System.Drawing.Size(76, 20)
        Me.TextBox262.TabIndex = 108
        Me.TextBox262.Tag = "22"
        '
        'TextBox342
        '
        Me.TextBox342.Location = New System.Drawing.Point(654, 441)
        Me.TextBox342.Name = "TextBox342"
        Me.TextBox342.Size = New System.Drawing.Size(42, 20)
        Me.TextBox342.TabIndex = 109
        Me.TextBox342.Tag = "22"
        '
        'TextBox23
        '
        Me.TextBox23.Location = New System.Drawing.Point(0, 462)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(468, 20)
        Me.TextBox23.TabIndex = 110
        Me.TextBox23.Tag = "23"
        '
        'TextBox103
        '
        Me.TextBox103.Location = New System.Drawing.Point(469, 462)
        Me.TextBox103.Name = "TextBox103"
        Me.TextBox103.Size = New System.Drawing.Size(72, 20)
        Me.TextBox103.TabIndex = 111
        Me.TextBox103.Tag = "23"
        '
        'TextBox183
        '
        Me.TextBox183.Location = New System.Drawing.Point(542, 462)
        Me.TextBox183.Name = "TextBox183"
        Me.TextBox183.Size = New System.Drawing.Size(34, 20)
        Me.TextBox183.TabIndex = 112
        Me.TextBox183.Tag = "23"
        '
        'TextBox263
        '
        Me.TextBox263.Location = New System.Drawing.Point(577, 462)
        Me.TextBox263.Name = "TextBox263"
        Me.TextBox263.Size = New System.Drawing.Size(76, 20)
        Me.TextBox263.TabIndex = 113
        Me.TextBox263.Tag = "23"
        '
        'TextBox343
        '
        Me.TextBox343.Location = New System.Drawing.Point(654, 462)
        Me.TextBox343.Name = "TextBox343"
        Me.TextBox343.Size = New System.Drawing.Size(42, 20)
        Me.TextBox343.TabIndex = 114
        Me.TextBox343.Tag = "23"
        '
        'TextBox24
        '
        Me.TextBox24.Location = New System.Drawing.Point(0, 483)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(468, 20)
        Me.TextBox24.TabIndex = 115
        Me.TextBox24.Tag = "24"
        '
        'TextBox104
        '
        Me.TextBox104.Location = New System.Drawing.Point(469, 483)
        Me.TextBox104.Name = "TextBox104"
        Me.TextBox104.Size = New System.Drawing.Size(72, 20)
        Me.TextBox104.TabIndex = 116
        Me.TextBox104.Tag = "24"
        '
        'TextBox184
        '
        Me.TextBox184.Location = New System.Drawing.Point(542, 483)
        Me.TextBox184.Name = "TextBox184"
        Me.TextBox184.Size = New System.Drawing.Size(34, 20)
        Me.TextBox184.TabIndex = 117
        Me.TextBox184.Tag = "24"
        '
        'TextBox264
        '
        Me.TextBox264.Location = New System.Drawing.Point(577, 483)
        Me.TextBox264.Name = "TextBox264"
        Me.TextBox264.Size = New System.Drawing.Size(76, 20)
        Me.TextBox264.TabIndex = 118
        Me.TextBox264.Tag = "24"
        '
        'TextBox344
        '
        Me.TextBox344.Location = New System.Drawing.Point(654, 483)
        Me.TextBox344.Name = "TextBox344"
        Me.TextBox344.Size = New System.Drawing.Size(42, 20)
        Me.TextBox344.TabIndex = 119
        Me.TextBox344.Tag = "24"
        '
        'TextBox25
        '
        Me.TextBox25.Location = New System.Drawing.Point(0, 504)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(468, 20)
        Me.TextBox25.TabIndex = 120
        Me.TextBox25.Tag = "25"
        '
        'TextBox105
        '
        Me.TextBox105.Location = New System.Drawing.Point(469, 504)
        Me.TextBox105.Name = "TextBox105"
        Me.TextBox105.Size = New System.Drawing.Size(72, 20)
        Me.TextBox105.TabIndex = 121
        Me.TextBox105.Tag = "25"
        '
        'TextBox185
        '
        Me.TextBox185.Location = New System.Drawing.Point(542, 504)
        Me.TextBox185.Name = "TextBox185"
        Me.TextBox185.Size = New System.Drawing.Size(34, 20)
        Me.TextBox185.TabIndex = 122
        Me.TextBox185.Tag = "25"
        '
        'TextBox265
        '
        Me.TextBox265.Location = New System.Drawing.Point(577, 504)
        Me.TextBox265.Name = "TextBox265"
        Me.TextBox265.Size = New System.Drawing.Size(76, 20)
        Me.TextBox265.TabIndex = 123
        Me.TextBox265.Tag = "25"
        '
        'TextBox345
        '
        Me.TextBox345.Location = New System.Drawing.Point(654, 504)
        Me.TextBox345.Name = "TextBox345"
        Me.TextBox345.Size = New System.Drawing.Size(42, 20)
        Me.TextBox345.TabIndex = 124
        Me.TextBox345.Tag = "25"
        '
        'TextBox26
        '
        Me.TextBox26.Location = New System.Drawing.Point(0, 525)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(468, 20)
        Me.TextBox26.TabIndex = 125
        Me.TextBox26.Tag = "26"
        '
        'TextBox106
        '
        Me.TextBox106.Location = New System.Drawing.Point(469, 525)
        Me.TextBox106.Name = "TextBox106"
        Me.TextBox106.Size = New System.Drawing.Size(72, 20)
        Me.TextBox106.TabIndex = 126
        Me.TextBox106.Tag = "26"
        '
        'TextBox186
        '
        Me.TextBox186.Location = New System.Drawing.Point(542, 525)
        Me.TextBox186.Name = "TextBox186"
        Me.TextBox186.Size = New System.Drawing.Size(34, 20)
        Me.TextBox186.TabIndex = 127
        Me.TextBox186.Tag = "26"
        '
        'TextBox266
        '
        Me.TextBox266.Location = New System.Drawing.Point(577, 525)
        Me.TextBox266.Name = "TextBox266"
        Me.TextBox266.Size = New System.Drawing.Size(76, 20)
        Me.TextBox266.TabIndex = 128
        Me.TextBox266.Tag = "26"
        '
        'TextBox346
        '
        Me.TextBox346.Location = New System.Drawing.Point(654, 525)
        Me.TextBox346.Name = "TextBox346"
        Me.TextBox346.Size = New System.Drawing.Size(42, 20)
        Me.TextBox346.TabIndex = 129
        Me.TextBox346.Tag = "26"
        '
        'TextBox27
        '
        Me.TextBox27.Location = New System.Drawing.Point(0, 546)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(468, 20)
        Me.TextBox27.TabIndex = 130
        Me.TextBox27.Tag = "27"
        '
        'TextBox107
        '
        Me.TextBox107.Location = New System.Drawing.Point(469, 546)
        Me.TextBox107.Name = "TextBox107"
        Me.TextBox107.Size = New System.Drawing.Size(72, 20)
        Me.TextBox107.TabIndex = 131
        Me.TextBox107.Tag = "27"
        '
        'TextBox187
        '
        Me.TextBox187.Location = New System.Drawing.Point(542, 546)
        Me.TextBox187.Name = "TextBox187"
        Me.TextBox187.Size = New System.Drawing.Size(34, 20)
        Me.TextBox187.TabIndex = 132
        Me.TextBox187.Tag = "27"
        '
        'TextBox267
        '
        Me.TextBox267.Location = New System.Drawing.Point(577, 546)
        Me.TextBox267.Name = "TextBox267"
        Me.TextBox267.Size = New System.Drawing.Size(76, 20)
        Me.TextBox267.TabIndex = 133
        Me.TextBox267.Tag = "27"
        '
        'TextBox347
        '
        Me.TextBox347.Location = New System.Drawing.Point(654, 546)
        Me.TextBox347.Name = "TextBox347"
        Me.TextBox347.Size = New System.Drawing.Size(42, 20)
        Me.TextBox347.TabIndex = 134
        Me.TextBox347.Tag = "27"
        '
        'TextBox28
        '
        Me.TextBox28.Location = New System.Drawing.Point(0, 567)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(468, 20)
        Me.TextBox28.TabIndex = 135
        Me.TextBox28.Tag = "28"
        '
        'TextBox108
        '
        Me.TextBox108.Location = New System.Drawing.Point(469, 567)
        Me.TextBox108.Name = "TextBox108"
        Me.TextBox108.Size = New System.Drawing.Size(72, 20)
        Me.TextBox108.TabIndex = 136
        Me.TextBox108.Tag = "28"
        '
        'TextBox188
        '
        Me.TextBox188.Location = New System.Drawing.Point(542, 567)
        Me.TextBox188.Name = "TextBox188"
        Me.TextBox188.Size = New System.Drawing.Size(34, 20)
        Me.TextBox188.TabIndex = 137
        Me.TextBox188.Tag = "28"
        '
        'TextBox268
        '
        Me.TextBox268.Location = New System.Drawing.Point(577, 567)
        Me.TextBox268.Name = "TextBox268"
        Me.TextBox268.Size = New System.Drawing.Size(76, 20)
        Me.TextBox268.TabIndex = 138
        Me.TextBox268.Tag = "28"
        '
        'TextBox348
        '
        Me.TextBox348.Location = New System.Drawing.Point(654, 567)
        Me.TextBox348.Name = "TextBox348"
        Me.TextBox348.Size = New System.Drawing.Size(42, 20)
        Me.TextBox348.TabIndex = 139
        Me.TextBox348.Tag = "28"
        '
        'TextBox29
        '
        Me.TextBox29.Location = New System.Drawing.Point(0, 588)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(468, 20)
        Me.TextBox29.TabIndex = 140
        Me.TextBox29.Tag = "29"
        '
        'TextBox109
        '
        Me.TextBox109.Location = New System.Drawing.Point(469, 588)
        Me.TextBox109.Name = "TextBox109"
        Me.TextBox109.Size = New System.Drawing.Size(72, 20)
        Me.TextBox109.TabIndex = 141
        Me.TextBox109.Tag = "29"
        '
        'TextBox189
        '
        Me.TextBox189.Location = New System.Drawing.Point(542, 588)
        Me.TextBox189.Name = "TextBox189"
        Me.TextBox189.Size = New System.Drawing.Size(34, 20)
        Me.TextBox189.TabIndex = 142
        Me.TextBox189.Tag = "29"
        '
        'TextBox269
        '
        Me.TextBox269.Location = New System.Drawing.Point(577, 588)
        Me.TextBox269.Name = "TextBox269"
        Me.TextBox269.Size = New System.Drawing.Size(76, 20)
        Me.TextBox269.TabIndex = 143
        Me.TextBox269.Tag = "29"
        '
        'TextBox349
        '
        Me.TextBox349.Location = New System.Drawing.Point(654, 588)
        Me.TextBox349.Name = "TextBox349"
        Me.TextBox349.Size = New System.Drawing.Size(42, 20)
        Me.TextBox349.TabIndex = 144
        Me.TextBox349.Tag = "29"
        '
        'TextBox30
        '
        Me.TextBox30.Location = New System.Drawing.Point(0, 609)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(468, 20)
        Me.TextBox30.TabIndex = 145
        Me.TextBox30.Tag = "30"
        '
        'TextBox110
        '
        Me.TextBox110.Location = New System.Drawing.Point(469, 609)
        Me.TextBox110.Name = "TextBox110"
        Me.TextBox110.Size = New System.Drawing.Size(72, 20)
        Me.TextBox110.TabIndex = 146
        Me.TextBox110.Tag = "30"
        '
        'TextBox190
        '
        Me.TextBox190.Location = New System.Drawing.Point(542, 609)
        Me.TextBox190.Name = "TextBox190"
        Me.TextBox190.Size = New System.Drawing.Size(34, 20)
        Me.TextBox190.TabIndex = 147
        Me.TextBox190.Tag = "30"
        '
        'TextBox270
        '
        Me.TextBox270.Location = New System.Drawing.Point(577, 609)
        Me.TextBox270.Name = "TextBox270"
        Me.TextBox270.Size = New System.Drawing.Size(76, 20)
        Me.TextBox270.TabIndex = 148
        Me.TextBox270.Tag = "30"
        '
        'TextBox350
        '
        Me.TextBox350.Location = New System.Drawing.Point(654, 609)
        Me.TextBox350.Name = "TextBox350"
        Me.TextBox350.Size = New System.Drawing.Size(42, 20)
        Me.TextBox350.TabIndex = 149
        Me.TextBox350.Tag = "30"
        '
        'TextBox31
        '
        Me.TextBox31.Location = New System.Drawing.Point(0, 630)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New System.Drawing.Size(468, 20)
        Me.TextBox31.TabIndex = 150
        Me.TextBox31.Tag = "31"
        '
        'TextBox111
        '
        Me.TextBox111.Location = New System.Drawing.Point(469, 630)
        Me.TextBox111.Name = "TextBox111"
        Me.TextBox111.Size = New System.Drawing.Size(72, 20)
        Me.TextBox111.TabIndex = 151
        Me.TextBox111.Tag = "31"
        '
        'TextBox191
        '
        Me.TextBox191.Location = New System.Drawing.Point(542, 630)
        Me.TextBox191.Name = "TextBox191"
        Me.TextBox191.Size = New System.Drawing.Size(34, 20)
        Me.TextBox191.TabIndex = 152
        Me.TextBox191.Tag = "31"
        '
        'TextBox271
        '
        Me.TextBox271.Location = New System.Drawing.Point(577, 630)
        Me.TextBox271.Name = "TextBox271"
        Me.TextBox271.Size = New System.Drawing.Size(76, 20)
        Me.TextBox271.TabIndex = 153
        Me.TextBox271.Tag = "31"
        '
        'TextBox351
        '
        Me.TextBox351.Location = New System.Drawing.Point(654, 630)
        Me.TextBox351.Name = "TextBox351"
        Me.TextBox351.Size = New System.Drawing.Size(42, 20)
        Me.TextBox351.TabIndex = 154
        Me.TextBox351.Tag = "31"
        '
        'TextBox32
        '
        Me.TextBox32.Location = New System.Drawing.Point(0, 651)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New System.Drawing.Size(468, 20)
        Me.TextBox32.TabIndex = 155
        Me.TextBox32.Tag = "32"
        '
        'TextBox112
        '
        Me.TextBox112.Location = New System.Drawing.Point(469, 651)
        Me.TextBox112.Name = "TextBox112"
        Me.TextBox112.Size = New System.Drawing.Size(72, 20)
        Me.TextBox112.TabIndex = 156
        Me.TextBox112.Tag = "32"
        '
        'TextBox192
        '
        Me.TextBox192.Location = New System.Drawing.Point(542, 651)
        Me.TextBox192.Name = "TextBox192"
        Me.TextBox192.Size = New System.Drawing.Size(34, 20)
        Me.TextBox192.TabIndex = 157
        Me.TextBox192.Tag = "32"
        '
        'TextBox272
        '
        Me.TextBox272.Location = New System.Drawing.Point(577, 651)
        Me.TextBox272.Name = "TextBox272"
        Me.TextBox272.Size = New System.Drawing.Size(76, 20)
        Me.TextBox272.TabIndex = 158
        Me.TextBox272.Tag = "32"
        '
        'TextBox352
        '
        Me.TextBox352.Location = New System.Drawing.Point(654, 651)
        Me.TextBox352.Name = "TextBox352"
        Me.TextBox352.Size = New System.Drawing.Size(42, 20)
        Me.TextBox352.TabIndex = 159
        Me.TextBox352.Tag = "32"
        '
        'TextBox33
        '
        Me.TextBox33.Location = New System.Drawing.Point(0, 672)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(468, 20)
        Me.TextBox33.TabIndex = 160
        Me.TextBox33.Tag = "33"
        '
        'TextBox113
        '
        Me.TextBox113.Location = New System.Drawing.Point(469, 672)
        Me.TextBox113.Name = "TextBox113"
        Me.TextBox113.Size = New System.Drawing.Size(72, 20)
        Me.TextBox113.TabIndex = 161
        Me.TextBox113.Tag = "33"
        '
        'TextBox193
        '
        Me.TextBox193.Location = New System.Drawing.Point(542, 672)
        Me.TextBox193.Name = "TextBox193"
        Me.TextBox193.Size = New System.Drawing.Size(34, 20)
        Me.TextBox193.TabIndex = 162
        Me.TextBox193.Tag = "33"
        '
        'TextBox273
        '
        Me.TextBox273.Location = New System.Drawing.Point(577, 672)
        Me.TextBox273.Name = "TextBox273"
        Me.TextBox273.Size = New System.Drawing.Size(76, 20)
        Me.TextBox273.TabIndex = 163
        Me.TextBox273.Tag = "33"
        '
        'TextBox353
        '
        Me.TextBox353.Location = New System.Drawing.Point(654, 672)
        Me.TextBox353.Name = "TextBox353"
        Me.TextBox353.Size = New System.Drawing.Size(42, 20)
        Me.TextBox353.TabIndex = 164
        Me.TextBox353.Tag = "33"
        '
        'TextBox34
        '
        Me.TextBox34.Location = New System.Drawing.Point(0, 693)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(468, 20)
        Me.TextBox34.TabIndex = 165
        Me.TextBox34.Tag = "34"
        '
        'TextBox114
        '
        Me.TextBox114.Location = New System.Drawing.Point(469, 693)
        Me.TextBox114.Name = "TextBox114"
        Me.TextBox114.Size = New System.Drawing.Size(72, 20)
        Me.TextBox114.TabIndex = 166
        Me.TextBox114.Tag = "34"
        '
        'TextBox194
        '
        Me.TextBox194.Location = New System.Drawing.Point(542, 693)
        Me.TextBox194.Name = "TextBox194"
        Me.TextBox194.Size = New System.Drawing.Size(34, 20)
        Me.TextBox194.TabIndex = 167
        Me.TextBox194.Tag = "34"
        '
        'TextBox274
        '
        Me.TextBox274.Location = New System.Drawing.Point(577, 693)
        Me.TextBox274.Name = "TextBox274"
        Me.TextBox274.Size = New System.Drawing.Size(76, 20)
        Me.TextBox274.TabIndex = 168
        Me.TextBox274.Tag = "34"
        '
        'TextBox354
        '
        Me.TextBox354.Location = New System.Drawing.Point(654, 693)
        Me.TextBox354.Name = "TextBox354"
        Me.TextBox354.Size = New System.Drawing.Size(42, 20)
        Me.TextBox354.TabIndex = 169
        Me.TextBox354.Tag = "34"
        '
        'TextBox35
        '
        Me.TextBox35.Location = New System.Drawing.Point(0, 714)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(468, 20)
        Me.TextBox35.TabIndex = 170
        Me.TextBox35.Tag = "35"
        '
        'TextBox115
        '
        Me.TextBox115.Location = New System.Drawing.Point(469, 714)
        Me.TextBox115.Name = "TextBox115"
        Me.TextBox115.Size = New System.Drawing.Size(72, 20)
        Me.TextBox115.TabIndex = 171
        Me.TextBox115.Tag = "35"
        '
        'TextBox195
        '
        Me.TextBox195.Location = New System.Drawing.Point(542, 714)
        Me.TextBox195.Name = "TextBox195"
        Me.TextBox195.Size = New System.Drawing.Size(34, 20)
        Me.TextBox195.TabIndex = 172
        Me.TextBox195.Tag = "35"
        '
        'TextBox275
        '
        Me.TextBox275.Location = New System.Drawing.Point(577, 714)
        Me.TextBox275.Name = "TextBox275"
        Me.TextBox275.Size = New System.Drawing.Size(76, 20)
        Me.TextBox275.TabIndex = 173
        Me.TextBox275.Tag = "35"
        '
        'TextBox355
        '
        Me.TextBox355.Location = New System.Drawing.Point(654, 714)
        Me.TextBox355.Name = "TextBox355"
        Me.TextBox355.Size = New System.Drawing.Size(42, 20)
        Me.TextBox355.TabIndex = 174
        Me.TextBox355.Tag = "35"
        '
        'TextBox36
        '
        Me.TextBox36.Location = New System.Drawing.Point(0, 735)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Size = New System.Drawing.Size(468, 20)
        Me.TextBox36.TabIndex = 175
        Me.TextBox36.Tag = "36"
        '
        'TextBox116
        '
        Me.TextBox116.Location = New System.Drawing.Point(469, 735)
        Me.TextBox116.Name = "TextBox116"
        Me.TextBox116.Size = New System.Drawing.Size(72, 20)
        Me.TextBox116.TabIndex = 176
        Me.TextBox116.Tag = "36"
        '
        'TextBox196
        '
        Me.TextBox196.Location = New System.Drawing.Point(542, 735)
        Me.TextBox196.Name = "TextBox196"
        Me.TextBox196.Size = New System.Drawing.Size(34, 20)
        Me.TextBox196.TabIndex = 177
        Me.TextBox196.Tag = "36"
        '
        'TextBox276
        '
        Me.TextBox276.Location = New System.Drawing.Point(577, 735)
        Me.TextBox276.Name = "TextBox276"
        Me.TextBox276.Size = New System.Drawing.Size(76, 20)
        Me.TextBox276.TabIndex = 178
        Me.TextBox276.Tag = "36"
        '
        'TextBox356
        '
        Me.TextBox356.Location = New System.Drawing.Point(654, 735)
        Me.TextBox356.Name = "TextBox356"
        Me.TextBox356.Size = New System.Drawing.Size(42, 20)
        Me.TextBox356.TabIndex = 179
        Me.TextBox356.Tag = "36"
        '
        'TextBox37
        '
        Me.TextBox37.Location = New System.Drawing.Point(0, 756)
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.Size = New System.Drawing.Size(468, 20)
        Me.TextBox37.TabIndex = 180
        Me.TextBox37.Tag = "37"
        '
        'TextBox117
        '
        Me.TextBox117.Location = New System.Drawing.Point(469, 756)
        Me.TextBox117.Name = "TextBox117"
        Me.TextBox117.Size = New System.Drawing.Size(72, 20)
        Me.TextBox117.TabIndex = 181
        Me.TextBox117.Tag = "37"
        '
        'TextBox197
        '
        Me.TextBox197.Location = New System.Drawing.Point(542, 756)
        Me.TextBox197.Name = "TextBox197"
        Me.TextBox197.Size = New System.Drawing.Size(34, 20)
        Me.TextBox197.TabIndex = 182
        Me.TextBox197.Tag = "37"
        '
        'TextBox277
        '
        Me.TextBox277.Location = New System.Drawing.Point(577, 756)
        Me.TextBox277.Name = "TextBox277"
        Me.TextBox277.Size = New System.Drawing.Size(76, 20)
        Me.TextBox277.TabIndex = 183
        Me.TextBox277.Tag = "37"
        '
        'TextBox357
        '
        Me.TextBox357.Location = New System.Drawing.Point(654, 756)
        Me.TextBox357.Name = "TextBox357"
        Me.TextBox357.Size = New System.Drawing.Size(42, 20)
        Me.TextBox357.TabIndex = 184
        Me.TextBox357.Tag = "37"
        '
        'TextBox38
        '
        Me.TextBox38.Location = New System.Drawing.Point(0, 777)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.Size = New System.Drawing.Size(468, 20)
        Me.TextBox38.TabIndex = 185
        Me.TextBox38.Tag = "38"
        '
        'TextBox118
        '
        Me.TextBox118.Location = New System.Drawing.Point(469, 777)
        Me.TextBox118.Name = "TextBox118"
        Me.TextBox118.Size = New System.Drawing.Size(72, 20)
        Me.TextBox118.TabIndex = 186
        Me.TextBox118.Tag = "38"
        '
        'TextBox198
        '
        Me.TextBox198.Location = New System.Drawing.Point(542, 777)
        Me.TextBox198.Name = "TextBox198"
        Me.TextBox198.Size = New System.Drawing.Size(34, 20)
        Me.TextBox198.TabIndex = 187
        Me.TextBox198.Tag = "38"
        '
        'TextBox278
        '
        Me.TextBox278.Location = New System.Drawing.Point(577, 777)
        Me.TextBox278.Name = "TextBox278"
        Me.TextBox278.Size = New System.Drawing.Size(76, 20)
        Me.TextBox278.TabIndex = 188
        Me.TextBox278.Tag = "38"
        '
        'TextBox358
        '
        Me.TextBox358.Location = New System.Drawing.Point(654, 777)
        Me.TextBox358.Name = "TextBox358"
        Me.TextBox358.Size = New System.Drawing.Size(42, 20)
        Me.TextBox358.TabIndex = 189
        Me.TextBox358.Tag = "38"
        '
        'TextBox39
        '
        Me.TextBox39.Location = New System.Drawing.Point(0, 798)
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.Size = New System.Drawing.Size(468, 20)
        Me.TextBox39.TabIndex = 190
        Me.TextBox39.Tag = "39"
        '
        'TextBox119
        '
        Me.TextBox119.Location = New System.Drawing.Point(469, 798)
        Me.TextBox119.Name = "TextBox119"
        Me.TextBox119.Size = New System.Drawing.Size(72, 20)
        Me.TextBox119.TabIndex = 191
        Me.TextBox119.Tag = "39"
        '
        'TextBox199
        '
        Me.TextBox199.Location = New System.Drawing.Point(542, 798)
        Me.TextBox199.Name = "TextBox199"
        Me.TextBox199.Size = New System.Drawing.Size(34, 20)
        Me.TextBox199.TabIndex = 192
        Me.TextBox199.Tag = "39"
        '
        'TextBox279
        '
        Me.TextBox279.Location = New System.Drawing.Point(577, 798)
        Me.TextBox279.Name = "TextBox279"
        Me.TextBox279.Size = New System.Drawing.Size(76, 20)
        Me.TextBox279.TabIndex = 193
        Me.TextBox279.Tag = "39"
        '
        'TextBox359
        '
        Me.TextBox359.Location = New System.Drawing.Point(654, 798)
        Me.TextBox359.Name = "TextBox359"
        Me.TextBox359.Size = New System.Drawing.Size(42, 20)
        Me.TextBox359.TabIndex = 194
        Me.TextBox359.Tag = "39"
        '
        'TextBox40
        '
        Me.TextBox40.Location = New System.Drawing.Point(0, 819)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Size = New System.Drawing.Size(468, 20)
        Me.TextBox40.TabIndex = 195
        Me.TextBox40.Tag = "40"
        '
        'TextBox120
        '
        Me.TextBox120.Location = New System.Drawing.Point(469, 819)
        Me.TextBox120.Name = "TextBox120"
        Me.TextBox120.Size = New System.Drawing.Size(72, 20)
        Me.TextBox120.TabIndex = 196
        Me.TextBox120.Tag = "40"
        '
        'TextBox200
        '
        Me.TextBox200.Location = New System.Drawing.Point(542, 819)
        Me.TextBox200.Name = "TextBox200"
        Me.TextBox200.Size = New System.Drawing.Size(34, 20)
        Me.TextBox200.TabIndex = 197
        Me.TextBox200.Tag = "40"
        '
        'TextBox280
        '
        Me.TextBox280.Location = New System.Drawing.Point(577, 819)
        Me.TextBox280.Name = "TextBox280"
        Me.TextBox280.Size = New System.Drawing.Size(76, 20)
        Me.TextBox280.TabIndex = 198
        Me.TextBox280.Tag = "40"
        '
        'TextBox360
        '
        Me.TextBox360.Location = New System.Drawing.Point(654, 819)
        Me.TextBox360.Name = "TextBox360"
        Me.TextBox360.Size = New System.Drawing.Size(42, 20)
        Me.TextBox360.TabIndex = 199
        Me.TextBox360.Tag = "40"
        '
        'TextBox41
        '
        Me.TextBox41.Location = New System.Drawing.Point(0, 840)
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.Size = New System.Drawing.Size(468, 20)
        Me.TextBox41.TabIndex = 200
        Me.TextBox41.Tag = "41"
        '
        'TextBox121
        '
        Me.TextBox121.Location = New System.Drawing.Point(469, 840)
        Me.TextBox121.Name = "TextBox121"
        Me.TextBox121.Size = New System.Drawing.Size(72, 20)
        Me.TextBox121.TabIndex = 201
        Me.TextBox121.Tag = "41"
        '
        'TextBox201
        '
        Me.TextBox201.Location = New System.Drawing.Point(542, 840)
        Me.TextBox201.Name = "TextBox201"
        Me.TextBox201.Size = New System.Drawing.Size(34, 20)
        Me.TextBox201.TabIndex = 202
        Me.TextBox201.Tag = "41"
        '
        'TextBox281
        '
        Me.TextBox281.Location = New System.Drawing.Point(577, 840)
        Me.TextBox281.Name = "TextBox281"
        Me.TextBox281.Size = New System.Drawing.Size(76, 20)
        Me.TextBox281.TabIndex = 203
        Me.TextBox281.Tag = "41"
        '
        'TextBox361
        '
        Me.TextBox361.Location = New System.Drawing.Point(654, 840)
        Me.TextBox361.Name = "TextBox361"
        Me.TextBox361.Size = New System.Drawing.Size(42, 20)
        Me.TextBox361.TabIndex = 204
        Me.TextBox361.Tag = "41"
        '
        'TextBox42
        '
        Me.TextBox42.Location = New System.Drawing.Point(0, 861)
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.Size = New System.Drawing.Size(468, 20)
        Me.TextBox42.TabIndex = 205
        Me.TextBox42.Tag = "42"
        '
        'TextBox122
        '
        Me.TextBox122.Location = New System.Drawing.Point(469, 861)
        Me.TextBox122.Name = "TextBox122"
        Me.TextBox122.Size = New System.Drawing.Size(72, 20)
        Me.TextBox122.TabIndex = 206
        Me.TextBox122.Tag = "42"
        '
        'TextBox202
        '
        Me.TextBox202.Location = New System.Drawing.Point(542, 861)
        Me.TextBox202.Name = "TextBox202"
        Me.TextBox202.Size = New System.Drawing.Size(34, 20)
        Me.TextBox202.TabIndex = 207
        Me.TextBox202.Tag = "42"
        '
        'TextBox282
        '
        Me.TextBox282.Location = New System.Drawing.Point(577, 861)
        Me.TextBox282.Name = "TextBox282"
        Me.TextBox282.Size = New System.Drawing.Size(76, 20)
        Me.TextBox282.TabIndex = 208
        Me.TextBox282.Tag = "42"
        '
        'TextBox362
        '
        Me.TextBox362.Location = New System.Drawing.Point(654, 861)
        Me.TextBox362.Name = "TextBox362"
        Me.TextBox362.Size = New System.Drawing.Size(42, 20)
        Me.TextBox362.TabIndex = 209
        Me.TextBox362.Tag = "42"
        '
        'TextBox43
        '
        Me.TextBox43.Location = New System.Drawing.Point(0, 882)
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.Size = New System.Drawing.Size(468, 20)
        Me.TextBox43.TabIndex = 210
        Me.TextBox43.Tag = "43"
        '
        'TextBox123
        '
        Me.TextBox123.Location = New System.Drawing.Point(469, 882)
        Me.TextBox123.Name = "TextBox123"
        Me.TextBox123.Size = New System.Drawing.Size(72, 20)
        Me.TextBox123.TabIndex = 211
        Me.TextBox123.Tag = "43"
        '
        'TextBox203
        '
        Me.TextBox203.Location = New System.Drawing.Point(542, 882)
        Me.TextBox203.Name = "TextBox203"
        Me.TextBox203.Size = New System.Drawing.Size(34, 20)
        Me.TextBox203.TabIndex = 212
        Me.TextBox203.Tag = "43"
        '
        'TextBox283
        '
        Me.TextBox283.Location = New System.Drawing.Point(577, 882)
        Me.TextBox283.Name = "TextBox283"
        Me.TextBox283.Size = New System.Drawing.Size(76, 20)
        Me.TextBox283.TabIndex = 213
        Me.TextBox283.Tag = "43"
        '
        'TextBox363
        '
        Me.TextBox363.Location = New System.Drawing.Point(654, 882)
        Me.TextBox363.Name = "TextBox363"
        Me.TextBox363.Size = New System.Drawing.Size(42, 20)
        Me.TextBox363.TabIndex = 214
        Me.TextBox363.Tag = "43"
        '
        'TextBox44
        '
        Me.TextBox44.Location = New System.Drawing.Point(0, 903)
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.Size = New System.Drawing.Size(468, 20)
        Me.TextBox44.TabIndex = 215
        Me.TextBox44.Tag = "44"
        '
        'TextBox124
        '
        Me.TextBox124.Location = New System.Drawing.Point(469, 903)
        Me.TextBox124.Name = "TextBox124"
        Me.TextBox124.Size = New System.Drawing.Size(72, 20)
        Me.TextBox124.TabIndex = 216
        Me.TextBox124.Tag = "44"
        '
        'TextBox204
        '
        Me.TextBox204.Location = New System.Drawing.Point(542, 903)
        Me.TextBox204.Name = "TextBox204"
        Me.TextBox204.Size = New System.Drawing.Size(34, 20)
        Me.TextBox204.TabIndex = 217
        Me.TextBox204.Tag = "44"
        '
        'TextBox284
        '
        Me.TextBox284.Location = New System.Drawing.Point(577, 903)
        Me.TextBox284.Name = "TextBox284"
        Me.TextBox284.Size = New System.Drawing.Size(76, 20)
        Me.TextBox284.TabIndex = 218
        Me.TextBox284.Tag = "44"
        '
        'TextBox364
        '
        Me.TextBox364.Location = New System.Drawing.Point(654, 903)
        Me.TextBox364.Name = "TextBox364"
        Me.TextBox364.Size = New System.Drawing.Size(42, 20)
        Me.TextBox364.TabIndex = 219
        Me.TextBox364.Tag = "44"
        '
        'TextBox45
        '
        Me.TextBox45.Location = New System.Drawing.Point(0, 924)
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.Size = New System.Drawing.Size(468, 20)
        Me.TextBox45.TabIndex = 220
        Me.TextBox45.Tag = "45"
        '
        'TextBox125
        '
        Me.TextBox125.Location = New System.Drawing.Point(469, 924)
        Me.TextBox125.Name = "TextBox125"
        Me.TextBox125.Size = New System.Drawing.Size(72, 20)
        Me.TextBox125.TabIndex = 221
        Me.TextBox125.Tag = "45"
        '
        'TextBox205
        '
        Me.TextBox205.Location = New System.Drawing.Point(542, 924)
        Me.TextBox205.Name = "TextBox205"
        Me.TextBox205.Size = New System.Drawing.Size(34, 20)
        Me.TextBox205.TabIndex = 222
        Me.TextBox205.Tag = "45"
        '
        'TextBox285
        '
        Me.TextBox285.Location = New System.Drawing.Point(577, 924)
        Me.TextBox285.Name = "TextBox285"
        Me.TextBox285.Size = New System.Drawing.Size(76, 20)
        Me.TextBox285.TabIndex = 223
        Me.TextBox285.Tag = "45"
        '
        'TextBox365
        '
        Me.TextBox365.Location = New System.Drawing.Point(654, 924)
        Me.TextBox365.Name = "TextBox365"
        Me.TextBox365.Size = New System.Drawing.Size(42, 20)
        Me.TextBox365.TabIndex = 224
        Me.TextBox365.Tag = "45"
        '
        'TextBox46
        '
        Me.TextBox46.Location = New System.Drawing.Point(0, 945)
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.Size = New System.Drawing.Size(468, 20)
        Me.TextBox46.TabIndex = 225
        Me.TextBox46.Tag = "46"
        '
        'TextBox126
        '
        Me.TextBox126.Location = New System.Drawing.Point(469, 945)
        Me.TextBox126.Name = "TextBox126"
        Me.TextBox126.Size = New System.Drawing.Size(72, 20)
        Me.TextBox126.TabIndex = 226
        Me.TextBox126.Tag = "46"
        '
        'TextBox206
        '
        Me.TextBox206.Location = New System.Drawing.Point(542, 945)
        Me.TextBox206.Name = "TextBox206"
        Me.TextBox206.Size = New System.Drawing.Size(34, 20)
        Me.TextBox206.TabIndex = 227
        Me.TextBox206.Tag = "46"
        '
        'TextBox286
        '
        Me.TextBox286.Location = New System.Drawing.Point(577, 945)
        Me.TextBox286.Name = "TextBox286"
        Me.TextBox286.Size = New System.Drawing.Size(76, 20)
        Me.TextBox286.TabIndex = 228
        Me.TextBox286.Tag = "46"
        '
        'TextBox366
        '
        Me.TextBox366.Location = New System.Drawing.Point(654, 945)
        Me.TextBox366.Name = "TextBox366"
        Me.TextBox366.Size = New System.Drawing.Size(42, 20)
        Me.TextBox366.TabIndex = 229
        Me.TextBox366.Tag = "46"
        '
        'TextBox47
        '
        Me.TextBox47.Location = New System.Drawing.Point(0, 966)
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.Size = New System.Drawing.Size(468, 20)
        Me.TextBox47.TabIndex = 230
        Me.TextBox47.Tag = "47"
        '
        'TextBox127
        '
        Me.TextBox127.Location = New System.Drawing.Point(469, 966)
        Me.TextBox127.Name = "TextBox127"
        Me.TextBox127.Size = New System.Drawing.Size(72, 20)
        Me.TextBox127.TabIndex = 231
        Me.TextBox127.Tag = "47"
        '
        'TextBox207
        '
        Me.TextBox207.Location = New System.Drawing.Point(542, 966)
        Me.TextBox207.Name = "TextBox207"
        Me.TextBox207.Size = New System.Drawing.Size(34, 20)
        Me.TextBox207.TabIndex = 232
        Me.TextBox207.Tag = "47"
        '
        'TextBox287
        '
        Me.TextBox287.Location = New System.Drawing.Point(577, 966)
        Me.TextBox287.Name = "TextBox287"
        Me.TextBox287.Size = New System.Drawing.Size(76, 20)
        Me.TextBox287.TabIndex = 233
        Me.TextBox287.Tag = "47"
        '
        'TextBox367
        '
        Me.TextBox367.Location = New System.Drawing.Point(654, 966)
        Me.TextBox367.Name = "TextBox367"
        Me.TextBox367.Size = New System.Drawing.Size(42, 20)
        Me.TextBox367.TabIndex = 234
        Me.TextBox367.Tag = "47"
        '
        'TextBox48
        '
        Me.TextBox48.Location = New System.Drawing.Point(0, 987)
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.Size = New System.Drawing.Size(468, 20)
        Me.TextBox48.TabIndex = 235
        Me.TextBox48.Tag = "48"
        '
        'TextBox128
        '
        Me.TextBox128.Location = New System.Drawing.Point(469, 987)
        Me.TextBox128.Name = "TextBox128"
        Me.TextBox128.Size = New System.Drawing.Size(72, 20)
        Me.TextBox128.TabIndex = 236
        Me.TextBox128.Tag = "48"
        '
        'TextBox208
        '
        Me.TextBox208.Location = New System.Drawing.Point(542, 987)
        Me.TextBox208.Name = "TextBox208"
        Me.TextBox208.Size = New System.Drawing.Size(34, 20)
        Me.TextBox208.TabIndex = 237
        Me.TextBox208.Tag = "48"
        '
        'TextBox288
        '
        Me.TextBox288.Location = New System.Drawing.Point(577, 987)
        Me.TextBox288.Name = "TextBox288"
        Me.TextBox288.Size = New System.Drawing.Size(76, 20)
        Me.TextBox288.TabIndex = 238
        Me.TextBox288.Tag = "48"
        '
        'TextBox368
        '
        Me.TextBox368.Location = New System.Drawing.Point(654, 987)
        Me.TextBox368.Name = "TextBox368"
        Me.TextBox368.Size = New System.Drawing.Size(42, 20)
        Me.TextBox368.TabIndex = 239
        Me.TextBox368.Tag = "48"
        '
        'TextBox49
        '
        Me.TextBox49.Location = New System.Drawing.Point(0, 1008)
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.Size = New System.Drawing.Size(468, 20)
        Me.TextBox49.TabIndex = 240
        Me.TextBox49.Tag = "49"
        '
        'TextBox129
        '
        Me.TextBox129.Location = New System.Drawing.Point(469, 1008)
        Me.TextBox129.Name = "TextBox129"
        Me.TextBox129.Size = New System.Drawing.Size(72, 20)
        Me.TextBox129.TabIndex = 241
        Me.TextBox129.Tag = "49"
        '
        'TextBox209
        '
        Me.TextBox209.Location = New System.Drawing.Point(542, 1008)
        Me.TextBox209.Name = "TextBox209"
        Me.TextBox209.Size = New System.Drawing.Size(34, 20)
        Me.TextBox209.TabIndex = 242
        Me.TextBox209.Tag = "49"
        '
        'TextBox289
        '
        Me.TextBox289.Location = New System.Drawing.Point(577, 1008)
        Me.TextBox289.Name = "TextBox289"
        Me.TextBox289.Size = New System.Drawing.Size(76, 20)
        Me.TextBox289.TabIndex = 243
        Me.TextBox289.Tag = "49"
        '
        'TextBox369
        '
        Me.TextBox369.Location = New System.Drawing.Point(654, 1008)
        Me.TextBox369.Name = "TextBox369"
        Me.TextBox369.Size = New System.Drawing.Size(42, 20)
        Me.TextBox369.TabIndex = 244
        Me.TextBox369.Tag = "49"
        '
        'TextBox50
        '
        Me.TextBox50.Location = New System.Drawing.Point(0, 1029)
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.Size = New System.Drawing.Size(468, 20)
        Me.TextBox50.TabIndex = 245
        Me.TextBox50.Tag = "50"
        '
        'TextBox130
        '
        Me.TextBox130.Location = New System.Drawing.Point(469, 1029)
        Me.TextBox130.Name = "TextBox130"
        Me.TextBox130.Size = New System.Drawing.Size(72, 20)
        Me.TextBox130.TabIndex = 246
        Me.TextBox130.Tag = "50"
        '
        'TextBox210
        '
        Me.TextBox210.Location = New System.Drawing.Point(542, 1029)
        Me.TextBox210.Name = "TextBox210"
        Me.TextBox210.Size = New System.Drawing.Size(34, 20)
        Me.TextBox210.TabIndex = 247
        Me.TextBox210.Tag = "50"
        '
        'TextBox290
        '
        Me.TextBox290.Location = New System.Drawing.Point(577, 1029)
        Me.TextBox290.Name = "TextBox290"
        Me.TextBox290.Size = New System.Drawing.Size(76, 20)
        Me.TextBox290.TabIndex = 248
        Me.TextBox290.Tag = "50"
        '
        'TextBox370
        '
        Me.TextBox370.Location = New System.Drawing.Point(654, 1029)
        Me.TextBox370.Name = "TextBox370"
        Me.TextBox370.Size = New System.Drawing.Size(42, 20)
        Me.TextBox370.TabIndex = 249
        Me.TextBox370.Tag = "50"
        '
        'TextBox51
        '
        Me.TextBox51.Location = New System.Drawing.Point(0, 1050)
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.Size = New System.Drawing.Size(468, 20)
        Me.TextBox51.TabIndex = 250
        Me.TextBox51.Tag = "51"
        '
        'TextBox131
        '
        Me.TextBox131.Location = New System.Drawing.Point(469, 1050)
        Me.TextBox131.Name = "TextBox131"
        Me.TextBox131.Size = New System.Drawing.Size(72, 20)
        Me.TextBox131.TabIndex = 251
        Me.TextBox131.Tag = "51"
        '
        'TextBox211
        '
        Me.TextBox211.Location = New System.Drawing.Point(542, 1050)
        Me.TextBox211.Name = "TextBox211"
        Me.TextBox211.Size = New System.Drawing.Size(34, 20)
        Me.TextBox211.TabIndex = 252
        Me.TextBox211.Tag = "51"
        '
        'TextBox291
        '
        Me.TextBox291.Location = New System.Drawing.Point(577, 1050)
        Me.TextBox291.Name = "TextBox291"
        Me.TextBox291.Size = New System.Drawing.Size(76, 20)
        Me.TextBox291.TabIndex = 253
        Me.TextBox291.Tag = "51"
        '
        'TextBox371
        '
        Me.TextBox371.Location = New System.Drawing.Point(654, 1050)
        Me.TextBox371.Name = "TextBox371"
        Me.TextBox371.Size = New System.Drawing.Size(42, 20)
        Me.TextBox371.TabIndex = 254
        Me.TextBox371.Tag = "51"
        '
        'TextBox52
        '
        Me.TextBox52.Location = New System.Drawing.Point(0, 1071)
        Me.TextBox52.Name = "TextBox52"
        Me.TextBox52.Size = New System.Drawing.Size(468, 20)
        Me.TextBox52.TabIndex = 255
        Me.TextBox52.Tag = "52"
        '
        'TextBox132
        '
        Me.TextBox132.Location = New System.Drawing.Point(469, 1071)
        Me.TextBox132.Name = "TextBox132"
        Me.TextBox132.Size = New System.Drawing.Size(72, 20)
        Me.TextBox132.TabIndex = 256
        Me.TextBox132.Tag = "52"
        '
        'TextBox212
        '
        Me.TextBox212.Location = New System.Drawing.Point(542, 1071)
        Me.TextBox212.Name = "TextBox212"
        Me.TextBox212.Size = New System.Drawing.Size(34, 20)
        Me.TextBox212.TabIndex = 257
        Me.TextBox212.Tag = "52"
        '
        'TextBox292
        '
        Me.TextBox292.Location = New System.Drawing.Point(577, 1071)
        Me.TextBox292.Name = "TextBox292"
        Me.TextBox292.Size = New System.Drawing.Size(76, 20)
        Me.TextBox292.TabIndex = 258
        Me.TextBox292.Tag = "52"
        '
        'TextBox372
        '
        Me.TextBox372.Location = New System.Drawing.Point(654, 1071)
        Me.TextBox372.Name = "TextBox372"
        Me.TextBox372.Size = New System.Drawing.Size(42, 20)
        Me.TextBox372.TabIndex = 259
        Me.TextBox372.Tag = "52"
        '
        'TextBox53
        '
        Me.TextBox53.Location = New System.Drawing.Point(0, 1092)
        Me.TextBox53.Name = "TextBox53"
        Me.TextBox53.Size = New System.Drawing.Size(468, 20)
        Me.TextBox53.TabIndex = 260
        Me.TextBox53.Tag = "53"
        '
        'TextBox133
        '
        Me.TextBox133.Location = New System.Drawing.Point(469, 1092)
        Me.TextBox133.Name = "TextBox133"
        Me.TextBox133.Size = New System.Drawing.Size(72, 20)
        Me.TextBox133.TabIndex = 261
        Me.TextBox133.Tag = "53"
        '
        'TextBox213
        '
        Me.TextBox213.Location = New System.Drawing.Point(542, 1092)
        Me.TextBox213.Name = "TextBox213"
        Me.TextBox213.Size = New System.Drawing.Size(34, 20)
        Me.TextBox213.TabIndex = 262
        Me.TextBox213.Tag = "53"
        '
        'TextBox293
        '
        Me.TextBox293.Location = New System.Drawing.Point(577, 1092)
        Me.TextBox293.Name = "TextBox293"
        Me.TextBox293.Size = New System.Drawing.Size(76, 20)
        Me.TextBox293.TabIndex = 263
        Me.TextBox293.Tag = "53"
        '
        'TextBox373
        '
        Me.TextBox373.Location = New System.Drawing.Point(654, 1092)
        Me.TextBox373.Name = "TextBox373"
        Me.TextBox373.Size = New System.Drawing.Size(42, 20)
        Me.TextBox373.TabIndex = 264
        Me.TextBox373.Tag = "53"
        '
        'TextBox54
        '
        Me.TextBox54.Location = New System.Drawing.Point(0, 1113)
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.Size = New System.Drawing.Size(468, 20)
        Me.TextBox54.TabIndex = 265
        Me.TextBox54.Tag = "54"
        '
        'TextBox134
        '
        Me.TextBox134.Location = New System.Drawing.Point(469, 1113)
        Me.TextBox134.Name = "TextBox134"
        Me.TextBox134.Size = New System.Drawing.Size(72, 20)
        Me.TextBox134.TabIndex = 266
        Me.TextBox134.Tag = "54"
        '
        'TextBox214
        '
        Me.TextBox214.Location = New System.Drawing.Point(542, 1113)
        Me.TextBox214.Name = "TextBox214"
        Me.TextBox214.Size = New System.Drawing.Size(34, 20)
        Me.TextBox214.TabIndex = 267
        Me.TextBox214.Tag = "54"
        '
        'TextBox294
        '
        Me.TextBox294.Location = New System.Drawing.Point(577, 1113)
        Me.TextBox294.Name = "TextBox294"
        Me.TextBox294.Size = New System.Drawing.Size(76, 20)
        Me.TextBox294.TabIndex = 268
        Me.TextBox294.Tag = "54"
        '
        'TextBox374
        '
        Me.TextBox374.Location = New System.Drawing.Point(654, 1113)
        Me.TextBox374.Name = "TextBox374"
        Me.TextBox374.Size = New System.Drawing.Size(42, 20)
        Me.TextBox374.TabIndex = 269
        Me.TextBox374.Tag = "54"
        '
        'TextBox55
        '
        Me.TextBox55.Location = New System.Drawing.Point(0, 1134)
        Me.TextBox55.Name = "TextBox55"
        Me.TextBox55.Size = New System.Drawing.Size(468, 20)
        Me.TextBox55.TabIndex = 270
        Me.TextBox55.Tag = "55"
        '
        'TextBox135
        '
        Me.TextBox135.Location = New System.Drawing.Point(469, 1134)
        Me.TextBox135.Name = "TextBox135"
        Me.TextBox135.Size = New System.Drawing.Size(72, 20)
        Me.TextBox135.TabIndex = 271
        Me.TextBox135.Tag = "55"
        '
        'TextBox215
        '
        Me.TextBox215.Location = New System.Drawing.Point(542, 1134)
        Me.TextBox215.Name = "TextBox215"
        Me.TextBox215.Size = New System.Drawing.Size(34, 20)
        Me.TextBox215.TabIndex = 272
        Me.TextBox215.Tag = "55"
        '
        'TextBox295
        '
        Me.TextBox295.Location = New System.Drawing.Point(577, 1134)
        Me.TextBox295.Name = "TextBox295"
        Me.TextBox295.Size = New System.Drawing.Size(76, 20)
        Me.TextBox295.TabIndex = 273
        Me.TextBox295.Tag = "55"
        '
        'TextBox375
        '
        Me.TextBox375.Location = New System.Drawing.Point(654, 1134)
        Me.TextBox375.Name = "TextBox375"
        Me.TextBox375.Size = New System.Drawing.Size(42, 20)
        Me.TextBox375.TabIndex = 274
        Me.TextBox375.Tag = "55"
        '
        'TextBox56
        '
        Me.TextBox56.Location = New System.Drawing.Point(0, 1155)
        Me.TextBox56.Name = "TextBox56"
        Me.TextBox56.Size = New System.Drawing.Size(468, 20)
        Me.TextBox56.TabIndex = 275
        Me.TextBox56.Tag = "56"
        '
        'TextBox136
        '
        Me.TextBox136.Location = New System.Drawing.Point(469, 1155)
        Me.TextBox136.Name = "TextBox136"
        Me.TextBox136.Size = New System.Drawing.Size(72, 20)
        Me.TextBox136.TabIndex = 276
        Me.TextBox136.Tag = "56"
        '
        'TextBox216
        '
        Me.TextBox216.Location = New System.Drawing.Point(542, 1155)
        Me.TextBox216.Name = "TextBox216"
        Me.TextBox216.Size = New System.Drawing.Size(34, 20)
        Me.TextBox216.TabIndex = 277
        Me.TextBox216.Tag = "56"
        '
        'TextBox296
        '
        Me.TextBox296.Location = New System.Drawing.Point(577, 1155)
        Me.TextBox296.Name = "TextBox296"
        Me.TextBox296.Size = New System.Drawing.Size(76, 20)
        Me.TextBox296.TabIndex = 278
        Me.TextBox296.Tag = "56"
        '
        'TextBox376
        '
        Me.TextBox376.Location = New System.Drawing.Point(654, 1155)
        Me.TextBox376.Name = "TextBox376"
        Me.TextBox376.Size = New System.Drawing.Size(42, 20)
        Me.TextBox376.TabIndex = 279
        Me.TextBox376.Tag = "56"
        '
        'TextBox57
        '
        Me.TextBox57.Location = New System.Drawing.Point(0, 1176)
        Me.TextBox57.Name = "TextBox57"
        Me.TextBox57.Size = New System.Drawing.Size(468, 20)
        Me.TextBox57.TabIndex = 280
        Me.TextBox57.Tag = "57"
        '
        'TextBox137
        '
        Me.TextBox137.Location = New System.Drawing.Point(469, 1176)
        Me.TextBox137.Name = "TextBox137"
        Me.TextBox137.Size = New System.Drawing.Size(72, 20)
        Me.TextBox137.TabIndex = 281
        Me.TextBox137.Tag = "57"
        '
        'TextBox217
        '
        Me.TextBox217.Location = New System.Drawing.Point(542, 1176)
        Me.TextBox217.Name = "TextBox217"
        Me.TextBox217.Size = New System.Drawing.Size(34, 20)
        Me.TextBox217.TabIndex = 282
        Me.TextBox217.Tag = "57"
        '
        'TextBox297
        '
        Me.TextBox297.Location = New System.Drawing.Point(577, 1176)
        Me.TextBox297.Name = "TextBox297"
        Me.TextBox297.Size = New System.Drawing.Size(76, 20)
        Me.TextBox297.TabIndex = 283
        Me.TextBox297.Tag = "57"
        '
        'TextBox377
        '
        Me.TextBox377.Location = New System.Drawing.Point(654, 1176)
        Me.TextBox377.Name = "TextBox377"
        Me.TextBox377.Size = New System.Drawing.Size(42, 20)
        Me.TextBox377.TabIndex = 284
        Me.TextBox377.Tag = "57"
        '
        'TextBox58
        '
        Me.TextBox58.Location = New System.Drawing.Point(0, 1197)
        Me.TextBox58.Name = "TextBox58"
        Me.TextBox58.Size = New System.Drawing.Size(468, 20)
        Me.TextBox58.TabIndex = 285
        Me.TextBox58.Tag = "58"
        '
        'TextBox138
        '
        Me.TextBox138.Location = New System.Drawing.Point(469, 1197)
        Me.TextBox138.Name = "TextBox138"
        Me.TextBox138.Size = New System.Drawing.Size(72, 20)
        Me.TextBox138.TabIndex = 286
        Me.TextBox138.Tag = "58"
        '
        'TextBox218
        '
        Me.TextBox218.Location = New System.Drawing.Point(542, 1197)
        Me.TextBox218.Name = "TextBox218"
        Me.TextBox218.Size = New System.Drawing.Size(34, 20)
        Me.TextBox218.TabIndex = 287
        Me.TextBox218.Tag = "58"
        '
        'TextBox298
        '
        Me.TextBox298.Location = New System.Drawing.Point(577, 1197)
        Me.TextBox298.Name = "TextBox298"
        Me.TextBox298.Size = New System.Drawing.Size(76, 20)
        Me.TextBox298.TabIndex = 288
        Me.TextBox298.Tag = "58"
        '
        'TextBox378
        '
        Me.TextBox378.Location = New System.Drawing.Point(654, 1197)
        Me.TextBox378.Name = "TextBox378"
        Me.TextBox378.Size = New System.Drawing.Size(42, 20)
        Me.TextBox378.TabIndex = 289
        Me.TextBox378.Tag = "58"
        '
        'TextBox59
        '
        Me.TextBox59.Location = New System.Drawing.Point(0, 1218)
        Me.TextBox59.Name = "TextBox59"
        Me.TextBox59.Size = New System.Drawing.Size(468, 20)
        Me.TextBox59.TabIndex = 290
        Me.TextBox59.Tag = "59"
        '
        'TextBox139
        '
        Me.TextBox139.Location = New System.Drawing.Point(469, 1218)
        Me.TextBox139.Name = "TextBox139"
        Me.TextBox139.Size = New System.Drawing.Size(72, 20)
        Me.TextBox139.TabIndex = 291
        Me.TextBox139.Tag = "59"
        '
        'TextBox219
        '
        Me.TextBox219.Location = New System.Drawing.Point(542, 1218)
        Me.TextBox219.Name = "TextBox219"
        Me.TextBox219.Size = New System.Drawing.Size(34, 20)
        Me.TextBox219.TabIndex = 292
        Me.TextBox219.Tag = "59"
        '
        'TextBox299
        '
        Me.TextBox299.Location = New System.Drawing.Point(577, 1218)
        Me.TextBox299.Name = "TextBox299"
        Me.TextBox299.Size = New System.Drawing.Size(76, 20)
        Me.TextBox299.TabIndex = 293
        Me.TextBox299.Tag = "59"
        '
        'TextBox379
        '
        Me.TextBox379.Location = New System.Drawing.Point(654, 1218)
        Me.TextBox379.Name = "TextBox379"
        Me.TextBox379.Size = New System.Drawing.Size(42, 20)
        Me.TextBox379.TabIndex = 294
        Me.TextBox379.Tag = "59"
        '
        'TextBox60
        '
        Me.TextBox60.Location = New System.Drawing.Point(0, 1239)
        Me.TextBox60.Name = "TextBox60"
        Me.TextBox60.Size = New System.Drawing.Size(468, 20)
        Me.TextBox60.TabIndex = 295
        Me.TextBox60.Tag = "60"
        '
        'TextBox140
        '
        Me.TextBox140.Location = New System.Drawing.Point(469, 1239)
        Me.TextBox140.Name = "TextBox140"
        Me.TextBox140.Size = New System.Drawing.Size(72, 20)
        Me.TextBox140.TabIndex = 296
        Me.TextBox140.Tag = "60"
        '
        'TextBox220
        '
        Me.TextBox220.Location = New System.Drawing.Point(542, 1239)
        Me.TextBox220.Name = "TextBox220"
        Me.TextBox220.Size = New System.Drawing.Size(34, 20)
        Me.TextBox220.TabIndex = 297
        Me.TextBox220.Tag = "60"
        '
        'TextBox300
        '
        Me.TextBox300.Location = New System.Drawing.Point(577, 1239)
        Me.TextBox300.Name = "TextBox300"
        Me.TextBox300.Size = New System.Drawing.Size(76, 20)
        Me.TextBox300.TabIndex = 298
        Me.TextBox300.Tag = "60"
        '
        'TextBox380
        '
        Me.TextBox380.Location = New System.Drawing.Point(654, 1239)
        Me.TextBox380.Name = "TextBox380"
        Me.TextBox380.Size = New System.Drawing.Size(42, 20)
        Me.TextBox380.TabIndex = 299
        Me.TextBox380.Tag = "60"
        '
        'TextBox61
        '
        Me.TextBox61.Location = New System.Drawing.Point(0, 1260)
        Me.TextBox61.Name = "TextBox61"
        Me.TextBox61.Size = New System.Drawing.Size(468, 20)
        Me.TextBox61.TabIndex = 300
        Me.TextBox61.Tag = "61"
        '
        'TextBox141
        '
        Me.TextBox141.Location = New System.Drawing.Point(469, 1260)
        Me.TextBox141.Name = "TextBox141"
        Me.TextBox141.Size = New System.Drawing.Size(72, 20)
        Me.TextBox141.TabIndex = 301
        Me.TextBox141.Tag = "61"
        '
        'TextBox221
        '
        Me.TextBox221.Location = New System.Drawing.Point(542, 1260)
        Me.TextBox221.Name = "TextBox221"
        Me.TextBox221.Size = New System.Drawing.Size(34, 20)
        Me.TextBox221.TabIndex = 302
        Me.TextBox221.Tag = "61"
        '
        'TextBox301
        '
        Me.TextBox301.Location = New System.Drawing.Point(577, 1260)
        Me.TextBox301.Name = "TextBox301"
        Me.TextBox301.Size = New System.Drawing.Size(76, 20)
        Me.TextBox301.TabIndex = 303
        Me.TextBox301.Tag = "61"
        '
        'TextBox381
        '
        Me.TextBox381.Location = New System.Drawing.Point(654, 1260)
        Me.TextBox381.Name = "TextBox381"
        Me.TextBox381.Size = New System.Drawing.Size(42, 20)
        Me.TextBox381.TabIndex = 304
        Me.TextBox381.Tag = "61"
        '
        'TextBox62
        '
        Me.TextBox62.Location = New System.Drawing.Point(0, 1281)
        Me.TextBox62.Name = "TextBox62"
        Me.TextBox62.Size = New System.Drawing.Size(468, 20)
        Me.TextBox62.TabIndex = 305
        Me.TextBox62.Tag = "62"
        '
        'TextBox142
        '
        Me.TextBox142.Location = New System.Drawing.Point(469, 1281)
        Me.TextBox142.Name = "TextBox142"
        Me.TextBox142.Size = New System.Drawing.Size(72, 20)
        Me.TextBox142.TabIndex = 306
        Me.TextBox142.Tag = "62"
        '
        'TextBox222
        '
        Me.TextBox222.Location = New System.Drawing.Point(542, 1281)
        Me.TextBox222.Name = "TextBox222"
        Me.TextBox222.Size = New System.Drawing.Size(34, 20)
        Me.TextBox222.TabIndex = 307
        Me.TextBox222.Tag = "62"
        '
        'TextBox302
        '
        Me.TextBox302.Location = New System.Drawing.Point(577, 1281)
        Me.TextBox302.Name = "TextBox302"
        Me.TextBox302.Size = New System.Drawing.Size(76, 20)
        Me.TextBox302.TabIndex = 308
        Me.TextBox302.Tag = "62"
        '
        'TextBox382
        '
        Me.TextBox382.Location = New System.Drawing.Point(654, 1281)
        Me.TextBox382.Name = "TextBox382"
        Me.TextBox382.Size = New System.Drawing.Size(42, 20)
        Me.TextBox382.TabIndex = 309
        Me.TextBox382.Tag = "62"
        '
        'TextBox63
        '
        Me.TextBox63.Location = New System.Drawing.Point(0, 1302)
        Me.TextBox63.Name = "TextBox63"
        Me.TextBox63.Size = New System.Drawing.Size(468, 20)
        Me.TextBox63.TabIndex = 310
        Me.TextBox63.Tag = "63"
        '
        'TextBox143
        '
        Me.TextBox143.Location = New System.Drawing.Point(469, 1302)
        Me.TextBox143.Name = "TextBox143"
        Me.TextBox143.Size = New System.Drawing.Size(72, 20)
        Me.TextBox143.TabIndex = 311
        Me.TextBox143.Tag = "63"
        '
        'TextBox223
        '
        Me.TextBox223.Location = New System.Drawing.Point(542, 1302)
        Me.TextBox223.Name = "TextBox223"
        Me.TextBox223.Size = New System.Drawing.Size(34, 20)
        Me.TextBox223.TabIndex = 312
        Me.TextBox223.Tag = "63"
        '
        'TextBox303
        '
        Me.TextBox303.Location = New System.Drawing.Point(577, 1302)
        Me.TextBox303.Name = "TextBox303"
        Me.TextBox303.Size = New System.Drawing.Size(76, 20)
        Me.TextBox303.TabIndex = 313
        Me.TextBox303.Tag = "63"
        '
        'TextBox383
        '
        Me.TextBox383.Location = New System.Drawing.Point(654, 1302)
        Me.TextBox383.Name = "TextBox383"
        Me.TextBox383.Size = New System.Drawing.Size(42, 20)
        Me.TextBox383.TabIndex = 314
        Me.TextBox383.Tag = "63"
        '
        'TextBox64
        '
        Me.TextBox64.Location = New System.Drawing.Point(0, 1323)
        Me.TextBox64.Name = "TextBox64"
        Me.TextBox64.Size = New System.Drawing.Size(468, 20)
        Me.TextBox64.TabIndex = 315
        Me.TextBox64.Tag = "64"
        '
        'TextBox144
        '
        Me.TextBox144.Location = New System.Drawing.Point(469, 1323)
        Me.TextBox144.Name = "TextBox144"
        Me.TextBox144.Size = New System.Drawing.Size(72, 20)
        Me.TextBox144.TabIndex = 316
        Me.TextBox144.Tag = "64"
        '
        'TextBox224
        '
        Me.TextBox224.Location = New System.Drawing.Point(542, 1323)
        Me.TextBox224.Name = "TextBox224"
        Me.TextBox224.Size = New System.Drawing.Size(34, 20)
        Me.TextBox224.TabIndex = 317
        Me.TextBox224.Tag = "64"
        '
        'TextBox304
        '
        Me.TextBox304.Location = New System.Drawing.Point(577, 1323)
        Me.TextBox304.Name = "TextBox304"
        Me.TextBox304.Size = New System.Drawing.Size(76, 20)
        Me.TextBox304.TabIndex = 318
        Me.TextBox304.Tag = "64"
        '
        'TextBox384
        '
        Me.TextBox384.Location = New System.Drawing.Point(654, 1323)
        Me.TextBox384.Name = "TextBox384"
        Me.TextBox384.Size = New System.Drawing.Size(42, 20)
        Me.TextBox384.TabIndex = 319
        Me.TextBox384.Tag = "64"
        '
        'TextBox65
        '
        Me.TextBox65.Location = New System.Drawing.Point(0, 1344)
        Me.TextBox65.Name = "TextBox65"
        Me.TextBox65.Size = New System.Drawing.Size(468, 20)
        Me.TextBox65.TabIndex = 320
        Me.TextBox65.Tag = "65"
        '
        'TextBox145
        '
        Me.TextBox145.Location = New System.Drawing.Point(469, 1344)
        Me.TextBox145.Name = "TextBox145"
        Me.TextBox145.Size = New System.Drawing.Size(72, 20)
        Me.TextBox145.TabIndex = 321
        Me.TextBox145.Tag = "65"
        '
        'TextBox225
        '
        Me.TextBox225.Location = New System.Drawing.Point(542, 1344)
        Me.TextBox225.Name = "TextBox225"
        Me.TextBox225.Size = New System.Drawing.Size(34, 20)
        Me.TextBox225.TabIndex = 322
        Me.TextBox225.Tag = "65"
        '
        'TextBox305
        '
        Me.TextBox305.Location = New System.Drawing.Point(577, 1344)
        Me.TextBox305.Name = "TextBox305"
        Me.TextBox305.Size = New System.Drawing.Size(76, 20)
        Me.TextBox305.TabIndex = 323
        Me.TextBox305.Tag = "65"
        '
        'TextBox385
        '
        Me.TextBox385.Location = New System.Drawing.Point(654, 1344)
        Me.TextBox385.Name = "TextBox385"
        Me.TextBox385.Size = New System.Drawing.Size(42, 20)
        Me.TextBox385.TabIndex = 324
        Me.TextBox385.Tag = "65"
        '
        'TextBox66
        '
        Me.TextBox66.Location = New System.Drawing.Point(0, 1365)
        Me.TextBox66.Name = "TextBox66"
        Me.TextBox66.Size = New System.Drawing.Size(468, 20)
        Me.TextBox66.TabIndex = 325
        Me.TextBox66.Tag = "66"
        '
        'TextBox146
        '
        Me.TextBox146.Location = New System.Drawing.Point(469, 1365)
        Me.TextBox146.Name = "TextBox146"
        Me.TextBox146.Size = New System.Drawing.Size(72, 20)
        Me.TextBox146.TabIndex = 326
        Me.TextBox146.Tag = "66"
        '
        'TextBox226
        '
        Me.TextBox226.Location = New System.Drawing.Point(542, 1365)
        Me.TextBox226.Name = "TextBox226"
        Me.TextBox226.Size = New System.Drawing.Size(34, 20)
        Me.TextBox226.TabIndex = 327
        Me.TextBox226.Tag = "66"
        '
        'TextBox306
        '
        Me.TextBox306.Location = New System.Drawing.Point(577, 1365)
        Me.TextBox306.Name = "TextBox306"
        Me.TextBox306.Size = New System.Drawing.Size(76, 20)
        Me.TextBox306.TabIndex = 328
        Me.TextBox306.Tag = "66"
        '
        'TextBox386
        '
        Me.TextBox386.Location = New System.Drawing.Point(654, 1365)
        Me.TextBox386.Name = "TextBox386"
        Me.TextBox386.Size = New System.Drawing.Size(42, 20)
        Me.TextBox386.TabIndex = 329
        Me.TextBox386.Tag = "66"
        '
        'TextBox67
        '
        Me.TextBox67.Location = New System.Drawing.Point(0, 1386)
        Me.TextBox67.Name = "TextBox67"
        Me.TextBox67.Size = New System.Drawing.Size(468, 20)
        Me.TextBox67.TabIndex = 330
        Me.TextBox67.Tag = "67"
        '
        'TextBox147
        '
        Me.TextBox147.Location = New System.Drawing.Point(469, 1386)
        Me.TextBox147.Name = "TextBox147"
        Me.TextBox147.Size = New System.Drawing.Size(72, 20)
        Me.TextBox147.TabIndex = 331
        Me.TextBox147.Tag = "67"
        '
        'TextBox227
        '
        Me.TextBox227.Location = New System.Drawing.Point(542, 1386)
        Me.TextBox227.Name = "TextBox227"
        Me.TextBox227.Size = New System.Drawing.Size(34, 20)
        Me.TextBox227.TabIndex = 332
        Me.TextBox227.Tag = "67"
        '
        'TextBox307
        '
        Me.TextBox307.Location = New System.Drawing.Point(577, 1386)
        Me.TextBox307.Name = "TextBox307"
        Me.TextBox307.Size = New System.Drawing.Size(76, 20)
        Me.TextBox307.TabIndex = 333
        Me.TextBox307.Tag = "67"
        '
        'TextBox387
        '
        Me.TextBox387.Location = New System.Drawing.Point(654, 1386)
        Me.TextBox387.Name = "TextBox387"
        Me.TextBox387.Size = New System.Drawing.Size(42, 20)
        Me.TextBox387.TabIndex = 334
        Me.TextBox387.Tag = "67"
        '
        'TextBox68
        '
        Me.TextBox68.Location = New System.Drawing.Point(0, 1407)
        Me.TextBox68.Name = "TextBox68"
        Me.TextBox68.Size = New System.Drawing.Size(468, 20)
        Me.TextBox68.TabIndex = 335
        Me.TextBox68.Tag = "68"
        '
        'TextBox148
        '
        Me.TextBox148.Location = New System.Drawing.Point(469, 1407)
        Me.TextBox148.Name = "TextBox148"
        Me.TextBox148.Size = New System.Drawing.Size(72, 20)
        Me.TextBox148.TabIndex = 336
        Me.TextBox148.Tag = "68"
        '
        'TextBox228
        '
        Me.TextBox228.Location = New System.Drawing.Point(542, 1407)
        Me.TextBox228.Name = "TextBox228"
        Me.TextBox228.Size = New System.Drawing.Size(34, 20)
        Me.TextBox228.TabIndex = 337
        Me.TextBox228.Tag = "68"
        '
        'TextBox308
        '
        Me.TextBox308.Location = New System.Drawing.Point(577, 1407)
        Me.TextBox308.Name = "TextBox308"
        Me.TextBox308.Size = New System.Drawing.Size(76, 20)
        Me.TextBox308.TabIndex = 338
        Me.TextBox308.Tag = "68"
        '
        'TextBox388
        '
        Me.TextBox388.Location = New System.Drawing.Point(654, 1407)
        Me.TextBox388.Name = "TextBox388"
        Me.TextBox388.Size = New System.Drawing.Size(42, 20)
        Me.TextBox388.TabIndex = 339
        Me.TextBox388.Tag = "68"
        '
        'TextBox69
        '
        Me.TextBox69.Location = New System.Drawing.Point(0, 1428)
        Me.TextBox69.Name = "TextBox69"
        Me.TextBox69.Size = New System.Drawing.Size(468, 20)
        Me.TextBox69.TabIndex = 340
        Me.TextBox69.Tag = "69"
        '
        'TextBox149
        '
        Me.TextBox149.Location = New System.Drawing.Point(469, 1428)
        Me.TextBox149.Name = "TextBox149"
        Me.TextBox149.Size = New System.Drawing.Size(72, 20)
        Me.TextBox149.TabIndex = 341
        Me.TextBox149.Tag = "69"
        '
        'TextBox229
        '
        Me.TextBox229.Location = New System.Drawing.Point(542, 1428)
        Me.TextBox229.Name = "TextBox229"
        Me.TextBox229.Size = New System.Drawing.Size(34, 20)
        Me.TextBox229.TabIndex = 342
        Me.TextBox229.Tag = "69"
        '
        'TextBox309
        '
        Me.TextBox309.Location = New System.Drawing.Point(577, 1428)
        Me.TextBox309.Name = "TextBox309"
        Me.TextBox309.Size = New System.Drawing.Size(76, 20)
        Me.TextBox309.TabIndex = 343
        Me.TextBox309.Tag = "69"
        '
        'TextBox389
        '
        Me.TextBox389.Location = New System.Drawing.Point(654, 1428)
        Me.TextBox389.Name = "TextBox389"
        Me.TextBox389.Size = New System.Drawing.Size(42, 20)
        Me.TextBox389.TabIndex = 344
        Me.TextBox389.Tag = "69"
        '
        'TextBox70
        '
        Me.TextBox70.Location = New System.Drawing.Point(0, 1449)
        Me.TextBox70.Name = "TextBox70"
        Me.TextBox70.Size = New System.Drawing.Size(468, 20)
        Me.TextBox70.TabIndex = 345
        Me.TextBox70.Tag = "70"
        '
        'TextBox150
        '
        Me.TextBox150.Location = New System.Drawing.Point(469, 1449)
        Me.TextBox150.Name = "TextBox150"
        Me.TextBox150.Size = New System.Drawing.Size(72, 20)
        Me.TextBox150.TabIndex = 346
        Me.TextBox150.Tag = "70"
        '
        'TextBox230
        '
        Me.TextBox230.Location = New System.Drawing.Point(542, 1449)
        Me.TextBox230.Name = "TextBox230"
        Me.TextBox230.Size = New System.Drawing.Size(34, 20)
        Me.TextBox230.TabIndex = 347
        Me.TextBox230.Tag = "70"
        '
        'TextBox310
        '
        Me.TextBox310.Location = New System.Drawing.Point(577, 1449)
        Me.TextBox310.Name = "TextBox310"
        Me.TextBox310.Size = New System.Drawing.Size(76, 20)
        Me.TextBox310.TabIndex = 348
        Me.TextBox310.Tag = "70"
        '
        'TextBox390
        '
        Me.TextBox390.Location = New System.Drawing.Point(654, 1449)
        Me.TextBox390.Name = "TextBox390"
        Me.TextBox390.Size = New System.Drawing.Size(42, 20)
        Me.TextBox390.TabIndex = 349
        Me.TextBox390.Tag = "70"
        '
        'TextBox71
        '
        Me.TextBox71.Location = New System.Drawing.Point(0, 1470)
        Me.TextBox71.Name = "TextBox71"
        Me.TextBox71.Size = New System.Drawing.Size(468, 20)
        Me.TextBox71.TabIndex = 350
        Me.TextBox71.Tag = "71"
        '
        'TextBox151
        '
        Me.TextBox151.Location = New System.Drawing.Point(469, 1470)
        Me.TextBox151.Name = "TextBox151"
        Me.TextBox151.Size = New System.Drawing.Size(72, 20)
        Me.TextBox151.TabIndex = 351
        Me.TextBox151.Tag = "71"
        '
        'TextBox231
        '
        Me.TextBox231.Location = New System.Drawing.Point(542, 1470)
        Me.TextBox231.Name = "TextBox231"
        Me.TextBox231.Size = New System.Drawing.Size(34, 20)
        Me.TextBox231.TabIndex = 352
        Me.TextBox231.Tag = "71"
        '
        'TextBox311
        '
        Me.TextBox311.Location = New System.Drawing.Point(577, 1470)
        Me.TextBox311.Name = "TextBox311"
        Me.TextBox311.Size = New System.Drawing.Size(76, 20)
        Me.TextBox311.TabIndex = 353
        Me.TextBox311.Tag = "71"
        '
        'TextBox391
        '
        Me.TextBox391.Location = New System.Drawing.Point(654, 1470)
        Me.TextBox391.Name = "TextBox391"
        Me.TextBox391.Size = New System.Drawing.Size(42, 20)
        Me.TextBox391.TabIndex = 354
        Me.TextBox391.Tag = "71"
        '
        'TextBox72
        '
        Me.TextBox72.Location = New System.Drawing.Point(0, 1491)
        Me.TextBox72.Name = "TextBox72"
        Me.TextBox72.Size = New System.Drawing.Size(468, 20)
        Me.TextBox72.TabIndex = 355
        Me.TextBox72.Tag = "72"
        '
        'TextBox152
        '
        Me.TextBox152.Location = New System.Drawing.Point(469, 1491)
        Me.TextBox152.Name = "TextBox152"
        Me.TextBox152.Size = New System.Drawing.Size(72, 20)
        Me.TextBox152.TabIndex = 356
        Me.TextBox152.Tag = "72"
        '
        'TextBox232
        '
        Me.TextBox232.Location = New System.Drawing.Point(542, 1491)
        Me.TextBox232.Name = "TextBox232"
        Me.TextBox232.Size = New System.Drawing.Size(34, 20)
        Me.TextBox232.TabIndex = 357
        Me.TextBox232.Tag = "72"
        '
        'TextBox312
        '
        Me.TextBox312.Location = New System.Drawing.Point(577, 1491)
        Me.TextBox312.Name = "TextBox312"
        Me.TextBox312.Size = New System.Drawing.Size(76, 20)
        Me.TextBox312.TabIndex = 358
        Me.TextBox312.Tag = "72"
        '
        'TextBox392
        '
        Me.TextBox392.Location = New System.Drawing.Point(654, 1491)
        Me.TextBox392.Name = "TextBox392"
        Me.TextBox392.Size = New System.Drawing.Size(42, 20)
        Me.TextBox392.TabIndex = 359
        Me.TextBox392.Tag = "72"
        '
        'TextBox73
        '
        Me.TextBox73.Location = New System.Drawing.Point(0, 1512)
        Me.TextBox73.Name = "TextBox73"
        Me.TextBox73.Size = New System.Drawing.Size(468, 20)
        Me.TextBox73.TabIndex = 360
        Me.TextBox73.Tag = "73"
        '
        'TextBox153
        '
        Me.TextBox153.Location = New System.Drawing.Point(469, 1512)
        Me.TextBox153.Name = "TextBox153"
        Me.TextBox153.Size = New System.Drawing.Size(72, 20)
        Me.TextBox153.TabIndex = 361
        Me.TextBox153.Tag = "73"
        '
        'TextBox233
        '
        Me.TextBox233.Location = New System.Drawing.Point(542, 1512)
        Me.TextBox233.Name = "TextBox233"
        Me.TextBox233.Size = New System.Drawing.Size(34, 20)
        Me.TextBox233.TabIndex = 362
        Me.TextBox233.Tag = "73"
        '
        'TextBox313
        '
        Me.TextBox313.Location = New System.Drawing.Point(577, 1512)
        Me.TextBox313.Name = "TextBox313"
        Me.TextBox313.Size = New System.Drawing.Size(76, 20)
        Me.TextBox313.TabIndex = 363
        Me.TextBox313.Tag = "73"
        '
        'TextBox393
        '
        Me.TextBox393.Location = New System.Drawing.Point(654, 1512)
        Me.TextBox393.Name = "TextBox393"
        Me.TextBox393.Size = New System.Drawing.Size(42, 20)
        Me.TextBox393.TabIndex = 364
        Me.TextBox393.Tag = "73"
        '
        'TextBox74
        '
        Me.TextBox74.Location = New System.Drawing.Point(0, 1533)
        Me.TextBox74.Name = "TextBox74"
        Me.TextBox74.Size = New System.Drawing.Size(468, 20)
        Me.TextBox74.TabIndex = 365
        Me.TextBox74.Tag = "74"
        '
        'TextBox154
        '
        Me.TextBox154.Location = New System.Drawing.Point(469, 1533)
        Me.TextBox154.Name = "TextBox154"
        Me.TextBox154.Size = New System.Drawing.Size(72, 20)
        Me.TextBox154.TabIndex = 366
        Me.TextBox154.Tag = "74"
        '
        'TextBox234
        '
        Me.TextBox234.Location = New System.Drawing.Point(542, 1533)
        Me.TextBox234.Name = "TextBox234"
        Me.TextBox234.Size = New System.Drawing.Size(34, 20)
        Me.TextBox234.TabIndex = 367
        Me.TextBox234.Tag = "74"
        '
        'TextBox314
        '
        Me.TextBox314.Location = New System.Drawing.Point(577, 1533)
        Me.TextBox314.Name = "TextBox314"
        Me.TextBox314.Size = New System.Drawing.Size(76, 20)
        Me.TextBox314.TabIndex = 368
        Me.TextBox314.Tag = "74"
        '
        'TextBox394
        '
        Me.TextBox394.Location = New System.Drawing.Point(654, 1533)
        Me.TextBox394.Name = "TextBox394"
        Me.TextBox394.Size = New System.Drawing.Size(42, 20)
        Me.TextBox394.TabIndex = 369
        Me.TextBox394.Tag = "74"
        '
        'TextBox75
        '
        Me.TextBox75.Location = New System.Drawing.Point(0, 1554)
        Me.TextBox75.Name = "TextBox75"
        Me.TextBox75.Size = New System.Drawing.Size(468, 20)
        Me.TextBox75.TabIndex = 370
        Me.TextBox75.Tag = "75"
        '
        'TextBox155
        '
        Me.TextBox155.Location = New System.Drawing.Point(469, 1554)
        Me.TextBox155.Name = "TextBox155"
        Me.TextBox155.Size = New System.Drawing.Size(72, 20)
        Me.TextBox155.TabIndex = 371
        Me.TextBox155.Tag = "75"
        '
        'TextBox235
        '
        Me.TextBox235.Location = New System.Drawing.Point(542, 1554)
        Me.TextBox235.Name = "TextBox235"
        Me.TextBox235.Size = New System.Drawing.Size(34, 20)
        Me.TextBox235.TabIndex = 372
        Me.TextBox235.Tag = "75"
        '
        'TextBox315
        '
        Me.TextBox315.Location = New System.Drawing.Point(577, 1554)
        Me.TextBox315.Name = "TextBox315"
        Me.TextBox315.Size = New System.Drawing.Size(76, 20)
        Me.TextBox315.TabIndex = 373
        Me.TextBox315.Tag = "75"
        '
        'TextBox395
        '
        Me.TextBox395.Location = New System.Drawing.Point(654, 1554)
        Me.TextBox395.Name = "TextBox395"
        Me.TextBox395.Size = New System.Drawing.Size(42, 20)
        Me.TextBox395.TabIndex = 374
        Me.TextBox395.Tag = "75"
        '
        'TextBox76
        '
        Me.TextBox76.Location = New System.Drawing.Point(0, 1575)
        Me.TextBox76.Name = "TextBox76"
        Me.TextBox76.Size = New System.Drawing.Size(468, 20)
        Me.TextBox76.TabIndex = 375
        Me.TextBox76.Tag = "76"
        '
        'TextBox156
        '
        Me.TextBox156.Location = New System.Drawing.Point(469, 1575)
        Me.TextBox156.Name = "TextBox156"
        Me.TextBox156.Size = New System.Drawing.Size(72, 20)
        Me.TextBox156.TabIndex = 376
        Me.TextBox156.Tag = "76"
        '
        'TextBox236
        '
        Me.TextBox236.Location = New System.Drawing.Point(542, 1575)
        Me.TextBox236.Name = "TextBox236"
        Me.TextBox236.Size = New System.Drawing.Size(34, 20)
        Me.TextBox236.TabIndex = 377
        Me.TextBox236.Tag = "76"
        '
        'TextBox316
        '
        Me.TextBox316.Location = New System.Drawing.Point(577, 1575)
        Me.TextBox316.Name = "TextBox316"
        Me.TextBox316.Size = New System.Drawing.Size(76, 20)
        Me.TextBox316.TabIndex = 378
        Me.TextBox316.Tag = "76"
        '
        'TextBox396
        '
        Me.TextBox396.Location = New System.Drawing.Point(654, 1575)
        Me.TextBox396.Name = "TextBox396"
        Me.TextBox396.Size = New System.Drawing.Size(42, 20)
        Me.TextBox396.TabIndex = 379
        Me.TextBox396.Tag = "76"
        '
        'TextBox77
        '
        Me.TextBox77.Location = New System.Drawing.Point(0, 1596)
        Me.TextBox77.Name = "TextBox77"
        Me.TextBox77.Size = New System.Drawing.Size(468, 20)
        Me.TextBox77.TabIndex = 380
        Me.TextBox77.Tag = "77"
        '
        'TextBox157
        '
        Me.TextBox157.Location = New System.Drawing.Point(469, 1596)
        Me.TextBox157.Name = "TextBox157"
        Me.TextBox157.Size = New System.Drawing.Size(72, 20)
        Me.TextBox157.TabIndex = 381
        Me.TextBox157.Tag = "77"
        '
        'TextBox237
        '
        Me.TextBox237.Location = New System.Drawing.Point(542, 1596)
        Me.TextBox237.Name = "TextBox237"
        Me.TextBox237.Size = New System.Drawing.Size(34, 20)
        Me.TextBox237.TabIndex = 382
        Me.TextBox237.Tag = "77"
        '
        'TextBox317
        '
        Me.TextBox317.Location = New System.Drawing.Point(577, 1596)
        Me.TextBox317.Name = "TextBox317"
        Me.TextBox317.Size = New System.Drawing.Size(76, 20)
        Me.TextBox317.TabIndex = 383
        Me.TextBox317.Tag = "77"
        '
        'TextBox397
        '
        Me.TextBox397.Location = New System.Drawing.Point(654, 1596)
        Me.TextBox397.Name = "TextBox397"
        Me.TextBox397.Size = New System.Drawing.Size(42, 20)
        Me.TextBox397.TabIndex = 384
        Me.TextBox397.Tag = "77"
        '
        'TextBox78
        '
        Me.TextBox78.Location = New System.Drawing.Point(0, 1617)
        Me.TextBox78.Name = "TextBox78"
        Me.TextBox78.Size = New System.Drawing.Size(468, 20)
        Me.TextBox78.TabIndex = 385
        Me.TextBox78.Tag = "78"
        '
        'TextBox158
        '
        Me.TextBox158.Location = New System.Drawing.Point(469, 1617)
        Me.TextBox158.Name = "TextBox158"
        Me.TextBox158.Size = New System.Drawing.Size(72, 20)
        Me.TextBox158.TabIndex = 386
        Me.TextBox158.Tag = "78"
        '
        'TextBox238
        '
        Me.TextBox238.Location = New System.Drawing.Point(542, 1617)
        Me.TextBox238.Name = "TextBox238"
        Me.TextBox238.Size = New System.Drawing.Size(34, 20)
        Me.TextBox238.TabIndex = 387
        Me.TextBox238.Tag = "78"
        '
        'TextBox318
        '
        Me.TextBox318.Location = New System.Drawing.Point(577, 1617)
        Me.TextBox318.Name = "TextBox318"
        Me.TextBox318.Size = New System.Drawing.Size(76, 20)
        Me.TextBox318.TabIndex = 388
        Me.TextBox318.Tag = "78"
        '
        'TextBox398
        '
        Me.TextBox398.Location = New System.Drawing.Point(654, 1617)
        Me.TextBox398.Name = "TextBox398"
        Me.TextBox398.Size = New System.Drawing.Size(42, 20)
        Me.TextBox398.TabIndex = 389
        Me.TextBox398.Tag = "78"
        '
        'TextBox79
        '
        Me.TextBox79.Location = New System.Drawing.Point(0, 1638)
        Me.TextBox79.Name = "TextBox79"
        Me.TextBox79.Size = New System.Drawing.Size(468, 20)
        Me.TextBox79.TabIndex = 390
        Me.TextBox79.Tag = "79"
        '
        'TextBox159
        '
        Me.TextBox159.Location = New System.Drawing.Point(469, 1638)
        Me.TextBox159.Name = "TextBox159"
        Me.TextBox159.Size = New System.Drawing.Size(72, 20)
        Me.TextBox159.TabIndex = 391
        Me.TextBox159.Tag = "79"
        '
        'TextBox239
        '
        Me.TextBox239.Location = New System.Drawing.Point(542, 1638)
        Me.TextBox239.Name = "TextBox239"
        Me.TextBox239.Size = New System.Drawing.Size(34, 20)
        Me.TextBox239.TabIndex = 392
        Me.TextBox239.Tag = "79"
        '
        'TextBox319
        '
        Me.TextBox319.Location = New System.Drawing.Point(577, 1638)
        Me.TextBox319.Name = "TextBox319"
        Me.TextBox319.Size = New System.Drawing.Size(76, 20)
        Me.TextBox319.TabIndex = 393
        Me.TextBox319.Tag = "79"
        '
        'TextBox399
        '
        Me.TextBox399.Location = New System.Drawing.Point(654, 1638)
        Me.TextBox399.Name = "TextBox399"
        Me.TextBox399.Size = New System.Drawing.Size(42, 20)
        Me.TextBox399.TabIndex = 394
        Me.TextBox399.Tag = "79"
        '
        'TextBox80
        '
        Me.TextBox80.Location = New System.Drawing.Point(0, 1659)
        Me.TextBox80.Name = "TextBox80"
        Me.TextBox80.Size = New System.Drawing.Size(468, 20)
        Me.TextBox80.TabIndex = 395
        Me.TextBox80.Tag = "80"
        '
        'TextBox160
        '
        Me.TextBox160.Location = New System.Drawing.Point(469, 1659)
        Me.TextBox160.Name = "TextBox160"
        Me.TextBox160.Size = New System.Drawing.Size(72, 20)
        Me.TextBox160.TabIndex = 396
        Me.TextBox160.Tag = "80"
        '
        'TextBox240
        '
        Me.TextBox240.Location = New System.Drawing.Point(542, 1659)
        Me.TextBox240.Name = "TextBox240"
        Me.TextBox240.Size = New System.Drawing.Size(34, 20)
        Me.TextBox240.TabIndex = 397
        Me.TextBox240.Tag = "80"
        '
        'TextBox320
        '
        Me.TextBox320.Location = New System.Drawing.Point(577, 1659)
        Me.TextBox320.Name = "TextBox320"
        Me.TextBox320.Size = New System.Drawing.Size(76, 20)
        Me.TextBox320.TabIndex = 398
        Me.TextBox320.Tag = "80"
        '
        'TextBox400
        '
        Me.TextBox400.Location = New System.Drawing.Point(654, 1659)
        Me.TextBox400.Name = "TextBox400"
        Me.TextBox400.Size = New System.Drawing.Size(42, 20)
        Me.TextBox400.TabIndex = 399
        Me.TextBox400.Tag = "80"
        '
        'InvTopForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1008, 701)
        Me.Controls.Add(Me.Notepanel)
        Me.Controls.Add(Me.picturePanel)
        Me.Controls.Add(Me.emailPanel)
        Me.Controls.Add(Me.colPanel)
        Me.Controls.Add(Me.HotKeyPanel)
        Me.Controls.Add(Me.FindOPTPanel)
        Me.Controls.Add(Me.EditButPanel)
        Me.Controls.Add(Me.ViewButPanel)
        Me.Controls.Add(Me.TotalsPanel)
        Me.Controls.Add(Me.StockPanel)
        Me.Controls.Add(Me.EditTopPanel)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.invBotPanel)
        Me.Controls.Add(Me.GrPan)
        Me.Controls.Add(Me.BrPan)
        Me.Controls.Add(Me.OrPan)
        Me.Controls.Add(Me.BarOr)
        Me.Controls.Add(Me.barBr)
        Me.Controls.Add(Me.barGr)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.Label49)
        Me.Controls.Add(Me.Label50)
        Me.Controls.Add(Me.Label51)
        Me.Controls.Add(Me.Label52)
        Me.Controls.Add(Me.Label53)
        Me.Controls.Add(Me.Label54)
        Me.Controls.Add(Me.Label55)
        Me.Controls.Add(Me.Label56)
        Me.Controls.Add(Me.Label57)
        Me.Controls.Add(Me.Label58)
        Me.Controls.Add(Me.Label59)
        Me.Controls.Add(Me.Label60)
        Me.Controls.Add(Me.Label61)
        Me.Controls.Add(Me.Label62)
        Me.Controls.Add(Me.Label63)
        Me.Controls.Add(Me.Label64)
        Me.Controls.Add(Me.Label65)
        Me.Controls.Add(Me.Label66)
        Me.Controls.Add(Me.Label67)
        Me.Controls.Add(Me.Label68)
        Me.Controls.Add(Me.Label69)
        Me.Controls.Add(Me.Label70)
        Me.Controls.Add(Me.Label71)
        Me.Controls.Add(Me.Label72)
        Me.Controls.Add(Me.Label73)
        Me.Controls.Add(Me.Label74)
        Me.Controls.Add(Me.Label75)
        Me.Controls.Add(Me.Label76)
        Me.Controls.Add(Me.Label77)
        Me.Controls.Add(Me.Label78)
        Me.Controls.Add(Me.Label79)
        Me.Controls.Add(Me.toppanel)
        Me.Controls.Add(Me.botpanel)
        Me.KeyPreview = True
        Me.Name = "InvTopForm"
        Me.Tag = "Invoices."
        Me.colPanel.ResumeLayout(False)
        Me.colPanel.PerformLayout()
        Me.scrollPanel.ResumeLayout(False)
        Me.barGr.ResumeLayout(False)
        Me.barBr.ResumeLayout(False)
        Me.BarOr.ResumeLayout(False)
        Me.OrPan.ResumeLayout(False)
        Me.BrPan.ResumeLayout(False)
        Me.GrPan.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.emailPanel.ResumeLayout(False)
        Me.emailPanel.PerformLayout()
        Me.HotKeyPanel.ResumeLayout(False)
        Me.PicttopPanel.ResumeLayout(False)
        Me.PicttopPanel.PerformLayout()
        Me.picturePanel.ResumeLayout(False)
        Me.Notepanel.ResumeLayout(False)
        Me.Notepanel.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.FindOPTPanel.ResumeLayout(False)
        Me.FindOPTPanel.PerformLayout()
        Me.ViewButPanel.ResumeLayout(False)
        Me.ViewButPanel.PerformLayout()
        Me.EditButPanel.ResumeLayout(False)
        Me.EditButPanel.PerformLayout()
        Me.TotalsPanel.ResumeLayout(False)
        Me.TotalsPanel.PerformLayout()
        Me.StatPanel.ResumeLayout(False)
        Me.StatPanel.PerformLayout()
        Me.StockPanel.ResumeLayout(False)
        Me.StockPanel.PerformLayout()
        Me.EditTopPanel.ResumeLayout(False)
        Me.EditTopPanel.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.botpanel.ResumeLayout(False)
        Me.botpanel.PerformLayout()
        Me.topbutpanel.ResumeLayout(False)
        Me.toppanel.ResumeLayout(False)
        Me.toppanel.PerformLayout()
        Me.invBotPanel.ResumeLayout(False)
        Me.invBotPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
