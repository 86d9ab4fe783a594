<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SerDueForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SerDueForm))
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
        Me.butPanel = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.custBut = New System.Windows.Forms.Button()
        Me.ResetBut = New System.Windows.Forms.Button()
        Me.copyBut = New System.Windows.Forms.Button()
        Me.FindCk = New System.Windows.Forms.CheckBox()
        Me.lastServOpt = New System.Windows.Forms.RadioButton()
        Me.lastContactOpt = New System.Windows.Forms.RadioButton()
        Me.allBut = New System.Windows.Forms.Button()
        Me.printBut = New System.Windows.Forms.Button()
        Me.ByTermBut = New System.Windows.Forms.Button()
        Me.lastBut = New System.Windows.Forms.Button()
        Me.ExitBut = New System.Windows.Forms.Button()
        Me.totalPanel = New System.Windows.Forms.Panel()
        Me.refreshBut = New System.Windows.Forms.Button()
        Me.servList = New System.Windows.Forms.ListView()
        Me.dayscol = New System.Windows.Forms.ColumnHeader()
        Me.termcol = New System.Windows.Forms.ColumnHeader()
        Me.actcol = New System.Windows.Forms.ColumnHeader()
        Me.NameCol = New System.Windows.Forms.ColumnHeader()
        Me.phonecol = New System.Windows.Forms.ColumnHeader()
        Me.mobcol = New System.Windows.Forms.ColumnHeader()
        Me.lastDateCol = New System.Windows.Forms.ColumnHeader()
        Me.contDateCol = New System.Windows.Forms.ColumnHeader()
        Me.contactCol = New System.Windows.Forms.ColumnHeader()
        Me.addressCol = New System.Windows.Forms.ColumnHeader()
        Me.Postcol = New System.Windows.Forms.ColumnHeader()
        Me.Sparecol = New System.Windows.Forms.ColumnHeader()
        Me.codecol = New System.Windows.Forms.ColumnHeader()
        Me.Colnumber = New System.Windows.Forms.ColumnHeader()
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
        Me.toppanel.SuspendLayout()
        Me.topbutpanel.SuspendLayout()
        Me.botPanel.SuspendLayout()
        Me.butPanel.SuspendLayout()
        Me.totalPanel.SuspendLayout()
        Me.scrollPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'toppanel
        '
        Me.toppanel.BackColor = System.Drawing.Color.Silver
        Me.toppanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.toppanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.toppanel.Controls.Add(Me.topbutpanel)
        Me.toppanel.Controls.Add(Me.findLabel)
        Me.toppanel.Controls.Add(Me.CountLabel)
        Me.toppanel.Controls.Add(Me.toplabel)
        Me.toppanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.toppanel.Location = New System.Drawing.Point(0, 0)
        Me.toppanel.Name = "toppanel"
        Me.toppanel.Size = New System.Drawing.Size(1004, 42)
        Me.toppanel.TabIndex = 75
        '
        'topbutpanel
        '
        Me.topbutpanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.topbutpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.topbutpanel.Controls.Add(Me.tmaxbut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.topbutpanel.Location = New System.Drawing.Point(880, 7)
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
        Me.toplabel.Size = New System.Drawing.Size(1004, 42)
        Me.toplabel.TabIndex = 2
        Me.toplabel.Text = "Services  List"
        Me.toplabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'botPanel
        '
        Me.botPanel.BackColor = System.Drawing.Color.Gray
        Me.botPanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.botPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.botPanel.Controls.Add(Me.Helpbox)
        Me.botPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botPanel.Location = New System.Drawing.Point(0, 645)
        Me.botPanel.Name = "botPanel"
        Me.botPanel.Size = New System.Drawing.Size(1004, 39)
        Me.botPanel.TabIndex = 78
        '
        'Helpbox
        '
        Me.Helpbox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Helpbox.BackColor = System.Drawing.Color.Transparent
        Me.Helpbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Helpbox.ForeColor = System.Drawing.Color.Indigo
        Me.Helpbox.Location = New System.Drawing.Point(15, 11)
        Me.Helpbox.Name = "Helpbox"
        Me.Helpbox.Size = New System.Drawing.Size(974, 18)
        Me.Helpbox.TabIndex = 0
        Me.Helpbox.Tag = "Sample Software  0400000000          info@software.example"
        Me.Helpbox.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'butPanel
        '
        Me.butPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.butPanel.BackgroundImage = CType(resources.GetObject("butPanel.BackgroundImage"), System.Drawing.Image)
        Me.butPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.butPanel.Controls.Add(Me.Label1)
        Me.butPanel.Controls.Add(Me.Label3)
        Me.butPanel.Controls.Add(Me.custBut)
        Me.butPanel.Controls.Add(Me.ResetBut)
        Me.butPanel.Controls.Add(Me.copyBut)
        Me.butPanel.Controls.Add(Me.FindCk)
        Me.butPanel.Controls.Add(Me.lastServOpt)
        Me.butPanel.Controls.Add(Me.lastContactOpt)
        Me.butPanel.Controls.Add(Me.allBut)
        Me.butPanel.Controls.Add(Me.printBut)
        Me.butPanel.Controls.Add(Me.ByTermBut)
        Me.butPanel.Controls.Add(Me.lastBut)
        Me.butPanel.Controls.Add(Me.ExitBut)
        Me.butPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.butPanel.Location = New System.Drawing.Point(0, 565)
        Me.butPanel.Name = "butPanel"
        Me.butPanel.Size = New System.Drawing.Size(1004, 80)
        Me.butPanel.TabIndex = 79
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.SeaGreen
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(278, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(5, 74)
        Me.Label1.TabIndex = 63
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.SeaGreen
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.ForeColor = System.Drawing.Color.Green
        Me.Label3.Location = New System.Drawing.Point(92, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(5, 74)
        Me.Label3.TabIndex = 62
        '
        'custBut
        '
        Me.custBut.BackColor = System.Drawing.Color.Transparent
        Me.custBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.custBut.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.custBut.FlatAppearance.BorderSize = 0
        Me.custBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.custBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGreen
        Me.custBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.custBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.custBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.custBut.Image = CType(resources.GetObject("custBut.Image"), System.Drawing.Image)
        Me.custBut.Location = New System.Drawing.Point(648, 5)
        Me.custBut.Name = "custBut"
        Me.custBut.Size = New System.Drawing.Size(88, 70)
        Me.custBut.TabIndex = 61
        Me.custBut.Tag = "Click to Show Customers list to edit customer or start a new Invoice."
        Me.custBut.Text = "Client List or &New Invoice"
        Me.custBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.custBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.custBut.UseVisualStyleBackColor = False
        '
        'ResetBut
        '
        Me.ResetBut.BackColor = System.Drawing.Color.Transparent
        Me.ResetBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ResetBut.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.ResetBut.FlatAppearance.BorderSize = 0
        Me.ResetBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.ResetBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGreen
        Me.ResetBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ResetBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResetBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ResetBut.Image = CType(resources.GetObject("ResetBut.Image"), System.Drawing.Image)
        Me.ResetBut.Location = New System.Drawing.Point(285, 5)
        Me.ResetBut.Name = "ResetBut"
        Me.ResetBut.Size = New System.Drawing.Size(82, 70)
        Me.ResetBut.TabIndex = 60
        Me.ResetBut.Tag = "Click to Reset the last Contact Date to Todays date."
        Me.ResetBut.Text = "Contact Date &Reset"
        Me.ResetBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ResetBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ResetBut.UseVisualStyleBackColor = False
        '
        'copyBut
        '
        Me.copyBut.BackColor = System.Drawing.Color.Transparent
        Me.copyBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.copyBut.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.copyBut.FlatAppearance.BorderSize = 0
        Me.copyBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.copyBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGreen
        Me.copyBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.copyBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.copyBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.copyBut.Image = CType(resources.GetObject("copyBut.Image"), System.Drawing.Image)
        Me.copyBut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.copyBut.Location = New System.Drawing.Point(466, 5)
        Me.copyBut.Name = "copyBut"
        Me.copyBut.Size = New System.Drawing.Size(82, 70)
        Me.copyBut.TabIndex = 59
        Me.copyBut.Tag = "Click to Copy the selected customers Last Logged Invoice to a New One."
        Me.copyBut.Text = "&Copy Last Invoice"
        Me.copyBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.copyBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.copyBut.UseVisualStyleBackColor = False
        '
        'FindCk
        '
        Me.FindCk.AutoSize = True
        Me.FindCk.BackColor = System.Drawing.Color.Transparent
        Me.FindCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FindCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FindCk.Location = New System.Drawing.Point(759, 53)
        Me.FindCk.Name = "FindCk"
        Me.FindCk.Size = New System.Drawing.Size(235, 19)
        Me.FindCk.TabIndex = 58
        Me.FindCk.Tag = "Select this option to find only Services with the text entered."
        Me.FindCk.Text = "Ask to &Find Text when Listing Services."
        Me.FindCk.UseVisualStyleBackColor = False
        '
        'lastServOpt
        '
        Me.lastServOpt.AutoSize = True
        Me.lastServOpt.BackColor = System.Drawing.Color.Transparent
        Me.lastServOpt.Checked = True
        Me.lastServOpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lastServOpt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lastServOpt.Location = New System.Drawing.Point(759, 9)
        Me.lastServOpt.Name = "lastServOpt"
        Me.lastServOpt.Size = New System.Drawing.Size(218, 19)
        Me.lastServOpt.TabIndex = 53
        Me.lastServOpt.TabStop = True
        Me.lastServOpt.Tag = "Select this option to age list by Last Service Date."
        Me.lastServOpt.Text = "&1. Age Service by Last Service Date."
        Me.lastServOpt.UseVisualStyleBackColor = False
        '
        'lastContactOpt
        '
        Me.lastContactOpt.AutoSize = True
        Me.lastContactOpt.BackColor = System.Drawing.Color.Transparent
        Me.lastContactOpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lastContactOpt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lastContactOpt.Location = New System.Drawing.Point(759, 31)
        Me.lastContactOpt.Name = "lastContactOpt"
        Me.lastContactOpt.Size = New System.Drawing.Size(219, 19)
        Me.lastContactOpt.TabIndex = 55
        Me.lastContactOpt.Tag = "Select this option to age list by Last Contact Date."
        Me.lastContactOpt.Text = "&2. Age Service by Last Contact Date."
        Me.lastContactOpt.UseVisualStyleBackColor = False
        '
        'allBut
        '
        Me.allBut.BackColor = System.Drawing.Color.Transparent
        Me.allBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.allBut.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.allBut.FlatAppearance.BorderSize = 0
        Me.allBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.allBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGreen
        Me.allBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.allBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.allBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.allBut.Image = CType(resources.GetObject("allBut.Image"), System.Drawing.Image)
        Me.allBut.Location = New System.Drawing.Point(102, 5)
        Me.allBut.Name = "allBut"
        Me.allBut.Size = New System.Drawing.Size(82, 70)
        Me.allBut.TabIndex = 52
        Me.allBut.Tag = "Click to List Sevices due for all Terms."
        Me.allBut.Text = "List &All Due "
        Me.allBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.allBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.allBut.UseVisualStyleBackColor = False
        '
        'printBut
        '
        Me.printBut.BackColor = System.Drawing.Color.Transparent
        Me.printBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.printBut.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.printBut.FlatAppearance.BorderSize = 0
        Me.printBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.printBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGreen
        Me.printBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.printBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.printBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.printBut.Image = CType(resources.GetObject("printBut.Image"), System.Drawing.Image)
        Me.printBut.Location = New System.Drawing.Point(557, 5)
        Me.printBut.Name = "printBut"
        Me.printBut.Size = New System.Drawing.Size(85, 70)
        Me.printBut.TabIndex = 51
        Me.printBut.Tag = "Click to Print the Highlighted customer or the List.  If more than one is Select" & _
    "ed then that list can be Printed."
        Me.printBut.Text = "&Print One or Print List"
        Me.printBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.printBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.printBut.UseVisualStyleBackColor = False
        '
        'ByTermBut
        '
        Me.ByTermBut.BackColor = System.Drawing.Color.Transparent
        Me.ByTermBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ByTermBut.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.ByTermBut.FlatAppearance.BorderSize = 0
        Me.ByTermBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.ByTermBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGreen
        Me.ByTermBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ByTermBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ByTermBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ByTermBut.Image = CType(resources.GetObject("ByTermBut.Image"), System.Drawing.Image)
        Me.ByTermBut.Location = New System.Drawing.Point(192, 5)
        Me.ByTermBut.Name = "ByTermBut"
        Me.ByTermBut.Size = New System.Drawing.Size(82, 70)
        Me.ByTermBut.TabIndex = 50
        Me.ByTermBut.Tag = "Click to list Customers with services due with selected terms."
        Me.ByTermBut.Text = "List By &Term"
        Me.ByTermBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ByTermBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ByTermBut.UseVisualStyleBackColor = False
        '
        'lastBut
        '
        Me.lastBut.BackColor = System.Drawing.Color.Transparent
        Me.lastBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.lastBut.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.lastBut.FlatAppearance.BorderSize = 0
        Me.lastBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.lastBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGreen
        Me.lastBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lastBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lastBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lastBut.Image = CType(resources.GetObject("lastBut.Image"), System.Drawing.Image)
        Me.lastBut.Location = New System.Drawing.Point(375, 5)
        Me.lastBut.Name = "lastBut"
        Me.lastBut.Size = New System.Drawing.Size(82, 70)
        Me.lastBut.TabIndex = 49
        Me.lastBut.Tag = "Click to Show the selected customers Last Logged Invoice."
        Me.lastBut.Text = "&Show Last Invoice"
        Me.lastBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lastBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.lastBut.UseVisualStyleBackColor = False
        '
        'ExitBut
        '
        Me.ExitBut.BackColor = System.Drawing.Color.Transparent
        Me.ExitBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ExitBut.FlatAppearance.BorderColor = System.Drawing.Color.SeaGreen
        Me.ExitBut.FlatAppearance.BorderSize = 0
        Me.ExitBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.ExitBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGreen
        Me.ExitBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ExitBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExitBut.Image = CType(resources.GetObject("ExitBut.Image"), System.Drawing.Image)
        Me.ExitBut.Location = New System.Drawing.Point(7, 5)
        Me.ExitBut.Name = "ExitBut"
        Me.ExitBut.Size = New System.Drawing.Size(82, 70)
        Me.ExitBut.TabIndex = 48
        Me.ExitBut.Tag = "Click to return to Invoicing main menu"
        Me.ExitBut.Text = "E&xit"
        Me.ExitBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ExitBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ExitBut.UseVisualStyleBackColor = False
        '
        'totalPanel
        '
        Me.totalPanel.BackgroundImage = CType(resources.GetObject("totalPanel.BackgroundImage"), System.Drawing.Image)
        Me.totalPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.totalPanel.Controls.Add(Me.refreshBut)
        Me.totalPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.totalPanel.Location = New System.Drawing.Point(0, 525)
        Me.totalPanel.Name = "totalPanel"
        Me.totalPanel.Size = New System.Drawing.Size(1004, 40)
        Me.totalPanel.TabIndex = 80
        '
        'refreshBut
        '
        Me.refreshBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.refreshBut.BackColor = System.Drawing.Color.Transparent
        Me.refreshBut.BackgroundImage = CType(resources.GetObject("refreshBut.BackgroundImage"), System.Drawing.Image)
        Me.refreshBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.refreshBut.FlatAppearance.BorderSize = 0
        Me.refreshBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.refreshBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.refreshBut.Location = New System.Drawing.Point(11, 8)
        Me.refreshBut.Name = "refreshBut"
        Me.refreshBut.Size = New System.Drawing.Size(85, 25)
        Me.refreshBut.TabIndex = 80
        Me.refreshBut.Tag = "Click this button to Refresh the list with any changes you have made."
        Me.refreshBut.Text = "Refresh &List"
        Me.refreshBut.UseVisualStyleBackColor = False
        '
        'servList
        '
        Me.servList.Alignment = System.Windows.Forms.ListViewAlignment.Default
        Me.servList.AllowColumnReorder = True
        Me.servList.AutoArrange = False
        Me.servList.BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.servList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.dayscol, Me.termcol, Me.actcol, Me.NameCol, Me.phonecol, Me.mobcol, Me.lastDateCol, Me.contDateCol, Me.contactCol, Me.addressCol, Me.Postcol, Me.Sparecol, Me.codecol, Me.Colnumber})
        Me.servList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.servList.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.servList.ForeColor = System.Drawing.Color.Black
        Me.servList.FullRowSelect = True
        Me.servList.GridLines = True
        Me.servList.HideSelection = False
        Me.servList.Location = New System.Drawing.Point(0, 42)
        Me.servList.Margin = New System.Windows.Forms.Padding(0)
        Me.servList.Name = "servList"
        Me.servList.Size = New System.Drawing.Size(951, 483)
        Me.servList.TabIndex = 81
        Me.servList.Tag = "To highlight more than 1 Invoice, hold down the [Ctrl] key and click.    To Sort l" & _
    "ist click on the column header.   Just drag column at top to move column.      "
        Me.servList.UseCompatibleStateImageBehavior = False
        Me.servList.View = System.Windows.Forms.View.Details
        Me.servList.VirtualMode = True
        '
        'dayscol
        '
        Me.dayscol.Text = "*Odue"
        Me.dayscol.Width = 50
        '
        'termcol
        '
        Me.termcol.Text = "Term"
        Me.termcol.Width = 50
        '
        'actcol
        '
        Me.actcol.Text = "Account"
        Me.actcol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NameCol
        '
        Me.NameCol.Text = "    Name"
        Me.NameCol.Width = 310
        '
        'phonecol
        '
        Me.phonecol.Text = "Phone"
        Me.phonecol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.phonecol.Width = 100
        '
        'mobcol
        '
        Me.mobcol.Text = "Mobile"
        Me.mobcol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mobcol.Width = 100
        '
        'lastDateCol
        '
        Me.lastDateCol.Text = "Last Serv"
        Me.lastDateCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lastDateCol.Width = 80
        '
        'contDateCol
        '
        Me.contDateCol.Text = "Contact"
        Me.contDateCol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.contDateCol.Width = 80
        '
        'contactCol
        '
        Me.contactCol.Text = "Contact Name"
        Me.contactCol.Width = 150
        '
        'addressCol
        '
        Me.addressCol.Text = "Address"
        Me.addressCol.Width = 500
        '
        'Postcol
        '
        Me.Postcol.Text = "PostCode"
        Me.Postcol.Width = 80
        '
        'Sparecol
        '
        Me.Sparecol.Text = "Spare"
        Me.Sparecol.Width = 120
        '
        'codecol
        '
        Me.codecol.Text = "Code"
        Me.codecol.Width = 120
        '
        'Colnumber
        '
        Me.Colnumber.Text = "Line No."
        Me.Colnumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'howToLabel
        '
        Me.howToLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.howToLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.howToLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.howToLabel.ForeColor = System.Drawing.Color.Firebrick
        Me.howToLabel.Image = CType(resources.GetObject("howToLabel.Image"), System.Drawing.Image)
        Me.howToLabel.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.howToLabel.Location = New System.Drawing.Point(92, 387)
        Me.howToLabel.Name = "howToLabel"
        Me.howToLabel.Size = New System.Drawing.Size(190, 169)
        Me.howToLabel.TabIndex = 82
        Me.howToLabel.Text = vbCrLf & "No Services found " & vbCrLf & "or were Requested" & vbCrLf & "Press 1 of the 2" & vbCrLf & "Button" & _
    "s below" & vbCrLf & "To find Services Due!"
        Me.howToLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'openSBarBut
        '
        Me.openSBarBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.openSBarBut.BackColor = System.Drawing.Color.Transparent
        Me.openSBarBut.FlatAppearance.BorderSize = 0
        Me.openSBarBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.openSBarBut.Image = CType(resources.GetObject("openSBarBut.Image"), System.Drawing.Image)
        Me.openSBarBut.Location = New System.Drawing.Point(944, 263)
        Me.openSBarBut.Name = "openSBarBut"
        Me.openSBarBut.Size = New System.Drawing.Size(34, 34)
        Me.openSBarBut.TabIndex = 84
        Me.openSBarBut.TabStop = False
        Me.openSBarBut.UseVisualStyleBackColor = False
        '
        'scrollPanel
        '
        Me.scrollPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(221, Byte), Integer))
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
        Me.scrollPanel.Location = New System.Drawing.Point(951, 42)
        Me.scrollPanel.Name = "scrollPanel"
        Me.scrollPanel.Size = New System.Drawing.Size(53, 483)
        Me.scrollPanel.TabIndex = 83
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
        Me.LeftBut.Location = New System.Drawing.Point(0, 271)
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
        Me.PDnBut.Location = New System.Drawing.Point(0, 324)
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
        Me.DnBut.Location = New System.Drawing.Point(0, 377)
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
        Me.PBotBut.Location = New System.Drawing.Point(0, 430)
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
        'SerDueForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1004, 684)
        Me.ControlBox = False
        Me.Controls.Add(Me.openSBarBut)
        Me.Controls.Add(Me.howToLabel)
        Me.Controls.Add(Me.servList)
        Me.Controls.Add(Me.scrollPanel)
        Me.Controls.Add(Me.totalPanel)
        Me.Controls.Add(Me.butPanel)
        Me.Controls.Add(Me.botPanel)
        Me.Controls.Add(Me.toppanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SerDueForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "serdueform"
        Me.toppanel.ResumeLayout(False)
        Me.topbutpanel.ResumeLayout(False)
        Me.botPanel.ResumeLayout(False)
        Me.butPanel.ResumeLayout(False)
        Me.butPanel.PerformLayout()
        Me.totalPanel.ResumeLayout(False)
        Me.scrollPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents toppanel As System.Windows.Forms.Panel
    Friend WithEvents topbutpanel As System.Windows.Forms.Panel
    Friend WithEvents helpBut As System.Windows.Forms.Button
    Friend WithEvents tmaxbut As System.Windows.Forms.Button
    Friend WithEvents texitbut As System.Windows.Forms.Button
    Friend WithEvents Tminbut As System.Windows.Forms.Button
    Friend WithEvents findLabel As System.Windows.Forms.Label
    Friend WithEvents CountLabel As System.Windows.Forms.Label
    Friend WithEvents toplabel As System.Windows.Forms.Label
    Friend WithEvents botPanel As System.Windows.Forms.Panel
    Friend WithEvents Helpbox As System.Windows.Forms.Label
    Friend WithEvents butPanel As System.Windows.Forms.Panel
    Friend WithEvents ResetBut As System.Windows.Forms.Button
    Friend WithEvents copyBut As System.Windows.Forms.Button
    Friend WithEvents FindCk As System.Windows.Forms.CheckBox
    Friend WithEvents lastServOpt As System.Windows.Forms.RadioButton
    Friend WithEvents lastContactOpt As System.Windows.Forms.RadioButton
    Friend WithEvents allBut As System.Windows.Forms.Button
    Friend WithEvents printBut As System.Windows.Forms.Button
    Friend WithEvents ByTermBut As System.Windows.Forms.Button
    Friend WithEvents lastBut As System.Windows.Forms.Button
    Friend WithEvents ExitBut As System.Windows.Forms.Button
    Friend WithEvents totalPanel As System.Windows.Forms.Panel
    Friend WithEvents servList As System.Windows.Forms.ListView
    Friend WithEvents dayscol As System.Windows.Forms.ColumnHeader
    Friend WithEvents termcol As System.Windows.Forms.ColumnHeader
    Friend WithEvents actcol As System.Windows.Forms.ColumnHeader
    Friend WithEvents NameCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents phonecol As System.Windows.Forms.ColumnHeader
    Friend WithEvents lastDateCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents contDateCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents mobcol As System.Windows.Forms.ColumnHeader
    Friend WithEvents contactCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents addressCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents custBut As System.Windows.Forms.Button
    Friend WithEvents refreshBut As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents howToLabel As System.Windows.Forms.Label
    Friend WithEvents openSBarBut As System.Windows.Forms.Button
    Friend WithEvents scrollPanel As System.Windows.Forms.Panel
    Friend WithEvents openBut As System.Windows.Forms.Button
    Friend WithEvents LeftBut As System.Windows.Forms.Button
    Friend WithEvents PDnBut As System.Windows.Forms.Button
    Friend WithEvents DnBut As System.Windows.Forms.Button
    Friend WithEvents RighBut As System.Windows.Forms.Button
    Friend WithEvents PUpBut As System.Windows.Forms.Button
    Friend WithEvents upBut As System.Windows.Forms.Button
    Friend WithEvents PBotBut As System.Windows.Forms.Button
    Friend WithEvents PTopBut As System.Windows.Forms.Button
    Friend WithEvents Postcol As System.Windows.Forms.ColumnHeader
    Friend WithEvents Sparecol As System.Windows.Forms.ColumnHeader
    Friend WithEvents codecol As System.Windows.Forms.ColumnHeader
    Friend WithEvents Colnumber As System.Windows.Forms.ColumnHeader
End Class
