Partial Public Class custInputForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.topPanel = New System.Windows.Forms.Panel()
        Me.topLabel = New System.Windows.Forms.Label()
        Me.helpbox = New System.Windows.Forms.Label()
        Me.topbutpanel = New System.Windows.Forms.Panel()
        Me.helpBut = New System.Windows.Forms.Button()
        Me.Tminbut = New System.Windows.Forms.Button()
        Me.tmaxbut = New System.Windows.Forms.Button()
        Me.texitbut = New System.Windows.Forms.Button()
        Me.botPanel = New System.Windows.Forms.Panel()
        Me.okbut = New System.Windows.Forms.Button()
        Me.Printbut = New System.Windows.Forms.Button()
        Me.Docbut = New System.Windows.Forms.Button()
        Me.exitbut = New System.Windows.Forms.Button()
        Me.mainpanel = New System.Windows.Forms.Panel()
        Me.Notepanel = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.spellnoteBut = New System.Windows.Forms.Button()
        Me.ResizeNoteBut = New System.Windows.Forms.Button()
        Me.notesbox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.namebox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Firstbox = New System.Windows.Forms.TextBox()
        Me.Contactlabel = New System.Windows.Forms.Label()
        Me.contactNumbox = New System.Windows.Forms.TextBox()
        Me.Contactbox = New System.Windows.Forms.TextBox()
        Me.contactsBut = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Addressbox1 = New System.Windows.Forms.TextBox()
        Me.MapBut1 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.citybox1 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Pcodebox1 = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.mailOpt1 = New System.Windows.Forms.RadioButton()
        Me.mailOpt2 = New System.Windows.Forms.RadioButton()
        Me.swapBut = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.AddressBox2 = New System.Windows.Forms.TextBox()
        Me.MapBut2 = New System.Windows.Forms.Button()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.cityBox2 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PcodeBox2 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.phbox = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Faxbox = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.mobBox = New System.Windows.Forms.TextBox()
        Me.findBut = New System.Windows.Forms.Button()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.EmailBox = New System.Windows.Forms.TextBox()
        Me.Emailbut = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.taxbox = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Termsbox = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.MDBox = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.acctbox = New System.Windows.Forms.TextBox()
        Me.todaybut = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.CreditBox = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.LastDatebox = New System.Windows.Forms.TextBox()
        Me.nowbut = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.LastINVbox = New System.Windows.Forms.TextBox()
        Me.LastInvBut = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.LinkBox = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.RateBox = New System.Windows.Forms.TextBox()
        Me.Codelabel = New System.Windows.Forms.Label()
        Me.CodeBox = New System.Windows.Forms.TextBox()
        Me.SpareLabel = New System.Windows.Forms.Label()
        Me.SpareBox = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.KpointsBox = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.PointBALBox = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ServDaysBox = New System.Windows.Forms.TextBox()
        Me.DepRemitLabel = New System.Windows.Forms.Label()
        Me.docCk = New System.Windows.Forms.CheckBox()
        Me.DeactivateCK = New System.Windows.Forms.CheckBox()
        Me.allactCk = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.duebox = New System.Windows.Forms.Label()
        Me.duecntLab = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.oduebox = New System.Windows.Forms.Label()
        Me.ovDueLb = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Totbox = New System.Windows.Forms.Label()
        Me.totLb = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.MemoCk = New System.Windows.Forms.CheckBox()
        Me.memoMailBut = New System.Windows.Forms.Button()
        Me.memoBox = New System.Windows.Forms.TextBox()
        Me.C1Spell1 = New C1.Win.C1Spell.C1Spell(Me.components)
        Me.BackgroundWorker3 = New System.ComponentModel.BackgroundWorker()
        Me.topPanel.SuspendLayout()
        Me.topbutpanel.SuspendLayout()
        Me.botPanel.SuspendLayout()
        Me.mainpanel.SuspendLayout()
        Me.Notepanel.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'topPanel
        '
        Me.topPanel.Controls.Add(Me.topLabel)
        Me.topPanel.Controls.Add(Me.helpbox)
        Me.topPanel.Controls.Add(Me.topbutpanel)
        Me.topPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.topPanel.Location = New System.Drawing.Point(0, 0)
        Me.topPanel.Name = "topPanel"
        Me.topPanel.Size = New System.Drawing.Size(836, 42)
        Me.topPanel.TabIndex = 2
        '
        'topLabel
        '
        Me.topLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.topLabel.Location = New System.Drawing.Point(10, 10)
        Me.topLabel.Name = "topLabel"
        Me.topLabel.Size = New System.Drawing.Size(400, 20)
        Me.topLabel.TabIndex = 0
        Me.topLabel.Text = "Customer Account"
        Me.topLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'helpbox
        '
        Me.helpbox.Location = New System.Drawing.Point(416, 12)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Size = New System.Drawing.Size(290, 17)
        Me.helpbox.TabIndex = 1
        Me.helpbox.Text = ""
        Me.helpbox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'topbutpanel
        '
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.topbutpanel.Controls.Add(Me.tmaxbut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Dock = System.Windows.Forms.DockStyle.Right
        Me.topbutpanel.Location = New System.Drawing.Point(708, 0)
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.Size = New System.Drawing.Size(128, 42)
        Me.topbutpanel.TabIndex = 2
        '
        'helpBut
        '
        Me.helpBut.Location = New System.Drawing.Point(0, 6)
        Me.helpBut.Name = "helpBut"
        Me.helpBut.Size = New System.Drawing.Size(30, 30)
        Me.helpBut.TabIndex = 0
        Me.helpBut.Tag = "Help for this screen. [F1]"
        Me.helpBut.Text = "?"
        Me.helpBut.UseVisualStyleBackColor = true
        '
        'Tminbut
        '
        Me.Tminbut.Location = New System.Drawing.Point(32, 6)
        Me.Tminbut.Name = "Tminbut"
        Me.Tminbut.Size = New System.Drawing.Size(30, 30)
        Me.Tminbut.TabIndex = 1
        Me.Tminbut.Tag = "Minimize this screen."
        Me.Tminbut.Text = "_"
        Me.Tminbut.UseVisualStyleBackColor = true
        '
        'tmaxbut
        '
        Me.tmaxbut.Location = New System.Drawing.Point(64, 6)
        Me.tmaxbut.Name = "tmaxbut"
        Me.tmaxbut.Size = New System.Drawing.Size(30, 30)
        Me.tmaxbut.TabIndex = 2
        Me.tmaxbut.Tag = "Set this screen to full size."
        Me.tmaxbut.Text = "[ ]"
        Me.tmaxbut.UseVisualStyleBackColor = true
        '
        'texitbut
        '
        Me.texitbut.Location = New System.Drawing.Point(96, 6)
        Me.texitbut.Name = "texitbut"
        Me.texitbut.Size = New System.Drawing.Size(30, 30)
        Me.texitbut.TabIndex = 3
        Me.texitbut.Tag = "Close without saving changes."
        Me.texitbut.Text = "X"
        Me.texitbut.UseVisualStyleBackColor = true
        '
        'botPanel
        '
        Me.botPanel.Controls.Add(Me.okbut)
        Me.botPanel.Controls.Add(Me.Printbut)
        Me.botPanel.Controls.Add(Me.Docbut)
        Me.botPanel.Controls.Add(Me.exitbut)
        Me.botPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botPanel.Location = New System.Drawing.Point(0, 575)
        Me.botPanel.Name = "botPanel"
        Me.botPanel.Size = New System.Drawing.Size(836, 56)
        Me.botPanel.TabIndex = 1
        '
        'okbut
        '
        Me.okbut.Location = New System.Drawing.Point(10, 8)
        Me.okbut.Name = "okbut"
        Me.okbut.Size = New System.Drawing.Size(100, 40)
        Me.okbut.TabIndex = 0
        Me.okbut.Tag = "Save this customer and close."
        Me.okbut.Text = "&OK"
        Me.okbut.UseVisualStyleBackColor = true
        '
        'Printbut
        '
        Me.Printbut.Location = New System.Drawing.Point(116, 8)
        Me.Printbut.Name = "Printbut"
        Me.Printbut.Size = New System.Drawing.Size(100, 40)
        Me.Printbut.TabIndex = 1
        Me.Printbut.Tag = "Save and print this customer."
        Me.Printbut.Text = "&Print"
        Me.Printbut.UseVisualStyleBackColor = true
        '
        'Docbut
        '
        Me.Docbut.Location = New System.Drawing.Point(222, 8)
        Me.Docbut.Name = "Docbut"
        Me.Docbut.Size = New System.Drawing.Size(100, 40)
        Me.Docbut.TabIndex = 2
        Me.Docbut.Tag = "Save and open the documents for this customer."
        Me.Docbut.Text = "&Documents"
        Me.Docbut.UseVisualStyleBackColor = true
        '
        'exitbut
        '
        Me.exitbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.exitbut.Location = New System.Drawing.Point(726, 8)
        Me.exitbut.Name = "exitbut"
        Me.exitbut.Size = New System.Drawing.Size(100, 40)
        Me.exitbut.TabIndex = 3
        Me.exitbut.Tag = "Close without saving changes."
        Me.exitbut.Text = "E&xit"
        Me.exitbut.UseVisualStyleBackColor = true
        '
        'mainpanel
        '
        Me.mainpanel.Controls.Add(Me.Notepanel)
        Me.mainpanel.Controls.Add(Me.Label1)
        Me.mainpanel.Controls.Add(Me.namebox)
        Me.mainpanel.Controls.Add(Me.Label2)
        Me.mainpanel.Controls.Add(Me.Firstbox)
        Me.mainpanel.Controls.Add(Me.Contactlabel)
        Me.mainpanel.Controls.Add(Me.contactNumbox)
        Me.mainpanel.Controls.Add(Me.Contactbox)
        Me.mainpanel.Controls.Add(Me.contactsBut)
        Me.mainpanel.Controls.Add(Me.Label7)
        Me.mainpanel.Controls.Add(Me.Addressbox1)
        Me.mainpanel.Controls.Add(Me.MapBut1)
        Me.mainpanel.Controls.Add(Me.Label8)
        Me.mainpanel.Controls.Add(Me.citybox1)
        Me.mainpanel.Controls.Add(Me.Label9)
        Me.mainpanel.Controls.Add(Me.Pcodebox1)
        Me.mainpanel.Controls.Add(Me.Panel2)
        Me.mainpanel.Controls.Add(Me.Label25)
        Me.mainpanel.Controls.Add(Me.AddressBox2)
        Me.mainpanel.Controls.Add(Me.MapBut2)
        Me.mainpanel.Controls.Add(Me.Label23)
        Me.mainpanel.Controls.Add(Me.cityBox2)
        Me.mainpanel.Controls.Add(Me.Label4)
        Me.mainpanel.Controls.Add(Me.PcodeBox2)
        Me.mainpanel.Controls.Add(Me.Label10)
        Me.mainpanel.Controls.Add(Me.phbox)
        Me.mainpanel.Controls.Add(Me.Label12)
        Me.mainpanel.Controls.Add(Me.Faxbox)
        Me.mainpanel.Controls.Add(Me.Label26)
        Me.mainpanel.Controls.Add(Me.mobBox)
        Me.mainpanel.Controls.Add(Me.findBut)
        Me.mainpanel.Controls.Add(Me.Label27)
        Me.mainpanel.Controls.Add(Me.EmailBox)
        Me.mainpanel.Controls.Add(Me.Emailbut)
        Me.mainpanel.Controls.Add(Me.Label13)
        Me.mainpanel.Controls.Add(Me.taxbox)
        Me.mainpanel.Controls.Add(Me.Label14)
        Me.mainpanel.Controls.Add(Me.Termsbox)
        Me.mainpanel.Controls.Add(Me.Label28)
        Me.mainpanel.Controls.Add(Me.MDBox)
        Me.mainpanel.Controls.Add(Me.Label20)
        Me.mainpanel.Controls.Add(Me.acctbox)
        Me.mainpanel.Controls.Add(Me.todaybut)
        Me.mainpanel.Controls.Add(Me.Label15)
        Me.mainpanel.Controls.Add(Me.CreditBox)
        Me.mainpanel.Controls.Add(Me.Label19)
        Me.mainpanel.Controls.Add(Me.LastDatebox)
        Me.mainpanel.Controls.Add(Me.nowbut)
        Me.mainpanel.Controls.Add(Me.Label18)
        Me.mainpanel.Controls.Add(Me.LastINVbox)
        Me.mainpanel.Controls.Add(Me.LastInvBut)
        Me.mainpanel.Controls.Add(Me.Label17)
        Me.mainpanel.Controls.Add(Me.LinkBox)
        Me.mainpanel.Controls.Add(Me.Label29)
        Me.mainpanel.Controls.Add(Me.RateBox)
        Me.mainpanel.Controls.Add(Me.Codelabel)
        Me.mainpanel.Controls.Add(Me.CodeBox)
        Me.mainpanel.Controls.Add(Me.SpareLabel)
        Me.mainpanel.Controls.Add(Me.SpareBox)
        Me.mainpanel.Controls.Add(Me.Label3)
        Me.mainpanel.Controls.Add(Me.KpointsBox)
        Me.mainpanel.Controls.Add(Me.Label16)
        Me.mainpanel.Controls.Add(Me.PointBALBox)
        Me.mainpanel.Controls.Add(Me.Label11)
        Me.mainpanel.Controls.Add(Me.ServDaysBox)
        Me.mainpanel.Controls.Add(Me.DepRemitLabel)
        Me.mainpanel.Controls.Add(Me.docCk)
        Me.mainpanel.Controls.Add(Me.DeactivateCK)
        Me.mainpanel.Controls.Add(Me.allactCk)
        Me.mainpanel.Controls.Add(Me.Panel1)
        Me.mainpanel.Controls.Add(Me.Label21)
        Me.mainpanel.Controls.Add(Me.MemoCk)
        Me.mainpanel.Controls.Add(Me.memoMailBut)
        Me.mainpanel.Controls.Add(Me.memoBox)
        Me.mainpanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mainpanel.Location = New System.Drawing.Point(0, 42)
        Me.mainpanel.Name = "mainpanel"
        Me.mainpanel.Size = New System.Drawing.Size(836, 533)
        Me.mainpanel.TabIndex = 0
        '
        'Notepanel
        '
        Me.Notepanel.Controls.Add(Me.Label22)
        Me.Notepanel.Controls.Add(Me.spellnoteBut)
        Me.Notepanel.Controls.Add(Me.ResizeNoteBut)
        Me.Notepanel.Controls.Add(Me.notesbox)
        Me.Notepanel.Location = New System.Drawing.Point(535, 8)
        Me.Notepanel.Name = "Notepanel"
        Me.Notepanel.Size = New System.Drawing.Size(289, 237)
        Me.Notepanel.TabIndex = 73
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(3, 3)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(150, 20)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "Notes"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'spellnoteBut
        '
        Me.spellnoteBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.spellnoteBut.Location = New System.Drawing.Point(160, 0)
        Me.spellnoteBut.Name = "spellnoteBut"
        Me.spellnoteBut.Size = New System.Drawing.Size(60, 24)
        Me.spellnoteBut.TabIndex = 1
        Me.spellnoteBut.Tag = "Check the spelling of the notes."
        Me.spellnoteBut.Text = "Spell"
        Me.spellnoteBut.UseVisualStyleBackColor = true
        '
        'ResizeNoteBut
        '
        Me.ResizeNoteBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.ResizeNoteBut.Location = New System.Drawing.Point(224, 0)
        Me.ResizeNoteBut.Name = "ResizeNoteBut"
        Me.ResizeNoteBut.Size = New System.Drawing.Size(62, 24)
        Me.ResizeNoteBut.TabIndex = 2
        Me.ResizeNoteBut.Tag = "Make the notes bigger or smaller."
        Me.ResizeNoteBut.Text = "Resize"
        Me.ResizeNoteBut.UseVisualStyleBackColor = true
        '
        'notesbox
        '
        Me.notesbox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.notesbox.Location = New System.Drawing.Point(3, 27)
        Me.notesbox.Multiline = true
        Me.notesbox.Name = "notesbox"
        Me.notesbox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.notesbox.Size = New System.Drawing.Size(283, 207)
        Me.notesbox.TabIndex = 3
        Me.notesbox.Tag = "Notes for this customer. [Esc] or [Tab] to leave."
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Name"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'namebox
        '
        Me.namebox.Location = New System.Drawing.Point(108, 10)
        Me.namebox.Name = "namebox"
        Me.namebox.Size = New System.Drawing.Size(414, 20)
        Me.namebox.TabIndex = 1
        Me.namebox.Tag = "Customer or business name."
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "First"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Firstbox
        '
        Me.Firstbox.Location = New System.Drawing.Point(108, 36)
        Me.Firstbox.Name = "Firstbox"
        Me.Firstbox.Size = New System.Drawing.Size(414, 20)
        Me.Firstbox.TabIndex = 3
        Me.Firstbox.Tag = "First name."
        '
        'Contactlabel
        '
        Me.Contactlabel.Location = New System.Drawing.Point(10, 65)
        Me.Contactlabel.Name = "Contactlabel"
        Me.Contactlabel.Size = New System.Drawing.Size(95, 20)
        Me.Contactlabel.TabIndex = 4
        Me.Contactlabel.Tag = "Click to see all the contacts for this customer."
        Me.Contactlabel.Text = "Contact"
        Me.Contactlabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'contactNumbox
        '
        Me.contactNumbox.Location = New System.Drawing.Point(108, 62)
        Me.contactNumbox.Name = "contactNumbox"
        Me.contactNumbox.Size = New System.Drawing.Size(30, 20)
        Me.contactNumbox.TabIndex = 5
        Me.contactNumbox.Tag = "Contact number, 1 to 5."
        '
        'Contactbox
        '
        Me.Contactbox.Location = New System.Drawing.Point(142, 62)
        Me.Contactbox.Name = "Contactbox"
        Me.Contactbox.Size = New System.Drawing.Size(300, 20)
        Me.Contactbox.TabIndex = 6
        Me.Contactbox.Tag = "Contact name."
        '
        'contactsBut
        '
        Me.contactsBut.Location = New System.Drawing.Point(446, 60)
        Me.contactsBut.Name = "contactsBut"
        Me.contactsBut.Size = New System.Drawing.Size(76, 24)
        Me.contactsBut.TabIndex = 7
        Me.contactsBut.Tag = "Open the contacts for this customer."
        Me.contactsBut.Text = "Contacts"
        Me.contactsBut.UseVisualStyleBackColor = true
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(10, 91)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(95, 20)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Address"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Addressbox1
        '
        Me.Addressbox1.Location = New System.Drawing.Point(108, 88)
        Me.Addressbox1.Name = "Addressbox1"
        Me.Addressbox1.Size = New System.Drawing.Size(380, 20)
        Me.Addressbox1.TabIndex = 9
        Me.Addressbox1.Tag = "Address."
        '
        'MapBut1
        '
        Me.MapBut1.Location = New System.Drawing.Point(492, 86)
        Me.MapBut1.Name = "MapBut1"
        Me.MapBut1.Size = New System.Drawing.Size(30, 24)
        Me.MapBut1.TabIndex = 10
        Me.MapBut1.Tag = "Show this address on a map."
        Me.MapBut1.Text = "Map"
        Me.MapBut1.UseVisualStyleBackColor = true
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(10, 117)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(95, 20)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "City"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'citybox1
        '
        Me.citybox1.Location = New System.Drawing.Point(108, 114)
        Me.citybox1.Name = "citybox1"
        Me.citybox1.Size = New System.Drawing.Size(180, 20)
        Me.citybox1.TabIndex = 12
        Me.citybox1.Tag = "City."
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(300, 117)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 20)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "Postcode"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Pcodebox1
        '
        Me.Pcodebox1.Location = New System.Drawing.Point(382, 114)
        Me.Pcodebox1.Name = "Pcodebox1"
        Me.Pcodebox1.Size = New System.Drawing.Size(140, 20)
        Me.Pcodebox1.TabIndex = 14
        Me.Pcodebox1.Tag = "Postcode."
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.mailOpt1)
        Me.Panel2.Controls.Add(Me.mailOpt2)
        Me.Panel2.Controls.Add(Me.swapBut)
        Me.Panel2.Location = New System.Drawing.Point(10, 138)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(512, 26)
        Me.Panel2.TabIndex = 15
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(0, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(95, 20)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Post to"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mailOpt1
        '
        Me.mailOpt1.Location = New System.Drawing.Point(98, 2)
        Me.mailOpt1.Name = "mailOpt1"
        Me.mailOpt1.Size = New System.Drawing.Size(120, 22)
        Me.mailOpt1.TabIndex = 1
        Me.mailOpt1.Tag = "Post mail to address 1."
        Me.mailOpt1.Text = "Address 1"
        Me.mailOpt1.UseVisualStyleBackColor = true
        '
        'mailOpt2
        '
        Me.mailOpt2.Location = New System.Drawing.Point(222, 2)
        Me.mailOpt2.Name = "mailOpt2"
        Me.mailOpt2.Size = New System.Drawing.Size(120, 22)
        Me.mailOpt2.TabIndex = 2
        Me.mailOpt2.Tag = "Post mail to address 2."
        Me.mailOpt2.Text = "Address 2"
        Me.mailOpt2.UseVisualStyleBackColor = true
        '
        'swapBut
        '
        Me.swapBut.Location = New System.Drawing.Point(412, 0)
        Me.swapBut.Name = "swapBut"
        Me.swapBut.Size = New System.Drawing.Size(100, 24)
        Me.swapBut.TabIndex = 3
        Me.swapBut.Tag = "Swap address 1 and address 2."
        Me.swapBut.Text = "Swap"
        Me.swapBut.UseVisualStyleBackColor = true
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(10, 169)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(95, 20)
        Me.Label25.TabIndex = 16
        Me.Label25.Text = "Address 2"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AddressBox2
        '
        Me.AddressBox2.Location = New System.Drawing.Point(108, 166)
        Me.AddressBox2.Name = "AddressBox2"
        Me.AddressBox2.Size = New System.Drawing.Size(380, 20)
        Me.AddressBox2.TabIndex = 17
        Me.AddressBox2.Tag = "Second address."
        '
        'MapBut2
        '
        Me.MapBut2.Location = New System.Drawing.Point(492, 164)
        Me.MapBut2.Name = "MapBut2"
        Me.MapBut2.Size = New System.Drawing.Size(30, 24)
        Me.MapBut2.TabIndex = 18
        Me.MapBut2.Tag = "Show the second address on a map."
        Me.MapBut2.Text = "Map"
        Me.MapBut2.UseVisualStyleBackColor = true
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(10, 195)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(95, 20)
        Me.Label23.TabIndex = 19
        Me.Label23.Text = "City"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cityBox2
        '
        Me.cityBox2.Location = New System.Drawing.Point(108, 192)
        Me.cityBox2.Name = "cityBox2"
        Me.cityBox2.Size = New System.Drawing.Size(180, 20)
        Me.cityBox2.TabIndex = 20
        Me.cityBox2.Tag = "City of the second address."
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(300, 195)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 20)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "Postcode"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PcodeBox2
        '
        Me.PcodeBox2.Location = New System.Drawing.Point(382, 192)
        Me.PcodeBox2.Name = "PcodeBox2"
        Me.PcodeBox2.Size = New System.Drawing.Size(140, 20)
        Me.PcodeBox2.TabIndex = 22
        Me.PcodeBox2.Tag = "Postcode of the second address."
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(10, 221)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(95, 20)
        Me.Label10.TabIndex = 23
        Me.Label10.Text = "Phone"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'phbox
        '
        Me.phbox.Location = New System.Drawing.Point(108, 218)
        Me.phbox.Name = "phbox"
        Me.phbox.Size = New System.Drawing.Size(180, 20)
        Me.phbox.TabIndex = 24
        Me.phbox.Tag = "Phone number. Double click to dial."
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(300, 221)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 20)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "Fax"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Faxbox
        '
        Me.Faxbox.Location = New System.Drawing.Point(382, 218)
        Me.Faxbox.Name = "Faxbox"
        Me.Faxbox.Size = New System.Drawing.Size(140, 20)
        Me.Faxbox.TabIndex = 26
        Me.Faxbox.Tag = "Fax number."
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(10, 247)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(95, 20)
        Me.Label26.TabIndex = 27
        Me.Label26.Text = "Mobile"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mobBox
        '
        Me.mobBox.Location = New System.Drawing.Point(108, 244)
        Me.mobBox.Name = "mobBox"
        Me.mobBox.Size = New System.Drawing.Size(180, 20)
        Me.mobBox.TabIndex = 28
        Me.mobBox.Tag = "Mobile number. Double click to dial."
        '
        'findBut
        '
        Me.findBut.Location = New System.Drawing.Point(300, 242)
        Me.findBut.Name = "findBut"
        Me.findBut.Size = New System.Drawing.Size(222, 24)
        Me.findBut.TabIndex = 29
        Me.findBut.Tag = "Search the web for this customer."
        Me.findBut.Text = "Find on web"
        Me.findBut.UseVisualStyleBackColor = true
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(10, 273)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(95, 20)
        Me.Label27.TabIndex = 30
        Me.Label27.Text = "Email"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EmailBox
        '
        Me.EmailBox.Location = New System.Drawing.Point(108, 270)
        Me.EmailBox.Name = "EmailBox"
        Me.EmailBox.Size = New System.Drawing.Size(330, 20)
        Me.EmailBox.TabIndex = 31
        Me.EmailBox.Tag = "Email address."
        '
        'Emailbut
        '
        Me.Emailbut.Location = New System.Drawing.Point(442, 268)
        Me.Emailbut.Name = "Emailbut"
        Me.Emailbut.Size = New System.Drawing.Size(80, 24)
        Me.Emailbut.TabIndex = 32
        Me.Emailbut.Tag = "Save and email this customer."
        Me.Emailbut.Text = "Email"
        Me.Emailbut.UseVisualStyleBackColor = true
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(10, 299)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(95, 20)
        Me.Label13.TabIndex = 33
        Me.Label13.Text = "Tax No."
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'taxbox
        '
        Me.taxbox.Location = New System.Drawing.Point(108, 296)
        Me.taxbox.Name = "taxbox"
        Me.taxbox.Size = New System.Drawing.Size(180, 20)
        Me.taxbox.TabIndex = 34
        Me.taxbox.Tag = "Tax number."
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(300, 299)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(80, 20)
        Me.Label14.TabIndex = 35
        Me.Label14.Text = "Terms"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Termsbox
        '
        Me.Termsbox.Location = New System.Drawing.Point(382, 296)
        Me.Termsbox.Name = "Termsbox"
        Me.Termsbox.Size = New System.Drawing.Size(40, 20)
        Me.Termsbox.TabIndex = 36
        Me.Termsbox.Tag = "Days to pay."
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(426, 299)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(50, 20)
        Me.Label28.TabIndex = 37
        Me.Label28.Text = "M/D"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDBox
        '
        Me.MDBox.Location = New System.Drawing.Point(480, 296)
        Me.MDBox.Name = "MDBox"
        Me.MDBox.Size = New System.Drawing.Size(42, 20)
        Me.MDBox.TabIndex = 38
        Me.MDBox.Tag = "M = from the end of the month, D = from the invoice date."
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(10, 325)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(95, 20)
        Me.Label20.TabIndex = 39
        Me.Label20.Text = "Acct Opened"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'acctbox
        '
        Me.acctbox.Location = New System.Drawing.Point(108, 322)
        Me.acctbox.Name = "acctbox"
        Me.acctbox.Size = New System.Drawing.Size(130, 20)
        Me.acctbox.TabIndex = 40
        Me.acctbox.Tag = "Date the account was opened."
        '
        'todaybut
        '
        Me.todaybut.Location = New System.Drawing.Point(242, 320)
        Me.todaybut.Name = "todaybut"
        Me.todaybut.Size = New System.Drawing.Size(46, 24)
        Me.todaybut.TabIndex = 41
        Me.todaybut.Tag = "Put in today's date."
        Me.todaybut.Text = "Today"
        Me.todaybut.UseVisualStyleBackColor = true
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(300, 325)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(80, 20)
        Me.Label15.TabIndex = 42
        Me.Label15.Text = "Credit Limit"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CreditBox
        '
        Me.CreditBox.Location = New System.Drawing.Point(382, 322)
        Me.CreditBox.Name = "CreditBox"
        Me.CreditBox.Size = New System.Drawing.Size(140, 20)
        Me.CreditBox.TabIndex = 43
        Me.CreditBox.Tag = "Credit limit for this customer. 0 = no limit."
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(10, 351)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(95, 20)
        Me.Label19.TabIndex = 44
        Me.Label19.Text = "Last Date"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LastDatebox
        '
        Me.LastDatebox.Location = New System.Drawing.Point(108, 348)
        Me.LastDatebox.Name = "LastDatebox"
        Me.LastDatebox.Size = New System.Drawing.Size(130, 20)
        Me.LastDatebox.TabIndex = 45
        Me.LastDatebox.Tag = "Date of the last invoice."
        '
        'nowbut
        '
        Me.nowbut.Location = New System.Drawing.Point(242, 346)
        Me.nowbut.Name = "nowbut"
        Me.nowbut.Size = New System.Drawing.Size(46, 24)
        Me.nowbut.TabIndex = 46
        Me.nowbut.Tag = "Put in today's date."
        Me.nowbut.Text = "Now"
        Me.nowbut.UseVisualStyleBackColor = true
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(300, 351)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(80, 20)
        Me.Label18.TabIndex = 47
        Me.Label18.Text = "Last Invoice"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LastINVbox
        '
        Me.LastINVbox.Location = New System.Drawing.Point(382, 348)
        Me.LastINVbox.Name = "LastINVbox"
        Me.LastINVbox.Size = New System.Drawing.Size(80, 20)
        Me.LastINVbox.TabIndex = 48
        Me.LastINVbox.Tag = "Last invoice number."
        '
        'LastInvBut
        '
        Me.LastInvBut.Location = New System.Drawing.Point(466, 346)
        Me.LastInvBut.Name = "LastInvBut"
        Me.LastInvBut.Size = New System.Drawing.Size(56, 24)
        Me.LastInvBut.TabIndex = 49
        Me.LastInvBut.Tag = "Open the last invoice."
        Me.LastInvBut.Text = "Open"
        Me.LastInvBut.UseVisualStyleBackColor = true
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(10, 377)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(95, 20)
        Me.Label17.TabIndex = 50
        Me.Label17.Text = "Link Acct"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkBox
        '
        Me.LinkBox.Location = New System.Drawing.Point(108, 374)
        Me.LinkBox.Name = "LinkBox"
        Me.LinkBox.Size = New System.Drawing.Size(180, 20)
        Me.LinkBox.TabIndex = 51
        Me.LinkBox.Tag = "Account number this account is linked to. 0 = none."
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(300, 377)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(80, 20)
        Me.Label29.TabIndex = 52
        Me.Label29.Text = "Rate"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RateBox
        '
        Me.RateBox.Location = New System.Drawing.Point(382, 374)
        Me.RateBox.Name = "RateBox"
        Me.RateBox.Size = New System.Drawing.Size(140, 20)
        Me.RateBox.TabIndex = 53
        Me.RateBox.Tag = "Price rate: R, W, B or T."
        '
        'Codelabel
        '
        Me.Codelabel.Location = New System.Drawing.Point(10, 403)
        Me.Codelabel.Name = "Codelabel"
        Me.Codelabel.Size = New System.Drawing.Size(95, 20)
        Me.Codelabel.TabIndex = 54
        Me.Codelabel.Text = "Code"
        Me.Codelabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CodeBox
        '
        Me.CodeBox.Location = New System.Drawing.Point(108, 400)
        Me.CodeBox.Name = "CodeBox"
        Me.CodeBox.Size = New System.Drawing.Size(180, 20)
        Me.CodeBox.TabIndex = 55
        Me.CodeBox.Tag = "Code for this customer."
        '
        'SpareLabel
        '
        Me.SpareLabel.Location = New System.Drawing.Point(300, 403)
        Me.SpareLabel.Name = "SpareLabel"
        Me.SpareLabel.Size = New System.Drawing.Size(80, 20)
        Me.SpareLabel.TabIndex = 56
        Me.SpareLabel.Text = "Spare"
        Me.SpareLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SpareBox
        '
        Me.SpareBox.Location = New System.Drawing.Point(382, 400)
        Me.SpareBox.Name = "SpareBox"
        Me.SpareBox.Size = New System.Drawing.Size(140, 20)
        Me.SpareBox.TabIndex = 57
        Me.SpareBox.Tag = "Spare field."
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 429)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(95, 20)
        Me.Label3.TabIndex = 58
        Me.Label3.Text = "Points Y/N"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'KpointsBox
        '
        Me.KpointsBox.Location = New System.Drawing.Point(108, 426)
        Me.KpointsBox.Name = "KpointsBox"
        Me.KpointsBox.Size = New System.Drawing.Size(180, 20)
        Me.KpointsBox.TabIndex = 59
        Me.KpointsBox.Tag = "Y to keep points for this customer."
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(300, 429)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(80, 20)
        Me.Label16.TabIndex = 60
        Me.Label16.Text = "Points Bal"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PointBALBox
        '
        Me.PointBALBox.Location = New System.Drawing.Point(382, 426)
        Me.PointBALBox.Name = "PointBALBox"
        Me.PointBALBox.Size = New System.Drawing.Size(140, 20)
        Me.PointBALBox.TabIndex = 61
        Me.PointBALBox.Tag = "Points balance."
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(10, 455)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(95, 20)
        Me.Label11.TabIndex = 62
        Me.Label11.Text = "Service Days"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ServDaysBox
        '
        Me.ServDaysBox.Location = New System.Drawing.Point(108, 452)
        Me.ServDaysBox.Name = "ServDaysBox"
        Me.ServDaysBox.Size = New System.Drawing.Size(180, 20)
        Me.ServDaysBox.TabIndex = 63
        Me.ServDaysBox.Tag = "Days between services."
        '
        'DepRemitLabel
        '
        Me.DepRemitLabel.Location = New System.Drawing.Point(300, 455)
        Me.DepRemitLabel.Name = "DepRemitLabel"
        Me.DepRemitLabel.Size = New System.Drawing.Size(80, 20)
        Me.DepRemitLabel.TabIndex = 64
        Me.DepRemitLabel.Text = ""
        Me.DepRemitLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'docCk
        '
        Me.docCk.Location = New System.Drawing.Point(10, 478)
        Me.docCk.Name = "docCk"
        Me.docCk.Size = New System.Drawing.Size(130, 22)
        Me.docCk.TabIndex = 65
        Me.docCk.Tag = "Tick when this customer has documents."
        Me.docCk.Text = "Documents"
        Me.docCk.UseVisualStyleBackColor = true
        '
        'DeactivateCK
        '
        Me.DeactivateCK.Location = New System.Drawing.Point(150, 478)
        Me.DeactivateCK.Name = "DeactivateCK"
        Me.DeactivateCK.Size = New System.Drawing.Size(130, 22)
        Me.DeactivateCK.TabIndex = 66
        Me.DeactivateCK.Tag = "Tick to deactivate this customer."
        Me.DeactivateCK.Text = "Deactivate"
        Me.DeactivateCK.UseVisualStyleBackColor = true
        '
        'allactCk
        '
        Me.allactCk.Location = New System.Drawing.Point(300, 478)
        Me.allactCk.Name = "allactCk"
        Me.allactCk.Size = New System.Drawing.Size(222, 22)
        Me.allactCk.TabIndex = 67
        Me.allactCk.Tag = "Tick to show out standing totals of master accounts."
        Me.allactCk.Text = "All accounts totals"
        Me.allactCk.UseVisualStyleBackColor = true
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.duebox)
        Me.Panel1.Controls.Add(Me.duecntLab)
        Me.Panel1.Controls.Add(Me.Label31)
        Me.Panel1.Controls.Add(Me.oduebox)
        Me.Panel1.Controls.Add(Me.ovDueLb)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.Totbox)
        Me.Panel1.Controls.Add(Me.totLb)
        Me.Panel1.Location = New System.Drawing.Point(535, 255)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(289, 100)
        Me.Panel1.TabIndex = 68
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(6, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 20)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Due"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'duebox
        '
        Me.duebox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.duebox.Location = New System.Drawing.Point(80, 6)
        Me.duebox.Name = "duebox"
        Me.duebox.Size = New System.Drawing.Size(120, 22)
        Me.duebox.TabIndex = 1
        Me.duebox.Text = "$0.00"
        Me.duebox.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'duecntLab
        '
        Me.duecntLab.Location = New System.Drawing.Point(206, 8)
        Me.duecntLab.Name = "duecntLab"
        Me.duecntLab.Size = New System.Drawing.Size(60, 20)
        Me.duecntLab.TabIndex = 2
        Me.duecntLab.Text = "0"
        Me.duecntLab.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(6, 38)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(70, 20)
        Me.Label31.TabIndex = 3
        Me.Label31.Text = "Overdue"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'oduebox
        '
        Me.oduebox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.oduebox.Location = New System.Drawing.Point(80, 36)
        Me.oduebox.Name = "oduebox"
        Me.oduebox.Size = New System.Drawing.Size(120, 22)
        Me.oduebox.TabIndex = 4
        Me.oduebox.Text = "$0.00"
        Me.oduebox.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ovDueLb
        '
        Me.ovDueLb.Location = New System.Drawing.Point(206, 38)
        Me.ovDueLb.Name = "ovDueLb"
        Me.ovDueLb.Size = New System.Drawing.Size(60, 20)
        Me.ovDueLb.TabIndex = 5
        Me.ovDueLb.Text = "0"
        Me.ovDueLb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(6, 68)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(70, 20)
        Me.Label24.TabIndex = 6
        Me.Label24.Text = "Total"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Totbox
        '
        Me.Totbox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Totbox.Location = New System.Drawing.Point(80, 66)
        Me.Totbox.Name = "Totbox"
        Me.Totbox.Size = New System.Drawing.Size(120, 22)
        Me.Totbox.TabIndex = 7
        Me.Totbox.Text = "$0.00"
        Me.Totbox.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'totLb
        '
        Me.totLb.Location = New System.Drawing.Point(206, 68)
        Me.totLb.Name = "totLb"
        Me.totLb.Size = New System.Drawing.Size(60, 20)
        Me.totLb.TabIndex = 8
        Me.totLb.Text = "0"
        Me.totLb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(535, 377)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(60, 20)
        Me.Label21.TabIndex = 69
        Me.Label21.Text = "Memo"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MemoCk
        '
        Me.MemoCk.Location = New System.Drawing.Point(600, 374)
        Me.MemoCk.Name = "MemoCk"
        Me.MemoCk.Size = New System.Drawing.Size(110, 22)
        Me.MemoCk.TabIndex = 70
        Me.MemoCk.Tag = "Tick to show the memo when this customer is chosen."
        Me.MemoCk.Text = "Show memo"
        Me.MemoCk.UseVisualStyleBackColor = true
        '
        'memoMailBut
        '
        Me.memoMailBut.Location = New System.Drawing.Point(720, 372)
        Me.memoMailBut.Name = "memoMailBut"
        Me.memoMailBut.Size = New System.Drawing.Size(104, 24)
        Me.memoMailBut.TabIndex = 71
        Me.memoMailBut.Tag = "Save and write a new memo for this customer."
        Me.memoMailBut.Text = "New Memo"
        Me.memoMailBut.UseVisualStyleBackColor = true
        '
        'memoBox
        '
        Me.memoBox.Location = New System.Drawing.Point(535, 400)
        Me.memoBox.Name = "memoBox"
        Me.memoBox.Size = New System.Drawing.Size(289, 20)
        Me.memoBox.TabIndex = 72
        Me.memoBox.Tag = "Memo for this customer."
        '
        'BackgroundWorker3
        '
        '
        'custInputForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(836, 631)
        Me.ControlBox = false
        Me.Controls.Add(Me.mainpanel)
        Me.Controls.Add(Me.topPanel)
        Me.Controls.Add(Me.botPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.KeyPreview = true
        Me.Name = "custInputForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Customer"
        Me.Panel1.ResumeLayout(false)
        Me.Panel1.PerformLayout
        Me.Panel2.ResumeLayout(false)
        Me.Panel2.PerformLayout
        Me.Notepanel.ResumeLayout(false)
        Me.Notepanel.PerformLayout
        Me.mainpanel.ResumeLayout(false)
        Me.mainpanel.PerformLayout
        Me.botPanel.ResumeLayout(false)
        Me.topbutpanel.ResumeLayout(false)
        Me.topPanel.ResumeLayout(false)
        Me.topPanel.PerformLayout
        Me.ResumeLayout(false)

    End Sub

End Class
