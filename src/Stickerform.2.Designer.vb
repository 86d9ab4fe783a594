<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Stickerform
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Stickerform))
        Me.LeftpageBox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.pagealineBox = New System.Windows.Forms.TextBox()
        Me.NumColumnsBox = New System.Windows.Forms.TextBox()
        Me.VgapBox = New System.Windows.Forms.TextBox()
        Me.amountBox = New System.Windows.Forms.TextBox()
        Me.StartRowBox = New System.Windows.Forms.TextBox()
        Me.NameLabel = New System.Windows.Forms.Label()
        Me.PcodeLabel = New System.Windows.Forms.Label()
        Me.NoteLabel = New System.Windows.Forms.Label()
        Me.PagePanel = New System.Windows.Forms.Panel()
        Me.showboxCk = New System.Windows.Forms.CheckBox()
        Me.WidthBox = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.stickerPanel = New System.Windows.Forms.Panel()
        Me.addressLabel = New System.Windows.Forms.Label()
        Me.PcodeCk = New System.Windows.Forms.CheckBox()
        Me.NoteCk = New System.Windows.Forms.CheckBox()
        Me.NameUpDown = New System.Windows.Forms.NumericUpDown()
        Me.PcodeUpDown = New System.Windows.Forms.NumericUpDown()
        Me.NoteUpDown = New System.Windows.Forms.NumericUpDown()
        Me.NameCombo = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.PcodeCombo = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.NoteCombo = New System.Windows.Forms.ComboBox()
        Me.PcodeRightJustCk = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.fontTextBox = New System.Windows.Forms.Label()
        Me.fontbut = New System.Windows.Forms.Button()
        Me.AddressUpDown = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.AddressCombo = New System.Windows.Forms.ComboBox()
        Me.AddressCk = New System.Windows.Forms.CheckBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.RightMarginBox = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.leftMarginBox = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.nameck = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.NoteBox = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.texitbut = New System.Windows.Forms.Button()
        Me.clearBut = New System.Windows.Forms.Button()
        Me.loadlastsaveBut = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.helpbox = New System.Windows.Forms.Label()
        Me.topPanel = New System.Windows.Forms.Panel()
        Me.topbutpanel = New System.Windows.Forms.Panel()
        Me.helpBut = New System.Windows.Forms.Button()
        Me.tmaxbut = New System.Windows.Forms.Button()
        Me.Tminbut = New System.Windows.Forms.Button()
        Me.pendingLabel = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.SaveBut = New System.Windows.Forms.Button()
        Me.PrintBut = New System.Windows.Forms.Button()
        Me.AddToPrintBut = New System.Windows.Forms.Button()
        Me.newexitbut = New System.Windows.Forms.Button()
        Me.printersetupBut = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PagePanel.SuspendLayout()
        Me.stickerPanel.SuspendLayout()
        CType(Me.NameUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PcodeUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NoteUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.AddressUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.topPanel.SuspendLayout()
        Me.topbutpanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'LeftpageBox
        '
        Me.LeftpageBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LeftpageBox.Location = New System.Drawing.Point(21, 19)
        Me.LeftpageBox.MaxLength = 5
        Me.LeftpageBox.Name = "LeftpageBox"
        Me.LeftpageBox.Size = New System.Drawing.Size(36, 22)
        Me.LeftpageBox.TabIndex = 0
        Me.LeftpageBox.Tag = "Sets the Page Left margin for the 1st sticker on a rows."
        Me.LeftpageBox.Text = "0"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(66, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(343, 20)
        Me.Label2.TabIndex = 15
        Me.Label2.Tag = "Page left margin in [mm] to first sticker edge"
        Me.Label2.Text = "Page left margin in [mm]  to first sticker edge.  (-30 to 105 ) "
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(66, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(343, 20)
        Me.Label3.TabIndex = 16
        Me.Label3.Tag = "Top of Page Start Point"
        Me.Label3.Text = "Top Sticker page alignment in [mm] down Page. ( -30 to 30 )"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(66, 126)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(264, 20)
        Me.Label4.TabIndex = 17
        Me.Label4.Tag = "Number of Stickers across page 1 to 6"
        Me.Label4.Text = "No. of Stickers across page.  ( 1 to 6 )"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(66, 74)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(343, 20)
        Me.Label6.TabIndex = 19
        Me.Label6.Tag = "Vertical gap from the top of the sticker  to the top of the next Stickers in [mm]" & _
            "    ( 10 to 68 )"
        Me.Label6.Text = "Vertical gap from top to top of Stickers in [mm]  ( 10 to 68 )"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(510, 454)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(163, 22)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "Number of sticker to Print "
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(510, 493)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(125, 20)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "Start at row number"
        '
        'pagealineBox
        '
        Me.pagealineBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pagealineBox.Location = New System.Drawing.Point(21, 45)
        Me.pagealineBox.MaxLength = 5
        Me.pagealineBox.Name = "pagealineBox"
        Me.pagealineBox.Size = New System.Drawing.Size(36, 22)
        Me.pagealineBox.TabIndex = 1
        Me.pagealineBox.Tag = "Sets the Page Top margin for the 1st sticker rows."
        Me.pagealineBox.Text = "0"
        '
        'NumColumnsBox
        '
        Me.NumColumnsBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumColumnsBox.Location = New System.Drawing.Point(21, 123)
        Me.NumColumnsBox.MaxLength = 1
        Me.NumColumnsBox.Name = "NumColumnsBox"
        Me.NumColumnsBox.Size = New System.Drawing.Size(36, 22)
        Me.NumColumnsBox.TabIndex = 4
        Me.NumColumnsBox.Tag = "Sets the number of stickers across the sheet."
        Me.NumColumnsBox.Text = "2"
        '
        'VgapBox
        '
        Me.VgapBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VgapBox.Location = New System.Drawing.Point(21, 71)
        Me.VgapBox.MaxLength = 5
        Me.VgapBox.Name = "VgapBox"
        Me.VgapBox.Size = New System.Drawing.Size(36, 22)
        Me.VgapBox.TabIndex = 2
        Me.VgapBox.Tag = "Sets the height of a sticker from the top of 1 to the top of the next 1 down."
        '
        'amountBox
        '
        Me.amountBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.amountBox.Location = New System.Drawing.Point(470, 458)
        Me.amountBox.MaxLength = 3
        Me.amountBox.Name = "amountBox"
        Me.amountBox.Size = New System.Drawing.Size(36, 22)
        Me.amountBox.TabIndex = 0
        Me.amountBox.Tag = "Enter the number of each stickers to print for each Contact."
        Me.amountBox.Text = "1"
        '
        'StartRowBox
        '
        Me.StartRowBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartRowBox.Location = New System.Drawing.Point(470, 490)
        Me.StartRowBox.MaxLength = 2
        Me.StartRowBox.Name = "StartRowBox"
        Me.StartRowBox.Size = New System.Drawing.Size(36, 22)
        Me.StartRowBox.TabIndex = 1
        Me.StartRowBox.Tag = "Enter the row number to start the printing at, if Page has already been printed o" & _
            "n before. "
        Me.StartRowBox.Text = "1"
        '
        'NameLabel
        '
        Me.NameLabel.AutoSize = True
        Me.NameLabel.BackColor = System.Drawing.Color.Transparent
        Me.NameLabel.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameLabel.Location = New System.Drawing.Point(10, 6)
        Me.NameLabel.Name = "NameLabel"
        Me.NameLabel.Size = New System.Drawing.Size(126, 14)
        Me.NameLabel.TabIndex = 31
        Me.NameLabel.Text = "SAMPLE TRADING CO"
        '
        'PcodeLabel
        '
        Me.PcodeLabel.AutoSize = True
        Me.PcodeLabel.BackColor = System.Drawing.Color.Transparent
        Me.PcodeLabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PcodeLabel.Location = New System.Drawing.Point(133, 52)
        Me.PcodeLabel.Name = "PcodeLabel"
        Me.PcodeLabel.Size = New System.Drawing.Size(45, 19)
        Me.PcodeLabel.TabIndex = 32
        Me.PcodeLabel.Text = "0000"
        '
        'NoteLabel
        '
        Me.NoteLabel.AutoSize = True
        Me.NoteLabel.BackColor = System.Drawing.Color.Transparent
        Me.NoteLabel.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoteLabel.Location = New System.Drawing.Point(10, 78)
        Me.NoteLabel.Margin = New System.Windows.Forms.Padding(0)
        Me.NoteLabel.Name = "NoteLabel"
        Me.NoteLabel.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.NoteLabel.Size = New System.Drawing.Size(79, 19)
        Me.NoteLabel.TabIndex = 33
        Me.NoteLabel.Text = "Specal Note " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.NoteLabel.UseCompatibleTextRendering = True
        '
        'PagePanel
        '
        Me.PagePanel.BackColor = System.Drawing.Color.Transparent
        Me.PagePanel.Controls.Add(Me.showboxCk)
        Me.PagePanel.Controls.Add(Me.WidthBox)
        Me.PagePanel.Controls.Add(Me.Label13)
        Me.PagePanel.Controls.Add(Me.Label12)
        Me.PagePanel.Controls.Add(Me.VgapBox)
        Me.PagePanel.Controls.Add(Me.NumColumnsBox)
        Me.PagePanel.Controls.Add(Me.pagealineBox)
        Me.PagePanel.Controls.Add(Me.Label6)
        Me.PagePanel.Controls.Add(Me.Label4)
        Me.PagePanel.Controls.Add(Me.Label3)
        Me.PagePanel.Controls.Add(Me.Label2)
        Me.PagePanel.Controls.Add(Me.LeftpageBox)
        Me.PagePanel.Location = New System.Drawing.Point(21, 340)
        Me.PagePanel.Name = "PagePanel"
        Me.PagePanel.Size = New System.Drawing.Size(413, 175)
        Me.PagePanel.TabIndex = 8
        '
        'showboxCk
        '
        Me.showboxCk.AutoSize = True
        Me.showboxCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.showboxCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.showboxCk.Location = New System.Drawing.Point(23, 149)
        Me.showboxCk.Name = "showboxCk"
        Me.showboxCk.Size = New System.Drawing.Size(386, 19)
        Me.showboxCk.TabIndex = 5
        Me.showboxCk.Tag = "Draws boxies around stickers [ Used only to test stickers alignment   or   as cutt" & _
            "ing lines ]"
        Me.showboxCk.Text = "Dra&w boxies around stickers [ Used only to test stickers alignment ]"
        Me.showboxCk.UseVisualStyleBackColor = True
        '
        'WidthBox
        '
        Me.WidthBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WidthBox.Location = New System.Drawing.Point(21, 97)
        Me.WidthBox.MaxLength = 5
        Me.WidthBox.Name = "WidthBox"
        Me.WidthBox.Size = New System.Drawing.Size(36, 22)
        Me.WidthBox.TabIndex = 3
        Me.WidthBox.Tag = "Sets the width of a sticker from the start of 1 to the start of the next 1 across" & _
            ". Use Margin settings to adjust for any gaps between  stickers."
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(66, 100)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(331, 20)
        Me.Label13.TabIndex = 27
        Me.Label13.Text = "Sticker width or from start to start in [mm]  ( 20 to 105 )"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label12.Location = New System.Drawing.Point(90, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(220, 20)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "Page Layout && Stickers Size."
        '
        'stickerPanel
        '
        Me.stickerPanel.BackColor = System.Drawing.Color.White
        Me.stickerPanel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.stickerPanel.Controls.Add(Me.PcodeLabel)
        Me.stickerPanel.Controls.Add(Me.NameLabel)
        Me.stickerPanel.Controls.Add(Me.addressLabel)
        Me.stickerPanel.Controls.Add(Me.NoteLabel)
        Me.stickerPanel.Location = New System.Drawing.Point(21, 58)
        Me.stickerPanel.Name = "stickerPanel"
        Me.stickerPanel.Size = New System.Drawing.Size(330, 158)
        Me.stickerPanel.TabIndex = 35
        '
        'addressLabel
        '
        Me.addressLabel.AutoSize = True
        Me.addressLabel.BackColor = System.Drawing.Color.Transparent
        Me.addressLabel.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.addressLabel.Location = New System.Drawing.Point(18, 25)
        Me.addressLabel.Name = "addressLabel"
        Me.addressLabel.Size = New System.Drawing.Size(97, 46)
        Me.addressLabel.TabIndex = 40
        Me.addressLabel.Text = "Contact Name" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "10 Address Street" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "City And State"
        Me.addressLabel.UseCompatibleTextRendering = True
        '
        'PcodeCk
        '
        Me.PcodeCk.AutoSize = True
        Me.PcodeCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PcodeCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PcodeCk.Location = New System.Drawing.Point(24, 182)
        Me.PcodeCk.Name = "PcodeCk"
        Me.PcodeCk.Size = New System.Drawing.Size(176, 19)
        Me.PcodeCk.TabIndex = 9
        Me.PcodeCk.Tag = "Tick to hide the Post Code so it will not show Separately on the stickers, But wi" & _
            "ll be included in Address Text. "
        Me.PcodeCk.Text = "&Reattach Post Code . . . . . . ."
        Me.PcodeCk.UseVisualStyleBackColor = True
        '
        'NoteCk
        '
        Me.NoteCk.AutoSize = True
        Me.NoteCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoteCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.NoteCk.Location = New System.Drawing.Point(24, 234)
        Me.NoteCk.Name = "NoteCk"
        Me.NoteCk.Size = New System.Drawing.Size(149, 19)
        Me.NoteCk.TabIndex = 13
        Me.NoteCk.Tag = "Tick to hide the Special Note so it will not show on the stickers."
        Me.NoteCk.Text = "Hide Special &Note . . . ."
        Me.NoteCk.UseVisualStyleBackColor = True
        '
        'NameUpDown
        '
        Me.NameUpDown.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.NameUpDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameUpDown.Location = New System.Drawing.Point(168, 96)
        Me.NameUpDown.Name = "NameUpDown"
        Me.NameUpDown.Size = New System.Drawing.Size(20, 31)
        Me.NameUpDown.TabIndex = 4
        Me.NameUpDown.Tag = "Use the arrow buttons to adjust the height of the business name on the sticker."
        Me.NameUpDown.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        '
        'PcodeUpDown
        '
        Me.PcodeUpDown.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.PcodeUpDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PcodeUpDown.Location = New System.Drawing.Point(168, 185)
        Me.PcodeUpDown.Name = "PcodeUpDown"
        Me.PcodeUpDown.Size = New System.Drawing.Size(20, 31)
        Me.PcodeUpDown.TabIndex = 11
        Me.PcodeUpDown.Tag = "Use the arrow buttons to adjust the height of the Post code on the sticker."
        Me.PcodeUpDown.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        '
        'NoteUpDown
        '
        Me.NoteUpDown.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.NoteUpDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoteUpDown.Location = New System.Drawing.Point(168, 228)
        Me.NoteUpDown.Name = "NoteUpDown"
        Me.NoteUpDown.Size = New System.Drawing.Size(20, 31)
        Me.NoteUpDown.TabIndex = 14
        Me.NoteUpDown.Tag = "Use the arrow buttons to adjust the height of the Special Note on the sticker."
        Me.NoteUpDown.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        '
        'NameCombo
        '
        Me.NameCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NameCombo.FormattingEnabled = True
        Me.NameCombo.Items.AddRange(New Object() {"6", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "28", "36", "48", "72"})
        Me.NameCombo.Location = New System.Drawing.Point(255, 99)
        Me.NameCombo.Name = "NameCombo"
        Me.NameCombo.Size = New System.Drawing.Size(39, 24)
        Me.NameCombo.TabIndex = 5
        Me.NameCombo.Tag = "Sets the font size for the Business Name text."
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(167, 92)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(84, 36)
        Me.Label15.TabIndex = 46
        Me.Label15.Tag = "Use the arrow buttons to adjust the height of the business name on the sticker."
        Me.Label15.Text = "Font Size"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(168, 182)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(85, 36)
        Me.Label16.TabIndex = 48
        Me.Label16.Tag = "Use the arrow buttons to adjust the height of the Post code on the sticker."
        Me.Label16.Text = "Font Size"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PcodeCombo
        '
        Me.PcodeCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PcodeCombo.FormattingEnabled = True
        Me.PcodeCombo.Items.AddRange(New Object() {"6", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "28", "36", "48", "72"})
        Me.PcodeCombo.Location = New System.Drawing.Point(255, 188)
        Me.PcodeCombo.Name = "PcodeCombo"
        Me.PcodeCombo.Size = New System.Drawing.Size(39, 24)
        Me.PcodeCombo.TabIndex = 12
        Me.PcodeCombo.Tag = "Sets the font size for the Post Code text."
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(164, 225)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(89, 36)
        Me.Label17.TabIndex = 50
        Me.Label17.Tag = "Use the arrow buttons to adjust the height of the Note on the sticker."
        Me.Label17.Text = "Font Size"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NoteCombo
        '
        Me.NoteCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoteCombo.FormattingEnabled = True
        Me.NoteCombo.Items.AddRange(New Object() {"6", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "28", "36", "48", "72"})
        Me.NoteCombo.Location = New System.Drawing.Point(255, 232)
        Me.NoteCombo.Name = "NoteCombo"
        Me.NoteCombo.Size = New System.Drawing.Size(39, 24)
        Me.NoteCombo.TabIndex = 15
        Me.NoteCombo.Tag = "Sets the font size for the Special Note text."
        '
        'PcodeRightJustCk
        '
        Me.PcodeRightJustCk.AutoSize = True
        Me.PcodeRightJustCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PcodeRightJustCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PcodeRightJustCk.Location = New System.Drawing.Point(24, 200)
        Me.PcodeRightJustCk.Name = "PcodeRightJustCk"
        Me.PcodeRightJustCk.Size = New System.Drawing.Size(150, 19)
        Me.PcodeRightJustCk.TabIndex = 10
        Me.PcodeRightJustCk.Tag = "Tick to aline the Post Code to the right side of the sticker. (gives more room if" & _
            " sticker is wide)"
        Me.PcodeRightJustCk.Text = "Right Ali&gn Post Code  "
        Me.PcodeRightJustCk.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.fontTextBox)
        Me.Panel1.Controls.Add(Me.fontbut)
        Me.Panel1.Controls.Add(Me.AddressUpDown)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.AddressCombo)
        Me.Panel1.Controls.Add(Me.AddressCk)
        Me.Panel1.Controls.Add(Me.NoteUpDown)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.NameUpDown)
        Me.Panel1.Controls.Add(Me.PcodeUpDown)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.RightMarginBox)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.leftMarginBox)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.NameCombo)
        Me.Panel1.Controls.Add(Me.PcodeCombo)
        Me.Panel1.Controls.Add(Me.NoteCombo)
        Me.Panel1.Controls.Add(Me.PcodeRightJustCk)
        Me.Panel1.Controls.Add(Me.NoteCk)
        Me.Panel1.Controls.Add(Me.PcodeCk)
        Me.Panel1.Controls.Add(Me.nameck)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel1.Location = New System.Drawing.Point(449, 58)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(322, 364)
        Me.Panel1.TabIndex = 9
        '
        'fontTextBox
        '
        Me.fontTextBox.BackColor = System.Drawing.Color.Cornsilk
        Me.fontTextBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.fontTextBox.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fontTextBox.Location = New System.Drawing.Point(23, 65)
        Me.fontTextBox.Name = "fontTextBox"
        Me.fontTextBox.Size = New System.Drawing.Size(201, 23)
        Me.fontTextBox.TabIndex = 2
        Me.fontTextBox.Tag = "Name of the default Font."
        Me.fontTextBox.Text = "Times new Roman"
        Me.fontTextBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'fontbut
        '
        Me.fontbut.Location = New System.Drawing.Point(224, 64)
        Me.fontbut.Name = "fontbut"
        Me.fontbut.Size = New System.Drawing.Size(77, 25)
        Me.fontbut.TabIndex = 66
        Me.fontbut.Tag = "Click to change the font on the stickers. "
        Me.fontbut.Text = "&Font Change"
        Me.fontbut.UseVisualStyleBackColor = True
        '
        'AddressUpDown
        '
        Me.AddressUpDown.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.AddressUpDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddressUpDown.Location = New System.Drawing.Point(168, 140)
        Me.AddressUpDown.Name = "AddressUpDown"
        Me.AddressUpDown.Size = New System.Drawing.Size(20, 31)
        Me.AddressUpDown.TabIndex = 7
        Me.AddressUpDown.Tag = "Use the arrow buttons to adjust the height of theAddress on the sticker."
        Me.AddressUpDown.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(165, 136)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 36)
        Me.Label1.TabIndex = 62
        Me.Label1.Tag = "Use the arrow buttons to adjust the height of the Address on the sticker."
        Me.Label1.Text = "Font Size"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AddressCombo
        '
        Me.AddressCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddressCombo.FormattingEnabled = True
        Me.AddressCombo.Items.AddRange(New Object() {"6", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "28", "36", "48", "72"})
        Me.AddressCombo.Location = New System.Drawing.Point(255, 143)
        Me.AddressCombo.Name = "AddressCombo"
        Me.AddressCombo.Size = New System.Drawing.Size(39, 24)
        Me.AddressCombo.TabIndex = 8
        Me.AddressCombo.Tag = "Sets the font size for the Address text."
        '
        'AddressCk
        '
        Me.AddressCk.AutoSize = True
        Me.AddressCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddressCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AddressCk.Location = New System.Drawing.Point(24, 145)
        Me.AddressCk.Name = "AddressCk"
        Me.AddressCk.Size = New System.Drawing.Size(146, 19)
        Me.AddressCk.TabIndex = 6
        Me.AddressCk.Tag = "Tick to hide the Address so it will not show on the stickers."
        Me.AddressCk.Text = "&Hide Address Details ."
        Me.AddressCk.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(23, 266)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(246, 15)
        Me.Label18.TabIndex = 22
        Me.Label18.Text = "Text for Special note on each sticker to print "
        '
        'RightMarginBox
        '
        Me.RightMarginBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RightMarginBox.Location = New System.Drawing.Point(163, 34)
        Me.RightMarginBox.MaxLength = 3
        Me.RightMarginBox.Name = "RightMarginBox"
        Me.RightMarginBox.Size = New System.Drawing.Size(36, 22)
        Me.RightMarginBox.TabIndex = 1
        Me.RightMarginBox.Tag = "Sets the Right margin for the Price on the sticker if aline right is selected. "
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(203, 37)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(109, 15)
        Me.Label25.TabIndex = 58
        Me.Label25.Text = "Right margin [mm]"
        '
        'leftMarginBox
        '
        Me.leftMarginBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.leftMarginBox.Location = New System.Drawing.Point(21, 34)
        Me.leftMarginBox.MaxLength = 3
        Me.leftMarginBox.Name = "leftMarginBox"
        Me.leftMarginBox.Size = New System.Drawing.Size(36, 22)
        Me.leftMarginBox.TabIndex = 0
        Me.leftMarginBox.Tag = "Sets the Left margin for the text on the sticker. "
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(61, 37)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(100, 15)
        Me.Label24.TabIndex = 56
        Me.Label24.Text = "Left margin [mm]"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label10.Location = New System.Drawing.Point(75, 5)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(177, 16)
        Me.Label10.TabIndex = 54
        Me.Label10.Text = " Text on Sticker Layouts."
        '
        'nameck
        '
        Me.nameck.AutoSize = True
        Me.nameck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nameck.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.nameck.Location = New System.Drawing.Point(24, 102)
        Me.nameck.Name = "nameck"
        Me.nameck.Size = New System.Drawing.Size(148, 19)
        Me.nameck.TabIndex = 3
        Me.nameck.Tag = "Tick to hide the Business Name so it will not show on the stickers."
        Me.nameck.Text = "Hide &Business Name ."
        Me.nameck.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.DarkKhaki
        Me.Panel3.Controls.Add(Me.NoteBox)
        Me.Panel3.Location = New System.Drawing.Point(21, 286)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(280, 69)
        Me.Panel3.TabIndex = 67
        '
        'NoteBox
        '
        Me.NoteBox.AcceptsReturn = True
        Me.NoteBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoteBox.Location = New System.Drawing.Point(0, 1)
        Me.NoteBox.MaxLength = 100
        Me.NoteBox.Multiline = True
        Me.NoteBox.Name = "NoteBox"
        Me.NoteBox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.NoteBox.Size = New System.Drawing.Size(281, 67)
        Me.NoteBox.TabIndex = 16
        Me.NoteBox.Tag = "Enter a Special Note for Stickers.  Press enter for another line."
        Me.NoteBox.WordWrap = False
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(512, 468)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(155, 17)
        Me.Label23.TabIndex = 55
        Me.Label23.Text = "for each Contact selected. "
        '
        'texitbut
        '
        Me.texitbut.BackColor = System.Drawing.Color.Red
        Me.texitbut.BackgroundImage = My.Resources.Resources.butexit
        Me.texitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.texitbut.DialogResult = System.Windows.Forms.DialogResult.Cancel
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
        'clearBut
        '
        Me.clearBut.BackColor = System.Drawing.Color.Transparent
        Me.clearBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.clearBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGoldenrod
        Me.clearBut.FlatAppearance.BorderSize = 0
        Me.clearBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.clearBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.clearBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.clearBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clearBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.clearBut.Image = CType(resources.GetObject("clearBut.Image"), System.Drawing.Image)
        Me.clearBut.Location = New System.Drawing.Point(790, 362)
        Me.clearBut.Name = "clearBut"
        Me.clearBut.Size = New System.Drawing.Size(114, 70)
        Me.clearBut.TabIndex = 7
        Me.clearBut.Tag = "Click to Delete the print list buffer."
        Me.clearBut.Text = "Delete Print list Buffer"
        Me.clearBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.clearBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.clearBut.UseVisualStyleBackColor = False
        '
        'loadlastsaveBut
        '
        Me.loadlastsaveBut.BackColor = System.Drawing.Color.Transparent
        Me.loadlastsaveBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.loadlastsaveBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGoldenrod
        Me.loadlastsaveBut.FlatAppearance.BorderSize = 0
        Me.loadlastsaveBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.loadlastsaveBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.loadlastsaveBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.loadlastsaveBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.loadlastsaveBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.loadlastsaveBut.Image = CType(resources.GetObject("loadlastsaveBut.Image"), System.Drawing.Image)
        Me.loadlastsaveBut.Location = New System.Drawing.Point(790, 286)
        Me.loadlastsaveBut.Name = "loadlastsaveBut"
        Me.loadlastsaveBut.Size = New System.Drawing.Size(114, 70)
        Me.loadlastsaveBut.TabIndex = 6
        Me.loadlastsaveBut.Tag = "Click to Load Last Saved Settings "
        Me.loadlastsaveBut.Text = "&Load Last Saved Settings"
        Me.loadlastsaveBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.loadlastsaveBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.loadlastsaveBut.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.BackgroundImage = My.Resources.Resources.butbarB3
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.Controls.Add(Me.helpbox)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 536)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(916, 38)
        Me.Panel2.TabIndex = 56
        '
        'helpbox
        '
        Me.helpbox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.helpbox.BackColor = System.Drawing.Color.Transparent
        Me.helpbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpbox.ForeColor = System.Drawing.Color.Indigo
        Me.helpbox.Location = New System.Drawing.Point(12, 10)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Size = New System.Drawing.Size(892, 18)
        Me.helpbox.TabIndex = 1
        Me.helpbox.Tag = "Sample Trading Co  0400000000    info@sampletrading.example"
        Me.helpbox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'topPanel
        '
        Me.topPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.topPanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.topPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.topPanel.Controls.Add(Me.topbutpanel)
        Me.topPanel.Controls.Add(Me.pendingLabel)
        Me.topPanel.Controls.Add(Me.Label26)
        Me.topPanel.Controls.Add(Me.Label11)
        Me.topPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.topPanel.ForeColor = System.Drawing.Color.Indigo
        Me.topPanel.Location = New System.Drawing.Point(0, 0)
        Me.topPanel.Name = "topPanel"
        Me.topPanel.Size = New System.Drawing.Size(916, 42)
        Me.topPanel.TabIndex = 10
        '
        'topbutpanel
        '
        Me.topbutpanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.topbutpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.topbutpanel.Controls.Add(Me.tmaxbut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.topbutpanel.Location = New System.Drawing.Point(791, 7)
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.Size = New System.Drawing.Size(113, 28)
        Me.topbutpanel.TabIndex = 60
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
        'pendingLabel
        '
        Me.pendingLabel.BackColor = System.Drawing.Color.White
        Me.pendingLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pendingLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pendingLabel.Location = New System.Drawing.Point(681, 8)
        Me.pendingLabel.Name = "pendingLabel"
        Me.pendingLabel.Size = New System.Drawing.Size(58, 25)
        Me.pendingLabel.TabIndex = 0
        Me.pendingLabel.Tag = "Sticker in the print list buffer."
        Me.pendingLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Indigo
        Me.Label26.Location = New System.Drawing.Point(431, 13)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(248, 16)
        Me.Label26.TabIndex = 61
        Me.Label26.Text = "Stickers In Print List Buffer Pending"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Indigo
        Me.Label11.Location = New System.Drawing.Point(9, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(340, 25)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = " Address Sticker Print Manager"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SaveBut
        '
        Me.SaveBut.BackColor = System.Drawing.Color.Transparent
        Me.SaveBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SaveBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGoldenrod
        Me.SaveBut.FlatAppearance.BorderSize = 0
        Me.SaveBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.SaveBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.SaveBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SaveBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SaveBut.Image = CType(resources.GetObject("SaveBut.Image"), System.Drawing.Image)
        Me.SaveBut.Location = New System.Drawing.Point(790, 210)
        Me.SaveBut.Name = "SaveBut"
        Me.SaveBut.Size = New System.Drawing.Size(114, 70)
        Me.SaveBut.TabIndex = 5
        Me.SaveBut.Tag = "Click to save the current settings in this window."
        Me.SaveBut.Text = "&Save Settings"
        Me.SaveBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.SaveBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.SaveBut.UseVisualStyleBackColor = False
        '
        'PrintBut
        '
        Me.PrintBut.BackColor = System.Drawing.Color.Transparent
        Me.PrintBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PrintBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGoldenrod
        Me.PrintBut.FlatAppearance.BorderSize = 0
        Me.PrintBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.PrintBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.PrintBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PrintBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PrintBut.Image = CType(resources.GetObject("PrintBut.Image"), System.Drawing.Image)
        Me.PrintBut.Location = New System.Drawing.Point(790, 439)
        Me.PrintBut.Name = "PrintBut"
        Me.PrintBut.Size = New System.Drawing.Size(114, 86)
        Me.PrintBut.TabIndex = 3
        Me.PrintBut.Tag = "Click to Print Stickers in the print list buffer."
        Me.PrintBut.Text = "&Print Stickers In Print List"
        Me.PrintBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PrintBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PrintBut.UseVisualStyleBackColor = False
        '
        'AddToPrintBut
        '
        Me.AddToPrintBut.BackColor = System.Drawing.Color.Transparent
        Me.AddToPrintBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AddToPrintBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGoldenrod
        Me.AddToPrintBut.FlatAppearance.BorderSize = 0
        Me.AddToPrintBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.AddToPrintBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.AddToPrintBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AddToPrintBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddToPrintBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AddToPrintBut.Image = CType(resources.GetObject("AddToPrintBut.Image"), System.Drawing.Image)
        Me.AddToPrintBut.Location = New System.Drawing.Point(664, 439)
        Me.AddToPrintBut.Name = "AddToPrintBut"
        Me.AddToPrintBut.Size = New System.Drawing.Size(114, 86)
        Me.AddToPrintBut.TabIndex = 2
        Me.AddToPrintBut.Tag = "Click to Add selected Names from the Contacts list, multiplied by the number of C" & _
            "opies of each selected, to a print list buffer. "
        Me.AddToPrintBut.Text = "&Add Selected Names To Print List Buffer "
        Me.AddToPrintBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.AddToPrintBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.AddToPrintBut.UseVisualStyleBackColor = False
        '
        'newexitbut
        '
        Me.newexitbut.BackColor = System.Drawing.Color.Transparent
        Me.newexitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.newexitbut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGoldenrod
        Me.newexitbut.FlatAppearance.BorderSize = 0
        Me.newexitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.newexitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.newexitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.newexitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.newexitbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.newexitbut.Image = CType(resources.GetObject("newexitbut.Image"), System.Drawing.Image)
        Me.newexitbut.Location = New System.Drawing.Point(790, 58)
        Me.newexitbut.Name = "newexitbut"
        Me.newexitbut.Size = New System.Drawing.Size(114, 70)
        Me.newexitbut.TabIndex = 4
        Me.newexitbut.Tag = "Click to return to parts list."
        Me.newexitbut.Text = "E&xit"
        Me.newexitbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.newexitbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.newexitbut.UseVisualStyleBackColor = False
        '
        'printersetupBut
        '
        Me.printersetupBut.BackColor = System.Drawing.Color.Transparent
        Me.printersetupBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.printersetupBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGoldenrod
        Me.printersetupBut.FlatAppearance.BorderSize = 0
        Me.printersetupBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.printersetupBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.printersetupBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.printersetupBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.printersetupBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.printersetupBut.Image = CType(resources.GetObject("printersetupBut.Image"), System.Drawing.Image)
        Me.printersetupBut.Location = New System.Drawing.Point(790, 134)
        Me.printersetupBut.Name = "printersetupBut"
        Me.printersetupBut.Size = New System.Drawing.Size(114, 70)
        Me.printersetupBut.TabIndex = 59
        Me.printersetupBut.Tag = "Click to Set and Save Sticker Printer ==>"
        Me.printersetupBut.Text = "Sticker Printer Settings"
        Me.printersetupBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.printersetupBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.printersetupBut.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label5.Location = New System.Drawing.Point(474, 435)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(139, 16)
        Me.Label5.TabIndex = 60
        Me.Label5.Text = "Add To Print List ->"
        '
        'Stickerform
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CancelButton = Me.texitbut
        Me.ClientSize = New System.Drawing.Size(916, 574)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.printersetupBut)
        Me.Controls.Add(Me.clearBut)
        Me.Controls.Add(Me.loadlastsaveBut)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.topPanel)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.SaveBut)
        Me.Controls.Add(Me.PrintBut)
        Me.Controls.Add(Me.AddToPrintBut)
        Me.Controls.Add(Me.newexitbut)
        Me.Controls.Add(Me.stickerPanel)
        Me.Controls.Add(Me.amountBox)
        Me.Controls.Add(Me.StartRowBox)
        Me.Controls.Add(Me.PagePanel)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(934, 608)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(200, 200)
        Me.Name = "Stickerform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "934, 608"
        Me.PagePanel.ResumeLayout(False)
        Me.PagePanel.PerformLayout()
        Me.stickerPanel.ResumeLayout(False)
        Me.stickerPanel.PerformLayout()
        CType(Me.NameUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PcodeUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NoteUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.AddressUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.topPanel.ResumeLayout(False)
        Me.topPanel.PerformLayout()
        Me.topbutpanel.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
