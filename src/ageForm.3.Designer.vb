Partial Class ageForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ageForm))
        Me.GTotLabel = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.ODueTotLabel = New System.Windows.Forms.Label()
        Me.dueTotLabel = New System.Windows.Forms.Label()
        Me.currTotLabel = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.agelist = New System.Windows.Forms.ListView()
        Me.namecol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.dayscol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.currcol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.duecol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Oduecol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.totcol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.credcol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.termscol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.phcol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.mobCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.emlCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.actcol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.reSelBut = New System.Windows.Forms.Button()
        Me.refreshBut = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.emailsendlable = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.EMailBut = New System.Windows.Forms.Button()
        Me.selEmailBut = New System.Windows.Forms.Button()
        Me.NoCashCk = New System.Windows.Forms.CheckBox()
        Me.OptCurr = New System.Windows.Forms.RadioButton()
        Me.optAll = New System.Windows.Forms.RadioButton()
        Me.OptDueOverdue = New System.Windows.Forms.RadioButton()
        Me.Optdue = New System.Windows.Forms.RadioButton()
        Me.OptOverdue = New System.Windows.Forms.RadioButton()
        Me.listBut = New System.Windows.Forms.Button()
        Me.printBut = New System.Windows.Forms.Button()
        Me.printStatementsBut = New System.Windows.Forms.Button()
        Me.SelAllBut = New System.Windows.Forms.Button()
        Me.ExitAgeBut = New System.Windows.Forms.Button()
        Me.toppanel = New System.Windows.Forms.Panel()
        Me.topbutpanel = New System.Windows.Forms.Panel()
        Me.helpBut = New System.Windows.Forms.Button()
        Me.tmaxbut = New System.Windows.Forms.Button()
        Me.texitbut = New System.Windows.Forms.Button()
        Me.Tminbut = New System.Windows.Forms.Button()
        Me.findLabel = New System.Windows.Forms.Label()
        Me.CountLabel = New System.Windows.Forms.Label()
        Me.toplabel = New System.Windows.Forms.Label()
        Me.botPanel = New System.Windows.Forms.Panel()
        Me.Helpbox = New System.Windows.Forms.Label()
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
        Me.openSBarBut = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.toppanel.SuspendLayout()
        Me.topbutpanel.SuspendLayout()
        Me.botPanel.SuspendLayout()
        Me.scrollPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'GTotLabel
        '
        Me.GTotLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GTotLabel.BackColor = System.Drawing.Color.DodgerBlue
        Me.GTotLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GTotLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GTotLabel.ForeColor = System.Drawing.Color.White
        Me.GTotLabel.Location = New System.Drawing.Point(555, 496)
        Me.GTotLabel.Name = "GTotLabel"
        Me.GTotLabel.Size = New System.Drawing.Size(112, 24)
        Me.GTotLabel.TabIndex = 73
        Me.GTotLabel.Tag = "Total of all Invoices Listed."
        Me.GTotLabel.Text = "Totals"
        Me.GTotLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label29.BackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(0, 496)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(285, 24)
        Me.Label29.TabIndex = 72
        Me.Label29.Text = " Aged  Totals       "
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ODueTotLabel
        '
        Me.ODueTotLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ODueTotLabel.BackColor = System.Drawing.Color.Red
        Me.ODueTotLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ODueTotLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ODueTotLabel.ForeColor = System.Drawing.Color.White
        Me.ODueTotLabel.Location = New System.Drawing.Point(465, 496)
        Me.ODueTotLabel.Name = "ODueTotLabel"
        Me.ODueTotLabel.Size = New System.Drawing.Size(90, 24)
        Me.ODueTotLabel.TabIndex = 70
        Me.ODueTotLabel.Tag = "Total of Invoices Over Due in age."
        Me.ODueTotLabel.Text = "Over Due"
        Me.ODueTotLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dueTotLabel
        '
        Me.dueTotLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dueTotLabel.BackColor = System.Drawing.Color.Black
        Me.dueTotLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dueTotLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dueTotLabel.ForeColor = System.Drawing.Color.White
        Me.dueTotLabel.Location = New System.Drawing.Point(375, 496)
        Me.dueTotLabel.Name = "dueTotLabel"
        Me.dueTotLabel.Size = New System.Drawing.Size(90, 24)
        Me.dueTotLabel.TabIndex = 69
        Me.dueTotLabel.Tag = "Total of Invoices Due in age."
        Me.dueTotLabel.Text = "Due"
        Me.dueTotLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'currTotLabel
        '
        Me.currTotLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.currTotLabel.BackColor = System.Drawing.Color.ForestGreen
        Me.currTotLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.currTotLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.currTotLabel.ForeColor = System.Drawing.Color.White
        Me.currTotLabel.Location = New System.Drawing.Point(285, 496)
        Me.currTotLabel.Name = "currTotLabel"
        Me.currTotLabel.Size = New System.Drawing.Size(90, 24)
        Me.currTotLabel.TabIndex = 66
        Me.currTotLabel.Tag = "Total of Invoices Current in age."
        Me.currTotLabel.Text = "Current"
        Me.currTotLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(554, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(102, 21)
        Me.Label25.TabIndex = 65
        Me.Label25.Tag = "5"
        Me.Label25.Text = "Totals"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label24
        '
        Me.Label24.AccessibleDescription = "Preview"
        Me.Label24.AccessibleName = "test box"
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(0, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(224, 21)
        Me.Label24.TabIndex = 64
        Me.Label24.Tag = "0"
        Me.Label24.Text = "Name / Company"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(224, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(60, 21)
        Me.Label23.TabIndex = 63
        Me.Label23.Tag = "1"
        Me.Label23.Text = "Days Old"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Red
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(464, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(90, 21)
        Me.Label22.TabIndex = 62
        Me.Label22.Tag = "4"
        Me.Label22.Text = "Over Due"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Black
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(374, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(90, 21)
        Me.Label21.TabIndex = 61
        Me.Label21.Tag = "3"
        Me.Label21.Text = "Due"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(726, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(50, 21)
        Me.Label20.TabIndex = 60
        Me.Label20.Tag = "6"
        Me.Label20.Text = "Terms"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(776, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(100, 21)
        Me.Label19.TabIndex = 59
        Me.Label19.Tag = "7"
        Me.Label19.Text = "Phone"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.ForestGreen
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(284, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(90, 21)
        Me.Label18.TabIndex = 58
        Me.Label18.Tag = "2"
        Me.Label18.Text = "Current"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'agelist
        '
        Me.agelist.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.agelist.BackColor = System.Drawing.SystemColors.Control
        Me.agelist.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.namecol, Me.dayscol, Me.currcol, Me.duecol, Me.Oduecol, Me.totcol, Me.credcol, Me.termscol, Me.phcol, Me.mobCol, Me.emlCol, Me.actcol})
        Me.agelist.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.agelist.ForeColor = System.Drawing.SystemColors.WindowText
        Me.agelist.FullRowSelect = True
        Me.agelist.GridLines = True
        Me.agelist.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.agelist.HideSelection = False
        Me.agelist.Location = New System.Drawing.Point(0, 22)
        Me.agelist.Name = "agelist"
        Me.agelist.Size = New System.Drawing.Size(1079, 475)
        Me.agelist.TabIndex = 0
        Me.agelist.Tag = "Hold down the Ctrl Key or Shift Key to select more than one transaction."
        Me.agelist.TileSize = New System.Drawing.Size(1, 1)
        Me.agelist.UseCompatibleStateImageBehavior = False
        Me.agelist.View = System.Windows.Forms.View.Details
        Me.agelist.VirtualMode = True
        '
        'namecol
        '
        Me.namecol.Text = "     Name / Company"
        Me.namecol.Width = 223
        '
        'dayscol
        '
        Me.dayscol.Text = ""
        Me.dayscol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'currcol
        '
        Me.currcol.Text = ""
        Me.currcol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.currcol.Width = 90
        '
        'duecol
        '
        Me.duecol.Text = ""
        Me.duecol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.duecol.Width = 90
        '
        'Oduecol
        '
        Me.Oduecol.Text = ""
        Me.Oduecol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Oduecol.Width = 90
        '
        'totcol
        '
        Me.totcol.Text = ""
        Me.totcol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.totcol.Width = 102
        '
        'credcol
        '
        Me.credcol.Text = "credLimit"
        Me.credcol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.credcol.Width = 70
        '
        'termscol
        '
        Me.termscol.Text = ""
        Me.termscol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.termscol.Width = 50
        '
        'phcol
        '
        Me.phcol.Text = ""
        Me.phcol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.phcol.Width = 100
        '
        'mobCol
        '
        Me.mobCol.Text = ""
        Me.mobCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mobCol.Width = 100
        '
        'emlCol
        '
        Me.emlCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.emlCol.Width = 35
        '
        'actcol
        '
        Me.actcol.Text = ""
        Me.actcol.Width = 45
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.Panel1.Controls.Add(Me.reSelBut)
        Me.Panel1.Controls.Add(Me.agelist)
        Me.Panel1.Controls.Add(Me.refreshBut)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.GTotLabel)
        Me.Panel1.Controls.Add(Me.Label29)
        Me.Panel1.Controls.Add(Me.ODueTotLabel)
        Me.Panel1.Controls.Add(Me.dueTotLabel)
        Me.Panel1.Controls.Add(Me.currTotLabel)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 42)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1079, 521)
        Me.Panel1.TabIndex = 0
        '
        'reSelBut
        '
        Me.reSelBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.reSelBut.BackColor = System.Drawing.Color.Transparent
        Me.reSelBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.reSelBut.Location = New System.Drawing.Point(92, 497)
        Me.reSelBut.Name = "reSelBut"
        Me.reSelBut.Size = New System.Drawing.Size(84, 22)
        Me.reSelBut.TabIndex = 81
        Me.reSelBut.Tag = "Click this button to ReSelect the Prefix Books and listing dates."
        Me.reSelBut.Text = "ReSelect List"
        Me.reSelBut.UseCompatibleTextRendering = True
        Me.reSelBut.UseVisualStyleBackColor = False
        '
        'refreshBut
        '
        Me.refreshBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.refreshBut.BackColor = System.Drawing.Color.Transparent
        Me.refreshBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.refreshBut.Location = New System.Drawing.Point(6, 497)
        Me.refreshBut.Name = "refreshBut"
        Me.refreshBut.Size = New System.Drawing.Size(84, 22)
        Me.refreshBut.TabIndex = 79
        Me.refreshBut.Tag = "Click this button to Refresh the list with any Invoice Changes made."
        Me.refreshBut.Text = "&ReFresh List"
        Me.refreshBut.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(976, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 21)
        Me.Label1.TabIndex = 78
        Me.Label1.Tag = "9"
        Me.Label1.Text = "Eml"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label1.UseCompatibleTextRendering = True
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(667, 496)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(465, 24)
        Me.Label3.TabIndex = 77
        Me.Label3.Text = "       Yellow = Over Credit Limit "
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(1011, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(121, 21)
        Me.Label4.TabIndex = 76
        Me.Label4.Tag = "10"
        Me.Label4.Text = " Act."
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(876, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 21)
        Me.Label2.TabIndex = 74
        Me.Label2.Tag = "8"
        Me.Label2.Text = "Mobile"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(655, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 21)
        Me.Label5.TabIndex = 80
        Me.Label5.Tag = "6"
        Me.Label5.Text = "Credit Limit"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'emailsendlable
        '
        Me.emailsendlable.BackColor = System.Drawing.Color.LawnGreen
        Me.emailsendlable.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.emailsendlable.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.emailsendlable.Location = New System.Drawing.Point(358, 235)
        Me.emailsendlable.Name = "emailsendlable"
        Me.emailsendlable.Size = New System.Drawing.Size(381, 119)
        Me.emailsendlable.TabIndex = 78
        Me.emailsendlable.Text = "Sending Email"
        Me.emailsendlable.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.emailsendlable.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.Controls.Add(Me.EMailBut)
        Me.Panel2.Controls.Add(Me.selEmailBut)
        Me.Panel2.Controls.Add(Me.NoCashCk)
        Me.Panel2.Controls.Add(Me.OptCurr)
        Me.Panel2.Controls.Add(Me.optAll)
        Me.Panel2.Controls.Add(Me.OptDueOverdue)
        Me.Panel2.Controls.Add(Me.Optdue)
        Me.Panel2.Controls.Add(Me.OptOverdue)
        Me.Panel2.Controls.Add(Me.listBut)
        Me.Panel2.Controls.Add(Me.printBut)
        Me.Panel2.Controls.Add(Me.printStatementsBut)
        Me.Panel2.Controls.Add(Me.SelAllBut)
        Me.Panel2.Controls.Add(Me.ExitAgeBut)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 563)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1132, 80)
        Me.Panel2.TabIndex = 76
        '
        'EMailBut
        '
        Me.EMailBut.BackColor = System.Drawing.Color.Transparent
        Me.EMailBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.EMailBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.EMailBut.FlatAppearance.BorderSize = 0
        Me.EMailBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.EMailBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.EMailBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EMailBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EMailBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.EMailBut.Image = CType(resources.GetObject("EMailBut.Image"), System.Drawing.Image)
        Me.EMailBut.Location = New System.Drawing.Point(312, 5)
        Me.EMailBut.Name = "EMailBut"
        Me.EMailBut.Size = New System.Drawing.Size(101, 70)
        Me.EMailBut.TabIndex = 60
        Me.EMailBut.Tag = "Click to Email Statements to all Customers Highlighted."
        Me.EMailBut.Text = "&Email Selected Statements"
        Me.EMailBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.EMailBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.EMailBut.UseVisualStyleBackColor = False
        '
        'selEmailBut
        '
        Me.selEmailBut.BackColor = System.Drawing.Color.Transparent
        Me.selEmailBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.selEmailBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.selEmailBut.FlatAppearance.BorderSize = 0
        Me.selEmailBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.selEmailBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.selEmailBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.selEmailBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selEmailBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.selEmailBut.Image = CType(resources.GetObject("selEmailBut.Image"), System.Drawing.Image)
        Me.selEmailBut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.selEmailBut.Location = New System.Drawing.Point(516, 5)
        Me.selEmailBut.Name = "selEmailBut"
        Me.selEmailBut.Size = New System.Drawing.Size(91, 70)
        Me.selEmailBut.TabIndex = 59
        Me.selEmailBut.Tag = "Click to Select all transactions listed with Email addresses OR with out."
        Me.selEmailBut.Text = "&Select All  Email or Print"
        Me.selEmailBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.selEmailBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.selEmailBut.UseVisualStyleBackColor = False
        '
        'NoCashCk
        '
        Me.NoCashCk.AutoSize = True
        Me.NoCashCk.BackColor = System.Drawing.Color.Transparent
        Me.NoCashCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoCashCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.NoCashCk.Location = New System.Drawing.Point(727, 53)
        Me.NoCashCk.Name = "NoCashCk"
        Me.NoCashCk.Size = New System.Drawing.Size(133, 19)
        Me.NoCashCk.TabIndex = 58
        Me.NoCashCk.Tag = "Select this option to Hide all Cash transactions."
        Me.NoCashCk.Text = "Re&move Cash Cust."
        Me.NoCashCk.UseVisualStyleBackColor = False
        '
        'OptCurr
        '
        Me.OptCurr.AutoSize = True
        Me.OptCurr.BackColor = System.Drawing.Color.Transparent
        Me.OptCurr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptCurr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OptCurr.Location = New System.Drawing.Point(872, 9)
        Me.OptCurr.Name = "OptCurr"
        Me.OptCurr.Size = New System.Drawing.Size(112, 19)
        Me.OptCurr.TabIndex = 57
        Me.OptCurr.Tag = "Select this option to list all Invoice transactions aged Current  "
        Me.OptCurr.Text = "List &Current only"
        Me.OptCurr.UseVisualStyleBackColor = False
        '
        'optAll
        '
        Me.optAll.AutoSize = True
        Me.optAll.BackColor = System.Drawing.Color.Transparent
        Me.optAll.Checked = True
        Me.optAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAll.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.optAll.Location = New System.Drawing.Point(727, 9)
        Me.optAll.Name = "optAll"
        Me.optAll.Size = New System.Drawing.Size(107, 19)
        Me.optAll.TabIndex = 53
        Me.optAll.TabStop = True
        Me.optAll.Tag = "Select this option to list all Invoice transactions out standing."
        Me.optAll.Text = "List All I&nvoices"
        Me.optAll.UseVisualStyleBackColor = False
        '
        'OptDueOverdue
        '
        Me.OptDueOverdue.AutoSize = True
        Me.OptDueOverdue.BackColor = System.Drawing.Color.Transparent
        Me.OptDueOverdue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptDueOverdue.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OptDueOverdue.Location = New System.Drawing.Point(727, 31)
        Me.OptDueOverdue.Name = "OptDueOverdue"
        Me.OptDueOverdue.Size = New System.Drawing.Size(130, 19)
        Me.OptDueOverdue.TabIndex = 55
        Me.OptDueOverdue.Tag = "Select this option to list all Invoice due and overdue transactions. "
        Me.OptDueOverdue.Text = "Lis&t Due && Overdue"
        Me.OptDueOverdue.UseVisualStyleBackColor = False
        '
        'Optdue
        '
        Me.Optdue.AutoSize = True
        Me.Optdue.BackColor = System.Drawing.Color.Transparent
        Me.Optdue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Optdue.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Optdue.Location = New System.Drawing.Point(872, 31)
        Me.Optdue.Name = "Optdue"
        Me.Optdue.Size = New System.Drawing.Size(97, 19)
        Me.Optdue.TabIndex = 56
        Me.Optdue.Tag = "Select this option to list all Invoice transactions aged due."
        Me.Optdue.Text = "List &Due Only"
        Me.Optdue.UseVisualStyleBackColor = False
        '
        'OptOverdue
        '
        Me.OptOverdue.AutoSize = True
        Me.OptOverdue.BackColor = System.Drawing.Color.Transparent
        Me.OptOverdue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptOverdue.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OptOverdue.Location = New System.Drawing.Point(872, 53)
        Me.OptOverdue.Name = "OptOverdue"
        Me.OptOverdue.Size = New System.Drawing.Size(120, 19)
        Me.OptOverdue.TabIndex = 54
        Me.OptOverdue.Tag = "Select this option to list all Invoice transactions aged overdue."
        Me.OptOverdue.Text = "List &Overdue Only"
        Me.OptOverdue.UseVisualStyleBackColor = False
        '
        'listBut
        '
        Me.listBut.BackColor = System.Drawing.Color.Transparent
        Me.listBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.listBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.listBut.FlatAppearance.BorderSize = 0
        Me.listBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.listBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.listBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.listBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.listBut.Image = CType(resources.GetObject("listBut.Image"), System.Drawing.Image)
        Me.listBut.Location = New System.Drawing.Point(108, 5)
        Me.listBut.Name = "listBut"
        Me.listBut.Size = New System.Drawing.Size(91, 70)
        Me.listBut.TabIndex = 52
        Me.listBut.Tag = "Click to List all Invoices for one customer highlighted Aged as of today!"
        Me.listBut.Text = "List All &Invoices"
        Me.listBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.listBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.listBut.UseVisualStyleBackColor = False
        '
        'printBut
        '
        Me.printBut.BackColor = System.Drawing.Color.Transparent
        Me.printBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.printBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.printBut.FlatAppearance.BorderSize = 0
        Me.printBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.printBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.printBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.printBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.printBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.printBut.Image = CType(resources.GetObject("printBut.Image"), System.Drawing.Image)
        Me.printBut.Location = New System.Drawing.Point(613, 5)
        Me.printBut.Name = "printBut"
        Me.printBut.Size = New System.Drawing.Size(91, 70)
        Me.printBut.TabIndex = 51
        Me.printBut.Tag = "Click to Print the Aging List as shown on screen."
        Me.printBut.Text = "Print Aged &List"
        Me.printBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.printBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.printBut.UseVisualStyleBackColor = False
        '
        'printStatementsBut
        '
        Me.printStatementsBut.BackColor = System.Drawing.Color.Transparent
        Me.printStatementsBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.printStatementsBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.printStatementsBut.FlatAppearance.BorderSize = 0
        Me.printStatementsBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.printStatementsBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.printStatementsBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.printStatementsBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.printStatementsBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.printStatementsBut.Image = CType(resources.GetObject("printStatementsBut.Image"), System.Drawing.Image)
        Me.printStatementsBut.Location = New System.Drawing.Point(205, 5)
        Me.printStatementsBut.Name = "printStatementsBut"
        Me.printStatementsBut.Size = New System.Drawing.Size(101, 70)
        Me.printStatementsBut.TabIndex = 50
        Me.printStatementsBut.Tag = "Click to Print Statements for all Customers Highlighted."
        Me.printStatementsBut.Text = "&Print  Selected Statements"
        Me.printStatementsBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.printStatementsBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.printStatementsBut.UseVisualStyleBackColor = False
        '
        'SelAllBut
        '
        Me.SelAllBut.BackColor = System.Drawing.Color.Transparent
        Me.SelAllBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SelAllBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.SelAllBut.FlatAppearance.BorderSize = 0
        Me.SelAllBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.SelAllBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.SelAllBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SelAllBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelAllBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SelAllBut.Image = CType(resources.GetObject("SelAllBut.Image"), System.Drawing.Image)
        Me.SelAllBut.Location = New System.Drawing.Point(419, 5)
        Me.SelAllBut.Name = "SelAllBut"
        Me.SelAllBut.Size = New System.Drawing.Size(91, 70)
        Me.SelAllBut.TabIndex = 49
        Me.SelAllBut.Tag = "Click to Select all transactions listed."
        Me.SelAllBut.Text = "Select &All"
        Me.SelAllBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.SelAllBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.SelAllBut.UseVisualStyleBackColor = False
        '
        'ExitAgeBut
        '
        Me.ExitAgeBut.BackColor = System.Drawing.Color.Transparent
        Me.ExitAgeBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ExitAgeBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.ExitAgeBut.FlatAppearance.BorderSize = 0
        Me.ExitAgeBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.ExitAgeBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.ExitAgeBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ExitAgeBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitAgeBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExitAgeBut.Image = CType(resources.GetObject("ExitAgeBut.Image"), System.Drawing.Image)
        Me.ExitAgeBut.Location = New System.Drawing.Point(11, 5)
        Me.ExitAgeBut.Name = "ExitAgeBut"
        Me.ExitAgeBut.Size = New System.Drawing.Size(91, 70)
        Me.ExitAgeBut.TabIndex = 48
        Me.ExitAgeBut.Tag = "Click to return to Invoicing main menu"
        Me.ExitAgeBut.Text = "E&xit"
        Me.ExitAgeBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ExitAgeBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ExitAgeBut.UseVisualStyleBackColor = False
        '
        'toppanel
        '
        Me.toppanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.toppanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.toppanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.toppanel.Controls.Add(Me.topbutpanel)
        Me.toppanel.Controls.Add(Me.findLabel)
        Me.toppanel.Controls.Add(Me.CountLabel)
        Me.toppanel.Controls.Add(Me.toplabel)
        Me.toppanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.toppanel.Location = New System.Drawing.Point(0, 0)
        Me.toppanel.Name = "toppanel"
        Me.toppanel.Size = New System.Drawing.Size(1132, 42)
        Me.toppanel.TabIndex = 74
        '
        'topbutpanel
        '
        Me.topbutpanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.topbutpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.topbutpanel.Controls.Add(Me.tmaxbut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.topbutpanel.Location = New System.Drawing.Point(1003, 7)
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
        Me.helpBut.TabIndex = 3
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
        Me.texitbut.TabIndex = 0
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
        Me.Tminbut.TabIndex = 2
        Me.Tminbut.Tag = "Click to minimze to windows toolbar"
        Me.Tminbut.UseVisualStyleBackColor = False
        '
        'findLabel
        '
        Me.findLabel.BackColor = System.Drawing.Color.Lavender
        Me.findLabel.ForeColor = System.Drawing.Color.Indigo
        Me.findLabel.Location = New System.Drawing.Point(67, 12)
        Me.findLabel.Name = "findLabel"
        Me.findLabel.Size = New System.Drawing.Size(100, 18)
        Me.findLabel.TabIndex = 61
        Me.findLabel.Tag = "Text to find in list."
        Me.findLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CountLabel
        '
        Me.CountLabel.BackColor = System.Drawing.Color.Lavender
        Me.CountLabel.ForeColor = System.Drawing.Color.Indigo
        Me.CountLabel.Location = New System.Drawing.Point(10, 12)
        Me.CountLabel.Name = "CountLabel"
        Me.CountLabel.Size = New System.Drawing.Size(45, 18)
        Me.CountLabel.TabIndex = 60
        Me.CountLabel.Tag = "Number of Transactions listed."
        Me.CountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'toplabel
        '
        Me.toplabel.BackColor = System.Drawing.Color.Transparent
        Me.toplabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.toplabel.Font = New System.Drawing.Font("Arial ", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toplabel.ForeColor = System.Drawing.Color.Indigo
        Me.toplabel.Location = New System.Drawing.Point(0, 0)
        Me.toplabel.Name = "toplabel"
        Me.toplabel.Size = New System.Drawing.Size(1132, 42)
        Me.toplabel.TabIndex = 2
        Me.toplabel.Text = "Aged Statements List"
        Me.toplabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.toplabel.UseMnemonic = False
        '
        'botPanel
        '
        Me.botPanel.BackColor = System.Drawing.Color.Gray
        Me.botPanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.botPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.botPanel.Controls.Add(Me.Helpbox)
        Me.botPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botPanel.Location = New System.Drawing.Point(0, 643)
        Me.botPanel.Name = "botPanel"
        Me.botPanel.Size = New System.Drawing.Size(1132, 39)
        Me.botPanel.TabIndex = 77
        '
        'Helpbox
        '
        Me.Helpbox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Helpbox.BackColor = System.Drawing.Color.Transparent
        Me.Helpbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Helpbox.ForeColor = System.Drawing.Color.Indigo
        Me.Helpbox.Location = New System.Drawing.Point(15, 12)
        Me.Helpbox.Name = "Helpbox"
        Me.Helpbox.Size = New System.Drawing.Size(1105, 18)
        Me.Helpbox.TabIndex = 0
        Me.Helpbox.Tag = "Example Software  0400000000          info@example.example"
        Me.Helpbox.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'scrollPanel
        '
        Me.scrollPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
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
        Me.scrollPanel.Location = New System.Drawing.Point(1079, 42)
        Me.scrollPanel.Name = "scrollPanel"
        Me.scrollPanel.Size = New System.Drawing.Size(53, 521)
        Me.scrollPanel.TabIndex = 81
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
        Me.LeftBut.Location = New System.Drawing.Point(0, 309)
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
        Me.PDnBut.Location = New System.Drawing.Point(0, 362)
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
        Me.DnBut.Location = New System.Drawing.Point(0, 415)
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
        Me.PBotBut.Location = New System.Drawing.Point(0, 468)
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
        'openSBarBut
        '
        Me.openSBarBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.openSBarBut.BackColor = System.Drawing.Color.Transparent
        Me.openSBarBut.FlatAppearance.BorderSize = 0
        Me.openSBarBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.openSBarBut.Image = CType(resources.GetObject("openSBarBut.Image"), System.Drawing.Image)
        Me.openSBarBut.Location = New System.Drawing.Point(1073, 282)
        Me.openSBarBut.Name = "openSBarBut"
        Me.openSBarBut.Size = New System.Drawing.Size(34, 34)
        Me.openSBarBut.TabIndex = 83
        Me.openSBarBut.TabStop = False
        Me.openSBarBut.UseVisualStyleBackColor = False
        '
        'ageForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1132, 682)
        Me.ControlBox = False
        Me.Controls.Add(Me.emailsendlable)
        Me.Controls.Add(Me.openSBarBut)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.scrollPanel)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.toppanel)
        Me.Controls.Add(Me.botPanel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(200, 200)
        Me.Name = "ageForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ageForm"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.toppanel.ResumeLayout(False)
        Me.topbutpanel.ResumeLayout(False)
        Me.botPanel.ResumeLayout(False)
        Me.scrollPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
