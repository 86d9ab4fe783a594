<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class utilform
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(utilform))
        Me.PrintPanel = New System.Windows.Forms.Panel()
        Me.StickBut = New System.Windows.Forms.Button()
        Me.stkSetupBut = New System.Windows.Forms.Button()
        Me.PViewBut = New System.Windows.Forms.Button()
        Me.PickBut = New System.Windows.Forms.Button()
        Me.BackexportBut = New System.Windows.Forms.Button()
        Me.delivBut = New System.Windows.Forms.Button()
        Me.condBut = New System.Windows.Forms.Button()
        Me.viewbut = New System.Windows.Forms.Button()
        Me.Printtobut = New System.Windows.Forms.Button()
        Me.Exportbut = New System.Windows.Forms.Button()
        Me.Printbut = New System.Windows.Forms.Button()
        Me.PExitbut = New System.Windows.Forms.Button()
        Me.condPrintbut = New System.Windows.Forms.Button()
        Me.formatPanel = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Htmlbut = New System.Windows.Forms.Button()
        Me.Jpegbut = New System.Windows.Forms.Button()
        Me.EXCELbut = New System.Windows.Forms.Button()
        Me.pdfbut = New System.Windows.Forms.Button()
        Me.fExitbut = New System.Windows.Forms.Button()
        Me.DocBut = New System.Windows.Forms.Button()
        Me.inputPanel = New System.Windows.Forms.Panel()
        Me.TextBox = New System.Windows.Forms.TextBox()
        Me.InputLabel = New System.Windows.Forms.Label()
        Me.okBut = New System.Windows.Forms.Button()
        Me.canBut = New System.Windows.Forms.Button()
        Me.NoteLabel = New System.Windows.Forms.Label()
        Me.allBut = New System.Windows.Forms.Button()
        Me.PickPanel = New System.Windows.Forms.Panel()
        Me.MakePdfBut = New System.Windows.Forms.Button()
        Me.BulkPDFBut = New System.Windows.Forms.Button()
        Me.defConBut = New System.Windows.Forms.Button()
        Me.defBut = New System.Windows.Forms.Button()
        Me.ShowCk = New System.Windows.Forms.CheckBox()
        Me.folderCk = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.EmPdfBut = New System.Windows.Forms.Button()
        Me.EmPdfConBut = New System.Windows.Forms.Button()
        Me.xmlBut = New System.Windows.Forms.Button()
        Me.EmHtmlBut = New System.Windows.Forms.Button()
        Me.EmExit = New System.Windows.Forms.Button()
        Me.EmHtmlConBut = New System.Windows.Forms.Button()
        Me.OPTpanel = New System.Windows.Forms.Panel()
        Me.formOpt = New System.Windows.Forms.RadioButton()
        Me.PickOPT = New System.Windows.Forms.RadioButton()
        Me.DeliveryOpt = New System.Windows.Forms.RadioButton()
        Me.PrintPanel.SuspendLayout()
        Me.formatPanel.SuspendLayout()
        Me.inputPanel.SuspendLayout()
        Me.PickPanel.SuspendLayout()
        Me.OPTpanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'PrintPanel
        '
        Me.PrintPanel.BackColor = System.Drawing.Color.Gray
        Me.PrintPanel.BackgroundImage = CType(resources.GetObject("PrintPanel.BackgroundImage"), System.Drawing.Image)
        Me.PrintPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PrintPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PrintPanel.Controls.Add(Me.StickBut)
        Me.PrintPanel.Controls.Add(Me.stkSetupBut)
        Me.PrintPanel.Controls.Add(Me.PViewBut)
        Me.PrintPanel.Controls.Add(Me.PickBut)
        Me.PrintPanel.Controls.Add(Me.BackexportBut)
        Me.PrintPanel.Controls.Add(Me.delivBut)
        Me.PrintPanel.Controls.Add(Me.condBut)
        Me.PrintPanel.Controls.Add(Me.viewbut)
        Me.PrintPanel.Controls.Add(Me.Printtobut)
        Me.PrintPanel.Controls.Add(Me.Exportbut)
        Me.PrintPanel.Controls.Add(Me.Printbut)
        Me.PrintPanel.Controls.Add(Me.PExitbut)
        Me.PrintPanel.Controls.Add(Me.condPrintbut)
        Me.PrintPanel.Location = New System.Drawing.Point(245, 0)
        Me.PrintPanel.Name = "PrintPanel"
        Me.PrintPanel.Size = New System.Drawing.Size(239, 298)
        Me.PrintPanel.TabIndex = 12
        Me.PrintPanel.Visible = False
        '
        'StickBut
        '
        Me.StickBut.BackColor = System.Drawing.Color.LightGray
        Me.StickBut.BackgroundImage = CType(resources.GetObject("StickBut.BackgroundImage"), System.Drawing.Image)
        Me.StickBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.StickBut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.StickBut.FlatAppearance.BorderSize = 0
        Me.StickBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.StickBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.StickBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.StickBut.Location = New System.Drawing.Point(124, 192)
        Me.StickBut.Name = "StickBut"
        Me.StickBut.Size = New System.Drawing.Size(87, 41)
        Me.StickBut.TabIndex = 21
        Me.StickBut.Tag = "Click to View printout before Printing."
        Me.StickBut.Text = "QUICK MAIL STIC&KER"
        Me.StickBut.UseVisualStyleBackColor = False
        Me.StickBut.Visible = False
        '
        'stkSetupBut
        '
        Me.stkSetupBut.BackColor = System.Drawing.Color.LightGray
        Me.stkSetupBut.BackgroundImage = CType(resources.GetObject("stkSetupBut.BackgroundImage"), System.Drawing.Image)
        Me.stkSetupBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.stkSetupBut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.stkSetupBut.FlatAppearance.BorderSize = 0
        Me.stkSetupBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.stkSetupBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.stkSetupBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.stkSetupBut.Location = New System.Drawing.Point(25, 192)
        Me.stkSetupBut.Name = "stkSetupBut"
        Me.stkSetupBut.Size = New System.Drawing.Size(87, 41)
        Me.stkSetupBut.TabIndex = 20
        Me.stkSetupBut.Tag = "Click to View printout before Printing."
        Me.stkSetupBut.Text = "STICKER SET&UP"
        Me.stkSetupBut.UseVisualStyleBackColor = False
        Me.stkSetupBut.Visible = False
        '
        'PViewBut
        '
        Me.PViewBut.BackColor = System.Drawing.Color.LightGray
        Me.PViewBut.BackgroundImage = CType(resources.GetObject("PViewBut.BackgroundImage"), System.Drawing.Image)
        Me.PViewBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PViewBut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.PViewBut.FlatAppearance.BorderSize = 0
        Me.PViewBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.PViewBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.PViewBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PViewBut.Location = New System.Drawing.Point(124, 147)
        Me.PViewBut.Name = "PViewBut"
        Me.PViewBut.Size = New System.Drawing.Size(87, 41)
        Me.PViewBut.TabIndex = 19
        Me.PViewBut.Tag = "Click to Print Invoice Pick List"
        Me.PViewBut.Text = "PICK VIE&W"
        Me.PViewBut.UseVisualStyleBackColor = False
        Me.PViewBut.Visible = False
        '
        'PickBut
        '
        Me.PickBut.BackColor = System.Drawing.Color.LightGray
        Me.PickBut.BackgroundImage = CType(resources.GetObject("PickBut.BackgroundImage"), System.Drawing.Image)
        Me.PickBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PickBut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.PickBut.FlatAppearance.BorderSize = 0
        Me.PickBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.PickBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.PickBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PickBut.Location = New System.Drawing.Point(25, 147)
        Me.PickBut.Name = "PickBut"
        Me.PickBut.Size = New System.Drawing.Size(87, 41)
        Me.PickBut.TabIndex = 18
        Me.PickBut.Tag = "Click to Print Invoice Pick List"
        Me.PickBut.Text = "PIC&K SLIP"
        Me.PickBut.UseVisualStyleBackColor = False
        Me.PickBut.Visible = False
        '
        'BackexportBut
        '
        Me.BackexportBut.BackColor = System.Drawing.Color.LightGray
        Me.BackexportBut.BackgroundImage = CType(resources.GetObject("BackexportBut.BackgroundImage"), System.Drawing.Image)
        Me.BackexportBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BackexportBut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.BackexportBut.FlatAppearance.BorderSize = 0
        Me.BackexportBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.BackexportBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.BackexportBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BackexportBut.Location = New System.Drawing.Point(124, 102)
        Me.BackexportBut.Name = "BackexportBut"
        Me.BackexportBut.Size = New System.Drawing.Size(87, 41)
        Me.BackexportBut.TabIndex = 17
        Me.BackexportBut.Tag = "Click to Export Back Page Print Out."
        Me.BackexportBut.Text = "BACK PAGE EXP&ORT"
        Me.BackexportBut.UseVisualStyleBackColor = False
        Me.BackexportBut.Visible = False
        '
        'delivBut
        '
        Me.delivBut.BackColor = System.Drawing.Color.LightGray
        Me.delivBut.BackgroundImage = CType(resources.GetObject("delivBut.BackgroundImage"), System.Drawing.Image)
        Me.delivBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.delivBut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.delivBut.FlatAppearance.BorderSize = 0
        Me.delivBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.delivBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.delivBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.delivBut.Location = New System.Drawing.Point(124, 238)
        Me.delivBut.Name = "delivBut"
        Me.delivBut.Size = New System.Drawing.Size(87, 41)
        Me.delivBut.TabIndex = 16
        Me.delivBut.Tag = "Click to View printout before Printing."
        Me.delivBut.Text = "&DELIVERY"
        Me.delivBut.UseVisualStyleBackColor = False
        Me.delivBut.Visible = False
        '
        'condBut
        '
        Me.condBut.BackColor = System.Drawing.Color.LightGray
        Me.condBut.BackgroundImage = CType(resources.GetObject("condBut.BackgroundImage"), System.Drawing.Image)
        Me.condBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.condBut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.condBut.FlatAppearance.BorderSize = 0
        Me.condBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.condBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.condBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.condBut.Location = New System.Drawing.Point(124, 57)
        Me.condBut.Name = "condBut"
        Me.condBut.Size = New System.Drawing.Size(87, 41)
        Me.condBut.TabIndex = 15
        Me.condBut.Tag = "Click to printout Invoice Back Of Page Conditions."
        Me.condBut.Text = "BACK PAGE &CONDITIONS"
        Me.condBut.UseVisualStyleBackColor = False
        Me.condBut.Visible = False
        '
        'viewbut
        '
        Me.viewbut.BackColor = System.Drawing.Color.LightGray
        Me.viewbut.BackgroundImage = CType(resources.GetObject("viewbut.BackgroundImage"), System.Drawing.Image)
        Me.viewbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.viewbut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.viewbut.FlatAppearance.BorderSize = 0
        Me.viewbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.viewbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.viewbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.viewbut.Location = New System.Drawing.Point(26, 123)
        Me.viewbut.Name = "viewbut"
        Me.viewbut.Size = New System.Drawing.Size(87, 41)
        Me.viewbut.TabIndex = 14
        Me.viewbut.Tag = "Click to View printout before Printing."
        Me.viewbut.Text = "&VIEW"
        Me.viewbut.UseVisualStyleBackColor = False
        Me.viewbut.Visible = False
        '
        'Printtobut
        '
        Me.Printtobut.BackColor = System.Drawing.Color.LightGray
        Me.Printtobut.BackgroundImage = CType(resources.GetObject("Printtobut.BackgroundImage"), System.Drawing.Image)
        Me.Printtobut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Printtobut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Printtobut.FlatAppearance.BorderSize = 0
        Me.Printtobut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.Printtobut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.Printtobut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Printtobut.Location = New System.Drawing.Point(25, 57)
        Me.Printtobut.Name = "Printtobut"
        Me.Printtobut.Size = New System.Drawing.Size(87, 41)
        Me.Printtobut.TabIndex = 2
        Me.Printtobut.Tag = "Click to print to another printer or devise or fax devise"
        Me.Printtobut.Text = "&SETUP PRINTER"
        Me.Printtobut.UseVisualStyleBackColor = False
        '
        'Exportbut
        '
        Me.Exportbut.BackColor = System.Drawing.Color.LightGray
        Me.Exportbut.BackgroundImage = CType(resources.GetObject("Exportbut.BackgroundImage"), System.Drawing.Image)
        Me.Exportbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Exportbut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Exportbut.FlatAppearance.BorderSize = 0
        Me.Exportbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.Exportbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.Exportbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Exportbut.Location = New System.Drawing.Point(25, 102)
        Me.Exportbut.Name = "Exportbut"
        Me.Exportbut.Size = New System.Drawing.Size(87, 41)
        Me.Exportbut.TabIndex = 4
        Me.Exportbut.Tag = "Click to export to pdf, html, word, jpeg and excel"
        Me.Exportbut.Text = "&EXPORT"
        Me.Exportbut.UseVisualStyleBackColor = False
        '
        'Printbut
        '
        Me.Printbut.BackColor = System.Drawing.Color.LightGray
        Me.Printbut.BackgroundImage = CType(resources.GetObject("Printbut.BackgroundImage"), System.Drawing.Image)
        Me.Printbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Printbut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Printbut.FlatAppearance.BorderSize = 0
        Me.Printbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.Printbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.Printbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Printbut.Location = New System.Drawing.Point(25, 12)
        Me.Printbut.Name = "Printbut"
        Me.Printbut.Size = New System.Drawing.Size(87, 41)
        Me.Printbut.TabIndex = 0
        Me.Printbut.Tag = "Click to print directly to the default printer"
        Me.Printbut.Text = "&PRINT"
        Me.Printbut.UseVisualStyleBackColor = False
        '
        'PExitbut
        '
        Me.PExitbut.BackColor = System.Drawing.Color.LightGray
        Me.PExitbut.BackgroundImage = CType(resources.GetObject("PExitbut.BackgroundImage"), System.Drawing.Image)
        Me.PExitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PExitbut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.PExitbut.FlatAppearance.BorderSize = 0
        Me.PExitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.PExitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.PExitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PExitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PExitbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PExitbut.Location = New System.Drawing.Point(25, 238)
        Me.PExitbut.Name = "PExitbut"
        Me.PExitbut.Size = New System.Drawing.Size(87, 41)
        Me.PExitbut.TabIndex = 5
        Me.PExitbut.Tag = "Exit the print job."
        Me.PExitbut.Text = "E&XIT"
        Me.PExitbut.UseVisualStyleBackColor = False
        '
        'condPrintbut
        '
        Me.condPrintbut.BackColor = System.Drawing.Color.LightGray
        Me.condPrintbut.BackgroundImage = CType(resources.GetObject("condPrintbut.BackgroundImage"), System.Drawing.Image)
        Me.condPrintbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.condPrintbut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.condPrintbut.FlatAppearance.BorderSize = 0
        Me.condPrintbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.condPrintbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.condPrintbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.condPrintbut.Location = New System.Drawing.Point(124, 12)
        Me.condPrintbut.Name = "condPrintbut"
        Me.condPrintbut.Size = New System.Drawing.Size(87, 41)
        Me.condPrintbut.TabIndex = 1
        Me.condPrintbut.Tag = "Click to print list with less lines per transaction"
        Me.condPrintbut.Text = "PRINT &CONDENSED"
        Me.condPrintbut.UseVisualStyleBackColor = False
        Me.condPrintbut.Visible = False
        '
        'formatPanel
        '
        Me.formatPanel.BackColor = System.Drawing.Color.Gray
        Me.formatPanel.BackgroundImage = CType(resources.GetObject("formatPanel.BackgroundImage"), System.Drawing.Image)
        Me.formatPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.formatPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.formatPanel.Controls.Add(Me.Label1)
        Me.formatPanel.Controls.Add(Me.Htmlbut)
        Me.formatPanel.Controls.Add(Me.Jpegbut)
        Me.formatPanel.Controls.Add(Me.EXCELbut)
        Me.formatPanel.Controls.Add(Me.pdfbut)
        Me.formatPanel.Controls.Add(Me.fExitbut)
        Me.formatPanel.Controls.Add(Me.DocBut)
        Me.formatPanel.Location = New System.Drawing.Point(0, 0)
        Me.formatPanel.Name = "formatPanel"
        Me.formatPanel.Size = New System.Drawing.Size(238, 248)
        Me.formatPanel.TabIndex = 11
        Me.formatPanel.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.LightGray
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(30, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(180, 33)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Select Format"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Htmlbut
        '
        Me.Htmlbut.BackColor = System.Drawing.Color.LightGray
        Me.Htmlbut.BackgroundImage = CType(resources.GetObject("Htmlbut.BackgroundImage"), System.Drawing.Image)
        Me.Htmlbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Htmlbut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Htmlbut.FlatAppearance.BorderSize = 0
        Me.Htmlbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.Htmlbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.Htmlbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Htmlbut.Location = New System.Drawing.Point(124, 76)
        Me.Htmlbut.Name = "Htmlbut"
        Me.Htmlbut.Size = New System.Drawing.Size(87, 41)
        Me.Htmlbut.TabIndex = 1
        Me.Htmlbut.Tag = "Click to print to a html file "
        Me.Htmlbut.Text = "&HTML"
        Me.Htmlbut.UseVisualStyleBackColor = False
        '
        'Jpegbut
        '
        Me.Jpegbut.BackColor = System.Drawing.Color.LightGray
        Me.Jpegbut.BackgroundImage = CType(resources.GetObject("Jpegbut.BackgroundImage"), System.Drawing.Image)
        Me.Jpegbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Jpegbut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Jpegbut.FlatAppearance.BorderSize = 0
        Me.Jpegbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.Jpegbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.Jpegbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Jpegbut.Location = New System.Drawing.Point(124, 123)
        Me.Jpegbut.Name = "Jpegbut"
        Me.Jpegbut.Size = New System.Drawing.Size(87, 41)
        Me.Jpegbut.TabIndex = 3
        Me.Jpegbut.Tag = "Click to export document to a jpeg picture"
        Me.Jpegbut.Text = "&JPEG"
        Me.Jpegbut.UseVisualStyleBackColor = False
        '
        'EXCELbut
        '
        Me.EXCELbut.BackColor = System.Drawing.Color.LightGray
        Me.EXCELbut.BackgroundImage = CType(resources.GetObject("EXCELbut.BackgroundImage"), System.Drawing.Image)
        Me.EXCELbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.EXCELbut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.EXCELbut.FlatAppearance.BorderSize = 0
        Me.EXCELbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.EXCELbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.EXCELbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EXCELbut.Location = New System.Drawing.Point(124, 170)
        Me.EXCELbut.Name = "EXCELbut"
        Me.EXCELbut.Size = New System.Drawing.Size(87, 41)
        Me.EXCELbut.TabIndex = 4
        Me.EXCELbut.Tag = "Click to export to excel note results are unpredictable depending on what is expo" & _
    "rted."
        Me.EXCELbut.Text = "&EXCEL"
        Me.EXCELbut.UseVisualStyleBackColor = False
        '
        'pdfbut
        '
        Me.pdfbut.BackColor = System.Drawing.Color.LightGray
        Me.pdfbut.BackgroundImage = CType(resources.GetObject("pdfbut.BackgroundImage"), System.Drawing.Image)
        Me.pdfbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pdfbut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.pdfbut.FlatAppearance.BorderSize = 0
        Me.pdfbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.pdfbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.pdfbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.pdfbut.Location = New System.Drawing.Point(29, 76)
        Me.pdfbut.Name = "pdfbut"
        Me.pdfbut.Size = New System.Drawing.Size(87, 41)
        Me.pdfbut.TabIndex = 0
        Me.pdfbut.Tag = "Click to export to a pdf file.  Note you must have a third party viewer installed" & _
    " eg adobe acrobat reader."
        Me.pdfbut.Text = "&PDF ADOBE"
        Me.pdfbut.UseVisualStyleBackColor = False
        '
        'fExitbut
        '
        Me.fExitbut.BackColor = System.Drawing.Color.LightGray
        Me.fExitbut.BackgroundImage = CType(resources.GetObject("fExitbut.BackgroundImage"), System.Drawing.Image)
        Me.fExitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.fExitbut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.fExitbut.FlatAppearance.BorderSize = 0
        Me.fExitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.fExitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.fExitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.fExitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fExitbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.fExitbut.Location = New System.Drawing.Point(29, 170)
        Me.fExitbut.Name = "fExitbut"
        Me.fExitbut.Size = New System.Drawing.Size(87, 41)
        Me.fExitbut.TabIndex = 5
        Me.fExitbut.Tag = "Exit the export job."
        Me.fExitbut.Text = "E&XIT"
        Me.fExitbut.UseVisualStyleBackColor = False
        '
        'DocBut
        '
        Me.DocBut.BackColor = System.Drawing.Color.LightGray
        Me.DocBut.BackgroundImage = CType(resources.GetObject("DocBut.BackgroundImage"), System.Drawing.Image)
        Me.DocBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DocBut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.DocBut.FlatAppearance.BorderSize = 0
        Me.DocBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.DocBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.DocBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DocBut.Location = New System.Drawing.Point(29, 123)
        Me.DocBut.Name = "DocBut"
        Me.DocBut.Size = New System.Drawing.Size(87, 41)
        Me.DocBut.TabIndex = 2
        Me.DocBut.Tag = "Click to export to microsoft word note you must have microsoft word for this to w" & _
    "ork."
        Me.DocBut.Text = "&WORD"
        Me.DocBut.UseVisualStyleBackColor = False
        '
        'inputPanel
        '
        Me.inputPanel.BackColor = System.Drawing.Color.Gray
        Me.inputPanel.BackgroundImage = CType(resources.GetObject("inputPanel.BackgroundImage"), System.Drawing.Image)
        Me.inputPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.inputPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.inputPanel.Controls.Add(Me.TextBox)
        Me.inputPanel.Controls.Add(Me.InputLabel)
        Me.inputPanel.Controls.Add(Me.okBut)
        Me.inputPanel.Controls.Add(Me.canBut)
        Me.inputPanel.Controls.Add(Me.NoteLabel)
        Me.inputPanel.Controls.Add(Me.allBut)
        Me.inputPanel.Location = New System.Drawing.Point(500, 0)
        Me.inputPanel.Name = "inputPanel"
        Me.inputPanel.Size = New System.Drawing.Size(249, 248)
        Me.inputPanel.TabIndex = 0
        Me.inputPanel.Visible = False
        '
        'TextBox
        '
        Me.TextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox.Location = New System.Drawing.Point(26, 87)
        Me.TextBox.Name = "TextBox"
        Me.TextBox.Size = New System.Drawing.Size(194, 31)
        Me.TextBox.TabIndex = 0
        '
        'InputLabel
        '
        Me.InputLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InputLabel.BackColor = System.Drawing.Color.Transparent
        Me.InputLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InputLabel.Location = New System.Drawing.Point(19, 12)
        Me.InputLabel.Name = "InputLabel"
        Me.InputLabel.Size = New System.Drawing.Size(212, 68)
        Me.InputLabel.TabIndex = 13
        Me.InputLabel.Text = "InputLabel"
        Me.InputLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.InputLabel.UseMnemonic = False
        '
        'okBut
        '
        Me.okBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.okBut.BackColor = System.Drawing.Color.LightGray
        Me.okBut.BackgroundImage = CType(resources.GetObject("okBut.BackgroundImage"), System.Drawing.Image)
        Me.okBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.okBut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.okBut.FlatAppearance.BorderSize = 0
        Me.okBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.okBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.okBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.okBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.okBut.Location = New System.Drawing.Point(134, 157)
        Me.okBut.Name = "okBut"
        Me.okBut.Size = New System.Drawing.Size(87, 55)
        Me.okBut.TabIndex = 1
        Me.okBut.Tag = "Click to export to excel note results are unpredictable depending on what is expo" & _
    "rted."
        Me.okBut.Text = "&OK"
        Me.okBut.UseVisualStyleBackColor = False
        '
        'canBut
        '
        Me.canBut.BackColor = System.Drawing.Color.LightGray
        Me.canBut.BackgroundImage = CType(resources.GetObject("canBut.BackgroundImage"), System.Drawing.Image)
        Me.canBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.canBut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.canBut.FlatAppearance.BorderSize = 0
        Me.canBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.canBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.canBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.canBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.canBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.canBut.Location = New System.Drawing.Point(26, 157)
        Me.canBut.Name = "canBut"
        Me.canBut.Size = New System.Drawing.Size(87, 55)
        Me.canBut.TabIndex = 2
        Me.canBut.Tag = "Exit the export job."
        Me.canBut.Text = "&CANCEL"
        Me.canBut.UseVisualStyleBackColor = False
        '
        'NoteLabel
        '
        Me.NoteLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NoteLabel.BackColor = System.Drawing.Color.LightGray
        Me.NoteLabel.Location = New System.Drawing.Point(16, 122)
        Me.NoteLabel.Margin = New System.Windows.Forms.Padding(0)
        Me.NoteLabel.Name = "NoteLabel"
        Me.NoteLabel.Size = New System.Drawing.Size(215, 32)
        Me.NoteLabel.TabIndex = 14
        Me.NoteLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.NoteLabel.Visible = False
        '
        'allBut
        '
        Me.allBut.BackColor = System.Drawing.Color.LightGray
        Me.allBut.BackgroundImage = CType(resources.GetObject("allBut.BackgroundImage"), System.Drawing.Image)
        Me.allBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.allBut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.allBut.FlatAppearance.BorderSize = 0
        Me.allBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.allBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.allBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.allBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.allBut.ForeColor = System.Drawing.Color.Green
        Me.allBut.Location = New System.Drawing.Point(122, 157)
        Me.allBut.Name = "allBut"
        Me.allBut.Size = New System.Drawing.Size(87, 55)
        Me.allBut.TabIndex = 15
        Me.allBut.Tag = "Exit the export job."
        Me.allBut.Text = "&ALL"
        Me.allBut.UseVisualStyleBackColor = False
        Me.allBut.Visible = False
        '
        'PickPanel
        '
        Me.PickPanel.BackColor = System.Drawing.Color.Gray
        Me.PickPanel.BackgroundImage = CType(resources.GetObject("PickPanel.BackgroundImage"), System.Drawing.Image)
        Me.PickPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PickPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PickPanel.Controls.Add(Me.MakePdfBut)
        Me.PickPanel.Controls.Add(Me.BulkPDFBut)
        Me.PickPanel.Controls.Add(Me.defConBut)
        Me.PickPanel.Controls.Add(Me.defBut)
        Me.PickPanel.Controls.Add(Me.ShowCk)
        Me.PickPanel.Controls.Add(Me.folderCk)
        Me.PickPanel.Controls.Add(Me.Label2)
        Me.PickPanel.Controls.Add(Me.EmPdfBut)
        Me.PickPanel.Controls.Add(Me.EmPdfConBut)
        Me.PickPanel.Controls.Add(Me.xmlBut)
        Me.PickPanel.Controls.Add(Me.EmHtmlBut)
        Me.PickPanel.Controls.Add(Me.EmExit)
        Me.PickPanel.Controls.Add(Me.EmHtmlConBut)
        Me.PickPanel.Controls.Add(Me.OPTpanel)
        Me.PickPanel.Location = New System.Drawing.Point(768, 0)
        Me.PickPanel.Name = "PickPanel"
        Me.PickPanel.Size = New System.Drawing.Size(238, 316)
        Me.PickPanel.TabIndex = 13
        Me.PickPanel.Visible = False
        '
        'MakePdfBut
        '
        Me.MakePdfBut.BackColor = System.Drawing.Color.LightGray
        Me.MakePdfBut.BackgroundImage = CType(resources.GetObject("MakePdfBut.BackgroundImage"), System.Drawing.Image)
        Me.MakePdfBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MakePdfBut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.MakePdfBut.FlatAppearance.BorderSize = 0
        Me.MakePdfBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.MakePdfBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.MakePdfBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MakePdfBut.Location = New System.Drawing.Point(142, 103)
        Me.MakePdfBut.Name = "MakePdfBut"
        Me.MakePdfBut.Size = New System.Drawing.Size(87, 41)
        Me.MakePdfBut.TabIndex = 19
        Me.MakePdfBut.Tag = "Click to make PDF for highlighted Invoices and save to a folder"
        Me.MakePdfBut.Text = "&MAKE BULK PDF FILES "
        Me.MakePdfBut.UseVisualStyleBackColor = False
        Me.MakePdfBut.Visible = False
        '
        'BulkPDFBut
        '
        Me.BulkPDFBut.BackColor = System.Drawing.Color.LightGray
        Me.BulkPDFBut.BackgroundImage = CType(resources.GetObject("BulkPDFBut.BackgroundImage"), System.Drawing.Image)
        Me.BulkPDFBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BulkPDFBut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.BulkPDFBut.FlatAppearance.BorderSize = 0
        Me.BulkPDFBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.BulkPDFBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.BulkPDFBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BulkPDFBut.Location = New System.Drawing.Point(22, 106)
        Me.BulkPDFBut.Name = "BulkPDFBut"
        Me.BulkPDFBut.Size = New System.Drawing.Size(87, 41)
        Me.BulkPDFBut.TabIndex = 18
        Me.BulkPDFBut.Tag = "Click to Send the documents as PDF "
        Me.BulkPDFBut.Text = "EMAIL AS 1 &BULK PDF "
        Me.BulkPDFBut.UseVisualStyleBackColor = False
        Me.BulkPDFBut.Visible = False
        '
        'defConBut
        '
        Me.defConBut.BackColor = System.Drawing.Color.LightGray
        Me.defConBut.BackgroundImage = CType(resources.GetObject("defConBut.BackgroundImage"), System.Drawing.Image)
        Me.defConBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.defConBut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.defConBut.FlatAppearance.BorderSize = 0
        Me.defConBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.defConBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.defConBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.defConBut.Location = New System.Drawing.Point(123, 128)
        Me.defConBut.Name = "defConBut"
        Me.defConBut.Size = New System.Drawing.Size(87, 41)
        Me.defConBut.TabIndex = 17
        Me.defConBut.Tag = "Click to Send the document with default Email Program with conditions text."
        Me.defConBut.Text = "DEFAULT + CONDITIONS"
        Me.defConBut.UseVisualStyleBackColor = False
        '
        'defBut
        '
        Me.defBut.BackColor = System.Drawing.Color.LightGray
        Me.defBut.BackgroundImage = CType(resources.GetObject("defBut.BackgroundImage"), System.Drawing.Image)
        Me.defBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.defBut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.defBut.FlatAppearance.BorderSize = 0
        Me.defBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.defBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.defBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.defBut.Location = New System.Drawing.Point(28, 128)
        Me.defBut.Name = "defBut"
        Me.defBut.Size = New System.Drawing.Size(87, 41)
        Me.defBut.TabIndex = 16
        Me.defBut.Tag = "Click to Send the document with default Email Program."
        Me.defBut.Text = "&DEFAULT PROGRAM"
        Me.defBut.UseVisualStyleBackColor = False
        '
        'ShowCk
        '
        Me.ShowCk.AutoSize = True
        Me.ShowCk.BackColor = System.Drawing.Color.Transparent
        Me.ShowCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShowCk.Location = New System.Drawing.Point(15, 220)
        Me.ShowCk.Name = "ShowCk"
        Me.ShowCk.Size = New System.Drawing.Size(103, 19)
        Me.ShowCk.TabIndex = 15
        Me.ShowCk.Tag = "Tick to open  the file to View the Document."
        Me.ShowCk.Text = "&Show Preview"
        Me.ShowCk.UseVisualStyleBackColor = False
        '
        'folderCk
        '
        Me.folderCk.AutoSize = True
        Me.folderCk.BackColor = System.Drawing.Color.Transparent
        Me.folderCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.folderCk.Location = New System.Drawing.Point(128, 220)
        Me.folderCk.Name = "folderCk"
        Me.folderCk.Size = New System.Drawing.Size(95, 19)
        Me.folderCk.TabIndex = 14
        Me.folderCk.Tag = "Tick to open the folder with the file."
        Me.folderCk.Text = "Show &Folder"
        Me.folderCk.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.LightGray
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(28, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(180, 24)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Email Options"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EmPdfBut
        '
        Me.EmPdfBut.BackColor = System.Drawing.Color.LightGray
        Me.EmPdfBut.BackgroundImage = CType(resources.GetObject("EmPdfBut.BackgroundImage"), System.Drawing.Image)
        Me.EmPdfBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.EmPdfBut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.EmPdfBut.FlatAppearance.BorderSize = 0
        Me.EmPdfBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.EmPdfBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.EmPdfBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EmPdfBut.Location = New System.Drawing.Point(28, 40)
        Me.EmPdfBut.Name = "EmPdfBut"
        Me.EmPdfBut.Size = New System.Drawing.Size(87, 41)
        Me.EmPdfBut.TabIndex = 1
        Me.EmPdfBut.Tag = "Click to Send the document as a Attached PDF File with  Email "
        Me.EmPdfBut.Text = "EMAIL &PDF"
        Me.EmPdfBut.UseVisualStyleBackColor = False
        '
        'EmPdfConBut
        '
        Me.EmPdfConBut.BackColor = System.Drawing.Color.LightGray
        Me.EmPdfConBut.BackgroundImage = CType(resources.GetObject("EmPdfConBut.BackgroundImage"), System.Drawing.Image)
        Me.EmPdfConBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.EmPdfConBut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.EmPdfConBut.FlatAppearance.BorderSize = 0
        Me.EmPdfConBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.EmPdfConBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.EmPdfConBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EmPdfConBut.Location = New System.Drawing.Point(123, 40)
        Me.EmPdfConBut.Name = "EmPdfConBut"
        Me.EmPdfConBut.Size = New System.Drawing.Size(87, 41)
        Me.EmPdfConBut.TabIndex = 3
        Me.EmPdfConBut.Tag = "Click to Send the document as a Attached PDF File with  Email with Condition of s" & _
    "ale."
        Me.EmPdfConBut.Text = "PDF WITH C&ONDITIONS"
        Me.EmPdfConBut.UseVisualStyleBackColor = False
        '
        'xmlBut
        '
        Me.xmlBut.BackColor = System.Drawing.Color.LightGray
        Me.xmlBut.BackgroundImage = CType(resources.GetObject("xmlBut.BackgroundImage"), System.Drawing.Image)
        Me.xmlBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.xmlBut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.xmlBut.FlatAppearance.BorderSize = 0
        Me.xmlBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.xmlBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.xmlBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.xmlBut.Location = New System.Drawing.Point(123, 172)
        Me.xmlBut.Name = "xmlBut"
        Me.xmlBut.Size = New System.Drawing.Size(87, 41)
        Me.xmlBut.TabIndex = 4
        Me.xmlBut.Tag = "Click to export as an XML file."
        Me.xmlBut.Text = "XML"
        Me.xmlBut.UseVisualStyleBackColor = False
        '
        'EmHtmlBut
        '
        Me.EmHtmlBut.BackColor = System.Drawing.Color.LightGray
        Me.EmHtmlBut.BackgroundImage = CType(resources.GetObject("EmHtmlBut.BackgroundImage"), System.Drawing.Image)
        Me.EmHtmlBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.EmHtmlBut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.EmHtmlBut.FlatAppearance.BorderSize = 0
        Me.EmHtmlBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.EmHtmlBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.EmHtmlBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EmHtmlBut.Location = New System.Drawing.Point(28, 84)
        Me.EmHtmlBut.Name = "EmHtmlBut"
        Me.EmHtmlBut.Size = New System.Drawing.Size(87, 41)
        Me.EmHtmlBut.TabIndex = 0
        Me.EmHtmlBut.Tag = "Click to Send the document as a Html Email."
        Me.EmHtmlBut.Text = "&EMAIL HTML"
        Me.EmHtmlBut.UseVisualStyleBackColor = False
        '
        'EmExit
        '
        Me.EmExit.BackColor = System.Drawing.Color.LightGray
        Me.EmExit.BackgroundImage = CType(resources.GetObject("EmExit.BackgroundImage"), System.Drawing.Image)
        Me.EmExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.EmExit.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.EmExit.FlatAppearance.BorderSize = 0
        Me.EmExit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.EmExit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.EmExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EmExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmExit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.EmExit.Location = New System.Drawing.Point(28, 172)
        Me.EmExit.Name = "EmExit"
        Me.EmExit.Size = New System.Drawing.Size(87, 41)
        Me.EmExit.TabIndex = 5
        Me.EmExit.Tag = "Exit the export job."
        Me.EmExit.Text = "E&XIT"
        Me.EmExit.UseVisualStyleBackColor = False
        '
        'EmHtmlConBut
        '
        Me.EmHtmlConBut.BackColor = System.Drawing.Color.LightGray
        Me.EmHtmlConBut.BackgroundImage = CType(resources.GetObject("EmHtmlConBut.BackgroundImage"), System.Drawing.Image)
        Me.EmHtmlConBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.EmHtmlConBut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.EmHtmlConBut.FlatAppearance.BorderSize = 0
        Me.EmHtmlConBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.EmHtmlConBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.EmHtmlConBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EmHtmlConBut.Location = New System.Drawing.Point(123, 84)
        Me.EmHtmlConBut.Name = "EmHtmlConBut"
        Me.EmHtmlConBut.Size = New System.Drawing.Size(87, 41)
        Me.EmHtmlConBut.TabIndex = 2
        Me.EmHtmlConBut.Tag = "Click to Send the document as a Html Email with Condition of sale."
        Me.EmHtmlConBut.Text = "HTML WITH &CONDITIONS"
        Me.EmHtmlConBut.UseVisualStyleBackColor = False
        '
        'OPTpanel
        '
        Me.OPTpanel.BackColor = System.Drawing.Color.Transparent
        Me.OPTpanel.Controls.Add(Me.formOpt)
        Me.OPTpanel.Controls.Add(Me.PickOPT)
        Me.OPTpanel.Controls.Add(Me.DeliveryOpt)
        Me.OPTpanel.Location = New System.Drawing.Point(11, 244)
        Me.OPTpanel.Name = "OPTpanel"
        Me.OPTpanel.Size = New System.Drawing.Size(214, 55)
        Me.OPTpanel.TabIndex = 23
        '
        'formOpt
        '
        Me.formOpt.AutoSize = True
        Me.formOpt.BackColor = System.Drawing.Color.Transparent
        Me.formOpt.Checked = True
        Me.formOpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.formOpt.Location = New System.Drawing.Point(5, 1)
        Me.formOpt.Name = "formOpt"
        Me.formOpt.Size = New System.Drawing.Size(188, 19)
        Me.formOpt.TabIndex = 22
        Me.formOpt.TabStop = True
        Me.formOpt.Tag = "Email as Form Status eg Invoice / Quote / Job Card / ECT..."
        Me.formOpt.Text = "Email as Current Type Status  "
        Me.formOpt.UseVisualStyleBackColor = False
        '
        'PickOPT
        '
        Me.PickOPT.AutoSize = True
        Me.PickOPT.BackColor = System.Drawing.Color.Transparent
        Me.PickOPT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PickOPT.Location = New System.Drawing.Point(5, 36)
        Me.PickOPT.Name = "PickOPT"
        Me.PickOPT.Size = New System.Drawing.Size(123, 19)
        Me.PickOPT.TabIndex = 20
        Me.PickOPT.Tag = "Email as Pick Slip "
        Me.PickOPT.Text = "Email as Pick Slip"
        Me.PickOPT.UseVisualStyleBackColor = False
        '
        'DeliveryOpt
        '
        Me.DeliveryOpt.AutoSize = True
        Me.DeliveryOpt.BackColor = System.Drawing.Color.Transparent
        Me.DeliveryOpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeliveryOpt.Location = New System.Drawing.Point(5, 18)
        Me.DeliveryOpt.Name = "DeliveryOpt"
        Me.DeliveryOpt.Size = New System.Drawing.Size(160, 19)
        Me.DeliveryOpt.TabIndex = 21
        Me.DeliveryOpt.Tag = "Email as Delivery docket."
        Me.DeliveryOpt.Text = "Email as Delivery Docket"
        Me.DeliveryOpt.UseVisualStyleBackColor = False
        '
        'utilform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.PeachPuff
        Me.ClientSize = New System.Drawing.Size(243, 269)
        Me.Controls.Add(Me.PickPanel)
        Me.Controls.Add(Me.PrintPanel)
        Me.Controls.Add(Me.formatPanel)
        Me.Controls.Add(Me.inputPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "utilform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.PrintPanel.ResumeLayout(False)
        Me.formatPanel.ResumeLayout(False)
        Me.inputPanel.ResumeLayout(False)
        Me.inputPanel.PerformLayout()
        Me.PickPanel.ResumeLayout(False)
        Me.PickPanel.PerformLayout()
        Me.OPTpanel.ResumeLayout(False)
        Me.OPTpanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents formatPanel As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Htmlbut As System.Windows.Forms.Button
    Friend WithEvents Jpegbut As System.Windows.Forms.Button
    Friend WithEvents EXCELbut As System.Windows.Forms.Button
    Friend WithEvents pdfbut As System.Windows.Forms.Button
    Friend WithEvents fExitbut As System.Windows.Forms.Button
    Friend WithEvents DocBut As System.Windows.Forms.Button
    Friend WithEvents PrintPanel As System.Windows.Forms.Panel
    Friend WithEvents Printtobut As System.Windows.Forms.Button
    Friend WithEvents Exportbut As System.Windows.Forms.Button
    Friend WithEvents Printbut As System.Windows.Forms.Button
    Friend WithEvents PExitbut As System.Windows.Forms.Button
    Friend WithEvents condPrintbut As System.Windows.Forms.Button
    Friend WithEvents viewbut As System.Windows.Forms.Button
    Friend WithEvents inputPanel As System.Windows.Forms.Panel
    Friend WithEvents InputLabel As System.Windows.Forms.Label
    Friend WithEvents okBut As System.Windows.Forms.Button
    Friend WithEvents canBut As System.Windows.Forms.Button
    Friend WithEvents TextBox As System.Windows.Forms.TextBox
    Friend WithEvents NoteLabel As System.Windows.Forms.Label
    Friend WithEvents allBut As System.Windows.Forms.Button
    Friend WithEvents condBut As System.Windows.Forms.Button
    Friend WithEvents delivBut As System.Windows.Forms.Button
    Friend WithEvents BackexportBut As System.Windows.Forms.Button
    Friend WithEvents PickPanel As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents EmPdfBut As System.Windows.Forms.Button
    Friend WithEvents EmPdfConBut As System.Windows.Forms.Button
    Friend WithEvents xmlBut As System.Windows.Forms.Button
    Friend WithEvents EmHtmlBut As System.Windows.Forms.Button
    Friend WithEvents EmExit As System.Windows.Forms.Button
    Friend WithEvents EmHtmlConBut As System.Windows.Forms.Button
    Friend WithEvents folderCk As System.Windows.Forms.CheckBox
    Friend WithEvents ShowCk As System.Windows.Forms.CheckBox
    Friend WithEvents PickBut As System.Windows.Forms.Button
    Friend WithEvents PViewBut As System.Windows.Forms.Button
    Friend WithEvents defConBut As System.Windows.Forms.Button
    Friend WithEvents defBut As System.Windows.Forms.Button
    Friend WithEvents BulkPDFBut As System.Windows.Forms.Button
    Friend WithEvents MakePdfBut As System.Windows.Forms.Button
    Friend WithEvents stkSetupBut As System.Windows.Forms.Button
    Friend WithEvents StickBut As System.Windows.Forms.Button
    Friend WithEvents OPTpanel As System.Windows.Forms.Panel
    Friend WithEvents DeliveryOpt As System.Windows.Forms.RadioButton
    Friend WithEvents formOpt As System.Windows.Forms.RadioButton
    Friend WithEvents PickOPT As System.Windows.Forms.RadioButton
End Class
