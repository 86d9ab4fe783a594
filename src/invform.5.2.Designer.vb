Partial Class invform
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(invform))
        '
        'Label42
        '
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label42.Location = New System.Drawing.Point(402, 405)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(55, 15)
        Me.Label42.TabIndex = 121
        Me.Label42.Text = "Estimate"
        '
        'AutoTaxRateCk
        '
        Me.AutoTaxRateCk.AutoSize = True
        Me.AutoTaxRateCk.BackColor = System.Drawing.Color.Transparent
        Me.AutoTaxRateCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoTaxRateCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AutoTaxRateCk.Location = New System.Drawing.Point(30, 117)
        Me.AutoTaxRateCk.Name = "AutoTaxRateCk"
        Me.AutoTaxRateCk.Size = New System.Drawing.Size(350, 19)
        Me.AutoTaxRateCk.TabIndex = 5
        Me.AutoTaxRateCk.Tag = "Tick to Automatically put Tax rate in Tax column if a Rate is not typed in, You m" & _
            "ust enter 0 for No GST. "
        Me.AutoTaxRateCk.Text = "Automatically put Default Tax rate                  in Tax column.   "
        Me.AutoTaxRateCk.UseVisualStyleBackColor = False
        '
        'FourDecCk
        '
        Me.FourDecCk.AutoSize = True
        Me.FourDecCk.BackColor = System.Drawing.Color.Transparent
        Me.FourDecCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FourDecCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FourDecCk.Location = New System.Drawing.Point(30, 201)
        Me.FourDecCk.Name = "FourDecCk"
        Me.FourDecCk.Size = New System.Drawing.Size(293, 19)
        Me.FourDecCk.TabIndex = 10
        Me.FourDecCk.Tag = "Tick to Total ExTax Amounts to 4 decimal places .  Always Tick with G.S.T.)"
        Me.FourDecCk.Text = "Total ExTax to 4 decimal places (Tick with G.S.T.)"
        Me.FourDecCk.UseVisualStyleBackColor = False
        '
        'FiveCentCk
        '
        Me.FiveCentCk.AutoSize = True
        Me.FiveCentCk.BackColor = System.Drawing.Color.Transparent
        Me.FiveCentCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FiveCentCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FiveCentCk.Location = New System.Drawing.Point(30, 173)
        Me.FiveCentCk.Name = "FiveCentCk"
        Me.FiveCentCk.Size = New System.Drawing.Size(147, 19)
        Me.FiveCentCk.TabIndex = 8
        Me.FiveCentCk.Tag = "Tick to Round the total of the Invoice to 5 cents."
        Me.FiveCentCk.Text = "Round total to 5 cents."
        Me.FiveCentCk.UseVisualStyleBackColor = False
        '
        'GstCk
        '
        Me.GstCk.AutoSize = True
        Me.GstCk.BackColor = System.Drawing.Color.Transparent
        Me.GstCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GstCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GstCk.Location = New System.Drawing.Point(30, 89)
        Me.GstCk.Name = "GstCk"
        Me.GstCk.Size = New System.Drawing.Size(350, 19)
        Me.GstCk.TabIndex = 4
        Me.GstCk.Tag = "Tick to use G.S.T = Tax on sell Price OR Untick for Sales Tax = Tax on Buy Price"
        Me.GstCk.Text = "G.S.Tax = Tax on sell Price  OR  Untick for Tax on Buy Price."
        Me.GstCk.UseVisualStyleBackColor = False
        '
        'HireBox
        '
        Me.HireBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HireBox.Location = New System.Drawing.Point(485, 197)
        Me.HireBox.MaxLength = 60
        Me.HireBox.Name = "HireBox"
        Me.HireBox.Size = New System.Drawing.Size(411, 21)
        Me.HireBox.TabIndex = 29
        Me.HireBox.Tag = "Click to enter a 2nd message you would like to print on your remittance."
        '
        'LaybuyBox
        '
        Me.LaybuyBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LaybuyBox.Location = New System.Drawing.Point(485, 156)
        Me.LaybuyBox.MaxLength = 60
        Me.LaybuyBox.Name = "LaybuyBox"
        Me.LaybuyBox.Size = New System.Drawing.Size(411, 21)
        Me.LaybuyBox.TabIndex = 28
        Me.LaybuyBox.Tag = "Click to enter any message you would like to print on your remittance."
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label40.Location = New System.Drawing.Point(397, 200)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(76, 15)
        Me.Label40.TabIndex = 110
        Me.Label40.Text = "Hire Notpaid"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label41.Location = New System.Drawing.Point(390, 159)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(87, 15)
        Me.Label41.TabIndex = 109
        Me.Label41.Text = "Lay by Notpaid"
        '
        'EstBox
        '
        Me.EstBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EstBox.Location = New System.Drawing.Point(485, 402)
        Me.EstBox.MaxLength = 60
        Me.EstBox.Name = "EstBox"
        Me.EstBox.Size = New System.Drawing.Size(411, 21)
        Me.EstBox.TabIndex = 34
        Me.EstBox.Tag = "Click to enter a 2nd message you would like to print on your remittance."
        '
        'QuoteBox
        '
        Me.QuoteBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QuoteBox.Location = New System.Drawing.Point(485, 361)
        Me.QuoteBox.MaxLength = 60
        Me.QuoteBox.Name = "QuoteBox"
        Me.QuoteBox.Size = New System.Drawing.Size(411, 21)
        Me.QuoteBox.TabIndex = 33
        Me.QuoteBox.Tag = "Click to enter any message you would like to print on your remittance."
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label38.Location = New System.Drawing.Point(91, 37)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(169, 15)
        Me.Label38.TabIndex = 106
        Me.Label38.Text = "Invoices Per Book 100 - 9999 "
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label39.Location = New System.Drawing.Point(402, 358)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(62, 30)
        Me.Label39.TabIndex = 105
        Me.Label39.Text = "Quote & " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ProForma"
        Me.Label39.UseMnemonic = False
        '
        'StatementBox
        '
        Me.StatementBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatementBox.Location = New System.Drawing.Point(485, 320)
        Me.StatementBox.MaxLength = 60
        Me.StatementBox.Name = "StatementBox"
        Me.StatementBox.Size = New System.Drawing.Size(411, 21)
        Me.StatementBox.TabIndex = 32
        Me.StatementBox.Tag = "Click to enter a 2nd message you would like to print on your remittance."
        '
        'OverdueBox
        '
        Me.OverdueBox.AcceptsReturn = True
        Me.OverdueBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OverdueBox.Location = New System.Drawing.Point(485, 279)
        Me.OverdueBox.MaxLength = 60
        Me.OverdueBox.Name = "OverdueBox"
        Me.OverdueBox.Size = New System.Drawing.Size(411, 21)
        Me.OverdueBox.TabIndex = 31
        Me.OverdueBox.Tag = "Click to enter any message you would like to print on your remittance."
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label36.Location = New System.Drawing.Point(402, 323)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(63, 15)
        Me.Label36.TabIndex = 102
        Me.Label36.Text = "Statement"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label37.Location = New System.Drawing.Point(399, 282)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(74, 15)
        Me.Label37.TabIndex = 101
        Me.Label37.Text = "Overdue Inv."
        '
        'PaidBox
        '
        Me.PaidBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PaidBox.Location = New System.Drawing.Point(486, 238)
        Me.PaidBox.MaxLength = 60
        Me.PaidBox.Name = "PaidBox"
        Me.PaidBox.Size = New System.Drawing.Size(411, 21)
        Me.PaidBox.TabIndex = 30
        Me.PaidBox.Tag = "Click to enter a 2nd message you would like to print on your remittance."
        '
        'notpaidBox
        '
        Me.notpaidBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.notpaidBox.Location = New System.Drawing.Point(485, 115)
        Me.notpaidBox.MaxLength = 60
        Me.notpaidBox.Name = "notpaidBox"
        Me.notpaidBox.Size = New System.Drawing.Size(411, 21)
        Me.notpaidBox.TabIndex = 27
        Me.notpaidBox.Tag = "Click to enter any message you would like to print on your remittance."
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(395, 241)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(83, 15)
        Me.Label34.TabIndex = 98
        Me.Label34.Text = "Paid / Receipt"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(390, 118)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(91, 15)
        Me.Label35.TabIndex = 97
        Me.Label35.Text = "Invoice Notpaid"
        '
        'noteBox2
        '
        Me.noteBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.noteBox2.Location = New System.Drawing.Point(485, 74)
        Me.noteBox2.MaxLength = 60
        Me.noteBox2.Name = "noteBox2"
        Me.noteBox2.Size = New System.Drawing.Size(411, 21)
        Me.noteBox2.TabIndex = 26
        Me.noteBox2.Tag = "Click to enter a 2nd message you would like to print on your remittance."
        '
        'noteBox1
        '
        Me.noteBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.noteBox1.Location = New System.Drawing.Point(486, 33)
        Me.noteBox1.MaxLength = 60
        Me.noteBox1.Name = "noteBox1"
        Me.noteBox1.Size = New System.Drawing.Size(411, 21)
        Me.noteBox1.TabIndex = 25
        Me.noteBox1.Tag = "Click to enter any message you would like to print on your remittance."
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(390, 77)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(90, 15)
        Me.Label27.TabIndex = 94
        Me.Label27.Text = "Message No 2."
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(390, 36)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(90, 15)
        Me.Label26.TabIndex = 93
        Me.Label26.Text = "Message No 1."
        '
        'emailCk
        '
        Me.emailCk.AutoSize = True
        Me.emailCk.BackColor = System.Drawing.Color.Transparent
        Me.emailCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.emailCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.emailCk.Location = New System.Drawing.Point(30, 145)
        Me.emailCk.Name = "emailCk"
        Me.emailCk.Size = New System.Drawing.Size(328, 19)
        Me.emailCk.TabIndex = 7
        Me.emailCk.Tag = "Click to use Microsoft Outlook to email rather than Velravan Cynefen internal emailer"
        Me.emailCk.Text = "Email using Outlook not Velravan Cynefen.  (Default is unticked)"
        Me.emailCk.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(373, 2)
        Me.Label7.TabIndex = 24
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(552, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(375, 2)
        Me.Label6.TabIndex = 23
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(2, 539)
        Me.Label5.TabIndex = 22
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label4.Location = New System.Drawing.Point(922, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(2, 539)
        Me.Label4.TabIndex = 21
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label3.Location = New System.Drawing.Point(0, 539)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(924, 2)
        Me.Label3.TabIndex = 20
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label48.Location = New System.Drawing.Point(30, 308)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(334, 15)
        Me.Label48.TabIndex = 15
        Me.Label48.Tag = "Enter the number of Point per Dollar as a Default Minimum for all Invoice Lines. "
        Me.Label48.Text = "Points Per Dollar 1-9                  Default Minimum for all lines."
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label58.Location = New System.Drawing.Point(33, 374)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(320, 14)
        Me.Label58.TabIndex = 122
        Me.Label58.Text = "NOTE: Order Field must still be a customer Reference if renamed."
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label59.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label59.Location = New System.Drawing.Point(32, 413)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(189, 14)
        Me.Label59.TabIndex = 152
        Me.Label59.Text = "Don't Rename if using Mobile Invoicing"
        '
        'sermanCk
        '
        Me.sermanCk.AutoSize = True
        Me.sermanCk.BackColor = System.Drawing.Color.Transparent
        Me.sermanCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sermanCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sermanCk.Location = New System.Drawing.Point(229, 331)
        Me.sermanCk.Name = "sermanCk"
        Me.sermanCk.Size = New System.Drawing.Size(157, 19)
        Me.sermanCk.TabIndex = 18
        Me.sermanCk.Tag = "Tick to Print the Service Rep on the Invoice form not the Sales Rep."
        Me.sermanCk.Text = "Use ServiceRep Instead"
        Me.sermanCk.UseVisualStyleBackColor = False
        '
        'RepNoPrtCk
        '
        Me.RepNoPrtCk.AutoSize = True
        Me.RepNoPrtCk.BackColor = System.Drawing.Color.Transparent
        Me.RepNoPrtCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepNoPrtCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RepNoPrtCk.Location = New System.Drawing.Point(31, 330)
        Me.RepNoPrtCk.Name = "RepNoPrtCk"
        Me.RepNoPrtCk.Size = New System.Drawing.Size(204, 19)
        Me.RepNoPrtCk.TabIndex = 17
        Me.RepNoPrtCk.Tag = "Tick to NOT put Sale Reps on Invoice Printouts"
        Me.RepNoPrtCk.Text = "Dont Print Sales Rep on Invoice. "
        Me.RepNoPrtCk.UseVisualStyleBackColor = False
        '
        'topbarPanel
        '
        Me.topbarPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.topbarPanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.topbarPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.topbarPanel.Controls.Add(Me.topbutpanel)
        Me.topbarPanel.Controls.Add(Me.biznamelabel)
        Me.topbarPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.topbarPanel.Location = New System.Drawing.Point(0, 0)
        Me.topbarPanel.Name = "topbarPanel"
        Me.topbarPanel.Size = New System.Drawing.Size(926, 48)
        Me.topbarPanel.TabIndex = 57
        '
        'topbutpanel
        '
        Me.topbutpanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.topbutpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.topbutpanel.Controls.Add(Me.tmaxbut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.topbutpanel.Location = New System.Drawing.Point(788, 9)
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.Size = New System.Drawing.Size(118, 28)
        Me.topbutpanel.TabIndex = 55
        '
        'helpBut
        '
        Me.helpBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.helpBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.helpBut.BackgroundImage = CType(resources.GetObject("helpBut.BackgroundImage"), System.Drawing.Image)
        Me.helpBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.helpBut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.helpBut.FlatAppearance.BorderSize = 0
        Me.helpBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.helpBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.helpBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.helpBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpBut.ForeColor = System.Drawing.Color.White
        Me.helpBut.Location = New System.Drawing.Point(3, 0)
        Me.helpBut.Margin = New System.Windows.Forms.Padding(0)
        Me.helpBut.Name = "helpBut"
        Me.helpBut.Size = New System.Drawing.Size(28, 28)
        Me.helpBut.TabIndex = 22
        Me.helpBut.TabStop = False
        Me.helpBut.Tag = "Click to view help files."
        Me.helpBut.UseVisualStyleBackColor = False
        '
        'tmaxbut
        '
        Me.tmaxbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tmaxbut.BackColor = System.Drawing.Color.Blue
        Me.tmaxbut.BackgroundImage = My.Resources.Resources.butmax1
        Me.tmaxbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tmaxbut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.tmaxbut.FlatAppearance.BorderSize = 0
        Me.tmaxbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.tmaxbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tmaxbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tmaxbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tmaxbut.ForeColor = System.Drawing.Color.White
        Me.tmaxbut.Location = New System.Drawing.Point(61, 0)
        Me.tmaxbut.Margin = New System.Windows.Forms.Padding(0)
        Me.tmaxbut.Name = "tmaxbut"
        Me.tmaxbut.Size = New System.Drawing.Size(28, 28)
        Me.tmaxbut.TabIndex = 21
        Me.tmaxbut.TabStop = False
        Me.tmaxbut.Tag = "Click to re-size window."
        Me.tmaxbut.UseVisualStyleBackColor = False
        '
        'texitbut
        '
        Me.texitbut.BackColor = System.Drawing.Color.Red
        Me.texitbut.BackgroundImage = My.Resources.Resources.butexit
        Me.texitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.texitbut.Dock = System.Windows.Forms.DockStyle.Right
        Me.texitbut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.texitbut.FlatAppearance.BorderSize = 0
        Me.texitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Maroon
        Me.texitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.texitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.texitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.texitbut.ForeColor = System.Drawing.Color.White
        Me.texitbut.Location = New System.Drawing.Point(90, 0)
        Me.texitbut.Margin = New System.Windows.Forms.Padding(0)
        Me.texitbut.Name = "texitbut"
        Me.texitbut.Size = New System.Drawing.Size(28, 28)
        Me.texitbut.TabIndex = 19
        Me.texitbut.TabStop = False
        Me.texitbut.Tag = "Click to exit Invoicing"
        Me.texitbut.Text = "      X"
        Me.texitbut.UseVisualStyleBackColor = False
        '
        'Tminbut
        '
        Me.Tminbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tminbut.BackColor = System.Drawing.Color.Blue
        Me.Tminbut.BackgroundImage = CType(resources.GetObject("Tminbut.BackgroundImage"), System.Drawing.Image)
        Me.Tminbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Tminbut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Tminbut.FlatAppearance.BorderSize = 0
        Me.Tminbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.Tminbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Tminbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Tminbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tminbut.ForeColor = System.Drawing.Color.White
        Me.Tminbut.Location = New System.Drawing.Point(32, 0)
        Me.Tminbut.Margin = New System.Windows.Forms.Padding(0)
        Me.Tminbut.Name = "Tminbut"
        Me.Tminbut.Size = New System.Drawing.Size(28, 28)
        Me.Tminbut.TabIndex = 20
        Me.Tminbut.TabStop = False
        Me.Tminbut.Tag = "Click to minimize to toolbar."
        Me.Tminbut.UseVisualStyleBackColor = False
        '
        'biznamelabel
        '
        Me.biznamelabel.BackColor = System.Drawing.Color.Transparent
        Me.biznamelabel.Font = New System.Drawing.Font("Times New Roman", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.biznamelabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(117, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(172, Byte), Integer))
        Me.biznamelabel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.biznamelabel.Location = New System.Drawing.Point(0, 0)
        Me.biznamelabel.Margin = New System.Windows.Forms.Padding(0)
        Me.biznamelabel.Name = "biznamelabel"
        Me.biznamelabel.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.biznamelabel.Size = New System.Drawing.Size(771, 48)
        Me.biznamelabel.TabIndex = 6
        Me.biznamelabel.Text = "Velravan Cynefen Software"
        Me.biznamelabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'botpanel
        '
        Me.botpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.botpanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.botpanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.botpanel.Controls.Add(Me.Label47)
        Me.botpanel.Controls.Add(Me.botdatepan)
        Me.botpanel.Controls.Add(Me.helpbox)
        Me.botpanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botpanel.Location = New System.Drawing.Point(0, 647)
        Me.botpanel.Name = "botpanel"
        Me.botpanel.Size = New System.Drawing.Size(926, 38)
        Me.botpanel.TabIndex = 10
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.FromArgb(CType(CType(117, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(172, Byte), Integer))
        Me.Label47.Location = New System.Drawing.Point(834, 10)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(81, 18)
        Me.Label47.TabIndex = 3
        Me.Label47.Text = "Computer 00"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'botdatepan
        '
        Me.botdatepan.BackColor = System.Drawing.Color.Transparent
        Me.botdatepan.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botdatepan.ForeColor = System.Drawing.Color.FromArgb(CType(CType(117, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(172, Byte), Integer))
        Me.botdatepan.Location = New System.Drawing.Point(642, 10)
        Me.botdatepan.Name = "botdatepan"
        Me.botdatepan.Size = New System.Drawing.Size(185, 18)
        Me.botdatepan.TabIndex = 1
        Me.botdatepan.Text = "Label3"
        Me.botdatepan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'helpbox
        '
        Me.helpbox.BackColor = System.Drawing.Color.Transparent
        Me.helpbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpbox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(117, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(172, Byte), Integer))
        Me.helpbox.Location = New System.Drawing.Point(13, 10)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Size = New System.Drawing.Size(622, 18)
        Me.helpbox.TabIndex = 0
        Me.helpbox.Tag = "Velravan Cynefen Software  0400000000    info@bizzwizz.example"
        Me.helpbox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'invform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(926, 685)
        Me.ControlBox = False
        Me.Controls.Add(Me.mainpanel)
        Me.Controls.Add(Me.invsetupPanel)
        Me.Controls.Add(Me.setupPanel)
        Me.Controls.Add(Me.TotalPanel)
        Me.Controls.Add(Me.conNotepanel)
        Me.Controls.Add(Me.TabbutPanel)
        Me.Controls.Add(Me.topbarPanel)
        Me.Controls.Add(Me.botpanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximumSize = New System.Drawing.Size(942, 724)
        Me.MinimumSize = New System.Drawing.Size(200, 200)
        Me.Name = "invform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "942, 724"
        Me.Text = "Form1"
        Me.TabbutPanel.ResumeLayout(False)
        Me.TabbutPanel.PerformLayout()
        Me.conNotepanel.ResumeLayout(False)
        Me.conNotepanel.PerformLayout()
        Me.mainpanel.ResumeLayout(False)
        Me.mainpanel.PerformLayout()
        CType(Me.flash, System.ComponentModel.ISupportInitialize).EndInit()
        Me.menupanel.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.invsetupPanel.ResumeLayout(False)
        Me.invsetupPanel.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TotalPanel.ResumeLayout(False)
        Me.TotalPanel.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TotalsPanel.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.datesetPanel.ResumeLayout(False)
        Me.datesetPanel.PerformLayout()
        Me.setupPanel.ResumeLayout(False)
        Me.setupPanel.PerformLayout()
        Me.topbarPanel.ResumeLayout(False)
        Me.topbutpanel.ResumeLayout(False)
        Me.botpanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
