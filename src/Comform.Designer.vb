<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class comForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(comForm))
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.helpbox = New System.Windows.Forms.Label
        Me.topPanel = New System.Windows.Forms.Panel
        Me.topbutpanel = New System.Windows.Forms.Panel
        Me.helpBut = New System.Windows.Forms.Button
        Me.texitbut = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.PBaudRate = New System.Windows.Forms.ComboBox
        Me.PComport = New System.Windows.Forms.ComboBox
        Me.DocketPrnCk = New System.Windows.Forms.CheckBox
        Me.CashDrawCK = New System.Windows.Forms.CheckBox
        Me.DrawPort = New System.Windows.Forms.ComboBox
        Me.DBaudRate = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.epsonCk = New System.Windows.Forms.RadioButton
        Me.StarCk = New System.Windows.Forms.RadioButton
        Me.CitizenCk = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.paidOnlyopt = New System.Windows.Forms.RadioButton
        Me.ask2printopt = New System.Windows.Forms.RadioButton
        Me.allPrintopt = New System.Windows.Forms.RadioButton
        Me.Label5 = New System.Windows.Forms.Label
        Me.okbut = New System.Windows.Forms.Button
        Me.testdocbut = New System.Windows.Forms.Button
        Me.TestDrawBut = New System.Windows.Forms.Button
        Me.CuterCk = New System.Windows.Forms.CheckBox
        Me.linesBox = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.pictureBox = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.chrBox = New System.Windows.Forms.TextBox
        Me.Panel4.SuspendLayout()
        Me.topPanel.SuspendLayout()
        Me.topbutpanel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel4.BackgroundImage = My.Resources.Resources.butbarB3
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel4.Controls.Add(Me.helpbox)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 405)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(592, 38)
        Me.Panel4.TabIndex = 221
        '
        'helpbox
        '
        Me.helpbox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.helpbox.BackColor = System.Drawing.Color.Transparent
        Me.helpbox.ForeColor = System.Drawing.Color.Indigo
        Me.helpbox.Location = New System.Drawing.Point(12, 10)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Size = New System.Drawing.Size(568, 18)
        Me.helpbox.TabIndex = 1
        Me.helpbox.Tag = "Sample Software  0400000000    info@sample.example"
        Me.helpbox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'topPanel
        '
        Me.topPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.topPanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.topPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.topPanel.Controls.Add(Me.topbutpanel)
        Me.topPanel.Controls.Add(Me.Label1)
        Me.topPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.topPanel.ForeColor = System.Drawing.Color.Indigo
        Me.topPanel.Location = New System.Drawing.Point(0, 0)
        Me.topPanel.Name = "topPanel"
        Me.topPanel.Size = New System.Drawing.Size(592, 42)
        Me.topPanel.TabIndex = 219
        '
        'topbutpanel
        '
        Me.topbutpanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.topbutpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Location = New System.Drawing.Point(523, 7)
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.Size = New System.Drawing.Size(57, 28)
        Me.topbutpanel.TabIndex = 60
        '
        'helpBut
        '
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
        Me.texitbut.Location = New System.Drawing.Point(29, 0)
        Me.texitbut.Margin = New System.Windows.Forms.Padding(0)
        Me.texitbut.Name = "texitbut"
        Me.texitbut.Size = New System.Drawing.Size(28, 28)
        Me.texitbut.TabIndex = 2
        Me.texitbut.TabStop = False
        Me.texitbut.Tag = "Click to exit screen"
        Me.texitbut.Text = "    X"
        Me.texitbut.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Indigo
        Me.Label1.Location = New System.Drawing.Point(9, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(416, 25)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "  Docket Printer and Cash Draw Setup Wizard"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SerialPort1
        '
        Me.SerialPort1.Handshake = System.IO.Ports.Handshake.RequestToSend
        Me.SerialPort1.ReadBufferSize = 9600
        Me.SerialPort1.WriteBufferSize = 9600
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(38, 117)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(102, 21)
        Me.Label3.TabIndex = 223
        Me.Label3.Text = "Baud Rate"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(40, 87)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(73, 21)
        Me.Label4.TabIndex = 224
        Me.Label4.Text = "Port Name"
        '
        'PBaudRate
        '
        Me.PBaudRate.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.PBaudRate.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.PBaudRate.FormattingEnabled = True
        Me.PBaudRate.Items.AddRange(New Object() {"4800", "9600", "19200", "38400", "V-PORT"})
        Me.PBaudRate.Location = New System.Drawing.Point(110, 117)
        Me.PBaudRate.Name = "PBaudRate"
        Me.PBaudRate.Size = New System.Drawing.Size(124, 21)
        Me.PBaudRate.TabIndex = 2
        Me.PBaudRate.Tag = "Select the Baud rate if using a com port. "
        Me.PBaudRate.Text = "9600"
        '
        'PComport
        '
        Me.PComport.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.PComport.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.PComport.FormattingEnabled = True
        Me.PComport.Items.AddRange(New Object() {"COM1", "COM2", "COM3", "COM4", "COM5", "COM6", "LPT1", "LPT2", "Windows Driver"})
        Me.PComport.Location = New System.Drawing.Point(110, 86)
        Me.PComport.MaxDropDownItems = 9
        Me.PComport.Name = "PComport"
        Me.PComport.Size = New System.Drawing.Size(124, 21)
        Me.PComport.TabIndex = 1
        Me.PComport.Tag = "Select the port or driver for the docket printer. Note usb is set to a com port i" & _
            "f the driver."
        Me.PComport.Text = "COM1"
        '
        'DocketPrnCk
        '
        Me.DocketPrnCk.AutoSize = True
        Me.DocketPrnCk.BackColor = System.Drawing.Color.Transparent
        Me.DocketPrnCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DocketPrnCk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DocketPrnCk.Location = New System.Drawing.Point(41, 58)
        Me.DocketPrnCk.Name = "DocketPrnCk"
        Me.DocketPrnCk.Size = New System.Drawing.Size(146, 19)
        Me.DocketPrnCk.TabIndex = 0
        Me.DocketPrnCk.Tag = "Tick this option to Use a docket printer"
        Me.DocketPrnCk.Text = "Use &Docket Printer"
        Me.DocketPrnCk.UseVisualStyleBackColor = False
        '
        'CashDrawCK
        '
        Me.CashDrawCK.AutoSize = True
        Me.CashDrawCK.BackColor = System.Drawing.Color.Transparent
        Me.CashDrawCK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CashDrawCK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CashDrawCK.Location = New System.Drawing.Point(41, 249)
        Me.CashDrawCK.Name = "CashDrawCK"
        Me.CashDrawCK.Size = New System.Drawing.Size(137, 19)
        Me.CashDrawCK.TabIndex = 5
        Me.CashDrawCK.Tag = "Tick this option if you have a cash draw."
        Me.CashDrawCK.Text = "&Use Cash Drawer"
        Me.CashDrawCK.UseVisualStyleBackColor = False
        '
        'DrawPort
        '
        Me.DrawPort.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.DrawPort.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.DrawPort.FormattingEnabled = True
        Me.DrawPort.Items.AddRange(New Object() {"Printer Socket", "COM1", "COM2", "COM3", "COM4", "COM5", "COM6"})
        Me.DrawPort.Location = New System.Drawing.Point(110, 277)
        Me.DrawPort.Name = "DrawPort"
        Me.DrawPort.Size = New System.Drawing.Size(124, 21)
        Me.DrawPort.TabIndex = 6
        Me.DrawPort.Tag = "Select the port the draw is connected too."
        Me.DrawPort.Text = "COM2"
        '
        'DBaudRate
        '
        Me.DBaudRate.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.DBaudRate.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.DBaudRate.FormattingEnabled = True
        Me.DBaudRate.Items.AddRange(New Object() {"4800", "9600", "19200", "38400", "V-PORT"})
        Me.DBaudRate.Location = New System.Drawing.Point(110, 308)
        Me.DBaudRate.Name = "DBaudRate"
        Me.DBaudRate.Size = New System.Drawing.Size(124, 21)
        Me.DBaudRate.TabIndex = 7
        Me.DBaudRate.Tag = "Select the baud rate if using a com port."
        Me.DBaudRate.Text = "9600"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(38, 278)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(73, 21)
        Me.Label6.TabIndex = 229
        Me.Label6.Text = "Port Name"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(38, 309)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(102, 21)
        Me.Label7.TabIndex = 228
        Me.Label7.Text = "Baud Rate"
        '
        'epsonCk
        '
        Me.epsonCk.AutoSize = True
        Me.epsonCk.Checked = True
        Me.epsonCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.epsonCk.Location = New System.Drawing.Point(38, 4)
        Me.epsonCk.Name = "epsonCk"
        Me.epsonCk.Size = New System.Drawing.Size(60, 19)
        Me.epsonCk.TabIndex = 0
        Me.epsonCk.TabStop = True
        Me.epsonCk.Text = "&Epson"
        Me.epsonCk.UseVisualStyleBackColor = True
        '
        'StarCk
        '
        Me.StarCk.AutoSize = True
        Me.StarCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StarCk.Location = New System.Drawing.Point(38, 34)
        Me.StarCk.Name = "StarCk"
        Me.StarCk.Size = New System.Drawing.Size(47, 19)
        Me.StarCk.TabIndex = 1
        Me.StarCk.Text = "&Star"
        Me.StarCk.UseVisualStyleBackColor = True
        '
        'CitizenCk
        '
        Me.CitizenCk.AutoSize = True
        Me.CitizenCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CitizenCk.Location = New System.Drawing.Point(38, 64)
        Me.CitizenCk.Name = "CitizenCk"
        Me.CitizenCk.Size = New System.Drawing.Size(62, 19)
        Me.CitizenCk.TabIndex = 2
        Me.CitizenCk.Text = "&Citizen"
        Me.CitizenCk.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(324, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(182, 21)
        Me.Label2.TabIndex = 234
        Me.Label2.Text = "Printer Brand or Emulation"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.StarCk)
        Me.Panel1.Controls.Add(Me.CitizenCk)
        Me.Panel1.Controls.Add(Me.epsonCk)
        Me.Panel1.Location = New System.Drawing.Point(349, 79)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(121, 89)
        Me.Panel1.TabIndex = 241
        Me.Panel1.Tag = "Select the brand or emulation for docket printer codes."
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.paidOnlyopt)
        Me.Panel2.Controls.Add(Me.ask2printopt)
        Me.Panel2.Controls.Add(Me.allPrintopt)
        Me.Panel2.Location = New System.Drawing.Point(270, 234)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(310, 94)
        Me.Panel2.TabIndex = 242
        Me.Panel2.Tag = "Select when to print a docket."
        '
        'paidOnlyopt
        '
        Me.paidOnlyopt.AutoSize = True
        Me.paidOnlyopt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.paidOnlyopt.Location = New System.Drawing.Point(38, 34)
        Me.paidOnlyopt.Name = "paidOnlyopt"
        Me.paidOnlyopt.Size = New System.Drawing.Size(255, 19)
        Me.paidOnlyopt.TabIndex = 1
        Me.paidOnlyopt.Text = "&2 Print Paid Invoices to Docket Printer Only"
        Me.paidOnlyopt.UseVisualStyleBackColor = True
        '
        'ask2printopt
        '
        Me.ask2printopt.AutoSize = True
        Me.ask2printopt.Checked = True
        Me.ask2printopt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ask2printopt.Location = New System.Drawing.Point(38, 3)
        Me.ask2printopt.Name = "ask2printopt"
        Me.ask2printopt.Size = New System.Drawing.Size(210, 19)
        Me.ask2printopt.TabIndex = 0
        Me.ask2printopt.TabStop = True
        Me.ask2printopt.Text = "&1 Ask to print to the Docket Printer."
        Me.ask2printopt.UseVisualStyleBackColor = True
        '
        'allPrintopt
        '
        Me.allPrintopt.AutoSize = True
        Me.allPrintopt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.allPrintopt.Location = New System.Drawing.Point(38, 66)
        Me.allPrintopt.Name = "allPrintopt"
        Me.allPrintopt.Size = New System.Drawing.Size(216, 19)
        Me.allPrintopt.TabIndex = 2
        Me.allPrintopt.Text = "&3 Print all Invoices to Docket Printer"
        Me.allPrintopt.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(321, 211)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(209, 21)
        Me.Label5.TabIndex = 243
        Me.Label5.Text = "Set When to Print to a Docket."
        '
        'okbut
        '
        Me.okbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.okbut.Image = CType(resources.GetObject("okbut.Image"), System.Drawing.Image)
        Me.okbut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.okbut.Location = New System.Drawing.Point(411, 340)
        Me.okbut.Name = "okbut"
        Me.okbut.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.okbut.Size = New System.Drawing.Size(140, 57)
        Me.okbut.TabIndex = 8
        Me.okbut.Tag = "Click to save setups and Exit ."
        Me.okbut.Text = "  &Save && Exit"
        Me.okbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.okbut.UseVisualStyleBackColor = True
        '
        'testdocbut
        '
        Me.testdocbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.testdocbut.Image = CType(resources.GetObject("testdocbut.Image"), System.Drawing.Image)
        Me.testdocbut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.testdocbut.Location = New System.Drawing.Point(226, 340)
        Me.testdocbut.Name = "testdocbut"
        Me.testdocbut.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.testdocbut.Size = New System.Drawing.Size(140, 57)
        Me.testdocbut.TabIndex = 9
        Me.testdocbut.Tag = "Click to save setups and test the printer works."
        Me.testdocbut.Text = "Test &Printer"
        Me.testdocbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.testdocbut.UseVisualStyleBackColor = True
        '
        'TestDrawBut
        '
        Me.TestDrawBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TestDrawBut.Image = CType(resources.GetObject("TestDrawBut.Image"), System.Drawing.Image)
        Me.TestDrawBut.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.TestDrawBut.Location = New System.Drawing.Point(40, 340)
        Me.TestDrawBut.Name = "TestDrawBut"
        Me.TestDrawBut.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.TestDrawBut.Size = New System.Drawing.Size(140, 57)
        Me.TestDrawBut.TabIndex = 10
        Me.TestDrawBut.Tag = "Click to save setups and test the cash draw works."
        Me.TestDrawBut.Text = "&Test Cash Draw"
        Me.TestDrawBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.TestDrawBut.UseVisualStyleBackColor = True
        '
        'CuterCk
        '
        Me.CuterCk.AutoSize = True
        Me.CuterCk.BackColor = System.Drawing.Color.Transparent
        Me.CuterCk.Location = New System.Drawing.Point(41, 145)
        Me.CuterCk.Name = "CuterCk"
        Me.CuterCk.Size = New System.Drawing.Size(181, 17)
        Me.CuterCk.TabIndex = 3
        Me.CuterCk.Tag = "Tick if Printer &has an Auto Paper Cutter.  Not used with windows driver. "
        Me.CuterCk.Text = "Printer &has an Auto Paper Cutter."
        Me.CuterCk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CuterCk.UseVisualStyleBackColor = False
        '
        'linesBox
        '
        Me.linesBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.linesBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.linesBox.Location = New System.Drawing.Point(41, 221)
        Me.linesBox.MaxLength = 2
        Me.linesBox.Name = "linesBox"
        Me.linesBox.Size = New System.Drawing.Size(29, 21)
        Me.linesBox.TabIndex = 4
        Me.linesBox.Tag = "Enter the number of line to feed at the end of the docket."
        Me.linesBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(73, 224)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(194, 21)
        Me.Label8.TabIndex = 248
        Me.Label8.Text = "Line to feed paper at end of Print."
        '
        'pictureBox
        '
        Me.pictureBox.FormattingEnabled = True
        Me.pictureBox.Items.AddRange(New Object() {"NONE", "Full", "2/3", "1/2", "1/3", "1/4"})
        Me.pictureBox.Location = New System.Drawing.Point(40, 168)
        Me.pictureBox.Name = "pictureBox"
        Me.pictureBox.Size = New System.Drawing.Size(58, 21)
        Me.pictureBox.TabIndex = 249
        Me.pictureBox.Tag = "Select the size of the Picture to Print. Note only work with Windows driver. "
        Me.pictureBox.Text = "NONE"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(101, 171)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(333, 21)
        Me.Label9.TabIndex = 250
        Me.Label9.Text = "Picture size Windows Driver only (From your Letter head)"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(73, 197)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(194, 21)
        Me.Label10.TabIndex = 252
        Me.Label10.Tag = "If not sure set Characters to 40 or 35 or 33"
        Me.Label10.Text = "(40) Characters across docket paper."
        '
        'chrBox
        '
        Me.chrBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.chrBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chrBox.Location = New System.Drawing.Point(41, 194)
        Me.chrBox.MaxLength = 2
        Me.chrBox.Name = "chrBox"
        Me.chrBox.Size = New System.Drawing.Size(29, 21)
        Me.chrBox.TabIndex = 251
        Me.chrBox.Tag = "If not sure set Characters to 40 or 35 or 33"
        Me.chrBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'comForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(592, 443)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.chrBox)
        Me.Controls.Add(Me.pictureBox)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.linesBox)
        Me.Controls.Add(Me.TestDrawBut)
        Me.Controls.Add(Me.testdocbut)
        Me.Controls.Add(Me.okbut)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.CuterCk)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CashDrawCK)
        Me.Controls.Add(Me.DrawPort)
        Me.Controls.Add(Me.DBaudRate)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.DocketPrnCk)
        Me.Controls.Add(Me.PComport)
        Me.Controls.Add(Me.PBaudRate)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.topPanel)
        Me.Controls.Add(Me.Label9)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "comForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "comForm"
        Me.TopMost = True
        Me.Panel4.ResumeLayout(False)
        Me.topPanel.ResumeLayout(False)
        Me.topbutpanel.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents helpbox As System.Windows.Forms.Label
    Friend WithEvents topPanel As System.Windows.Forms.Panel
    Friend WithEvents topbutpanel As System.Windows.Forms.Panel
    Friend WithEvents helpBut As System.Windows.Forms.Button
    Friend WithEvents texitbut As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PBaudRate As System.Windows.Forms.ComboBox
    Friend WithEvents PComport As System.Windows.Forms.ComboBox
    Friend WithEvents DocketPrnCk As System.Windows.Forms.CheckBox
    Friend WithEvents CashDrawCK As System.Windows.Forms.CheckBox
    Friend WithEvents DrawPort As System.Windows.Forms.ComboBox
    Friend WithEvents DBaudRate As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents epsonCk As System.Windows.Forms.RadioButton
    Friend WithEvents StarCk As System.Windows.Forms.RadioButton
    Friend WithEvents CitizenCk As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents paidOnlyopt As System.Windows.Forms.RadioButton
    Friend WithEvents ask2printopt As System.Windows.Forms.RadioButton
    Friend WithEvents allPrintopt As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents okbut As System.Windows.Forms.Button
    Friend WithEvents testdocbut As System.Windows.Forms.Button
    Friend WithEvents TestDrawBut As System.Windows.Forms.Button
    Friend WithEvents CuterCk As System.Windows.Forms.CheckBox
    Friend WithEvents linesBox As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents pictureBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents chrBox As System.Windows.Forms.TextBox
End Class
