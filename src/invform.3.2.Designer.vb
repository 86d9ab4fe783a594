Partial Class invform
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(invform))
        Me.PrintSetBut1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PrintSetBut1.FlatAppearance.BorderSize = 0
        Me.PrintSetBut1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
        Me.PrintSetBut1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.PrintSetBut1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PrintSetBut1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrintSetBut1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PrintSetBut1.Image = CType(resources.GetObject("PrintSetBut1.Image"), System.Drawing.Image)
        Me.PrintSetBut1.Location = New System.Drawing.Point(785, 414)
        Me.PrintSetBut1.Name = "PrintSetBut1"
        Me.PrintSetBut1.Size = New System.Drawing.Size(107, 64)
        Me.PrintSetBut1.TabIndex = 42
        Me.PrintSetBut1.Tag = "Click to Select the printer and it's setting."
        Me.PrintSetBut1.Text = "Pri&nter Setup"
        Me.PrintSetBut1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PrintSetBut1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PrintSetBut1.UseVisualStyleBackColor = True
        '
        'okBut1
        '
        Me.okBut1.BackColor = System.Drawing.Color.Transparent
        Me.okBut1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.okBut1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.okBut1.FlatAppearance.BorderSize = 0
        Me.okBut1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
        Me.okBut1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.okBut1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.okBut1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.okBut1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.okBut1.Image = CType(resources.GetObject("okBut1.Image"), System.Drawing.Image)
        Me.okBut1.Location = New System.Drawing.Point(785, 484)
        Me.okBut1.Name = "okBut1"
        Me.okBut1.Size = New System.Drawing.Size(107, 64)
        Me.okBut1.TabIndex = 41
        Me.okBut1.Tag = "Click to return to main screen and save. "
        Me.okBut1.Text = "&Ok Save"
        Me.okBut1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.okBut1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.okBut1.UseVisualStyleBackColor = True
        '
        'NoItemsCk
        '
        Me.NoItemsCk.BackColor = System.Drawing.Color.Transparent
        Me.NoItemsCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoItemsCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.NoItemsCk.Location = New System.Drawing.Point(30, 277)
        Me.NoItemsCk.Name = "NoItemsCk"
        Me.NoItemsCk.Size = New System.Drawing.Size(379, 38)
        Me.NoItemsCk.TabIndex = 16
        Me.NoItemsCk.Tag = "Tick to stop the printing of items on the Invoice that have prices next to them o" & _
    "nly Total lines && No price lines. "
        Me.NoItemsCk.Text = "Dont Print any items on Invoice that have prices, only Totals, Subtotals,  Lines w" & _
    "ith no amounts && lines with a ""-"" in front. "
        Me.NoItemsCk.UseVisualStyleBackColor = False
        '
        'InvStatementCk
        '
        Me.InvStatementCk.AutoSize = True
        Me.InvStatementCk.BackColor = System.Drawing.Color.Transparent
        Me.InvStatementCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InvStatementCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.InvStatementCk.Location = New System.Drawing.Point(30, 44)
        Me.InvStatementCk.Name = "InvStatementCk"
        Me.InvStatementCk.Size = New System.Drawing.Size(388, 19)
        Me.InvStatementCk.TabIndex = 2
        Me.InvStatementCk.Tag = "Tick to Print "" Invoice / Statement "" on Invoices as No Statement will be sent. "
        Me.InvStatementCk.Text = "Print ""Invoice / Statement"" on Invoices as no Statement will be sent."
        Me.InvStatementCk.UseVisualStyleBackColor = False
        '
        'IndentCk
        '
        Me.IndentCk.BackColor = System.Drawing.Color.Transparent
        Me.IndentCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IndentCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.IndentCk.Location = New System.Drawing.Point(30, 198)
        Me.IndentCk.Name = "IndentCk"
        Me.IndentCk.Size = New System.Drawing.Size(293, 26)
        Me.IndentCk.TabIndex = 12
        Me.IndentCk.Tag = "Tick to Indent the description to make Part number look like it has its own colum" & _
            "n."
        Me.IndentCk.Text = "Put part numbers in column ( Indent Description )"
        Me.IndentCk.UseVisualStyleBackColor = False
        '
        'LineAmtCk
        '
        Me.LineAmtCk.AutoSize = True
        Me.LineAmtCk.BackColor = System.Drawing.Color.Transparent
        Me.LineAmtCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LineAmtCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LineAmtCk.Location = New System.Drawing.Point(447, 47)
        Me.LineAmtCk.Name = "LineAmtCk"
        Me.LineAmtCk.Size = New System.Drawing.Size(235, 19)
        Me.LineAmtCk.TabIndex = 19
        Me.LineAmtCk.Tag = "Tick to ask if you wish to print the each Item's  amounts on the form. "
        Me.LineAmtCk.Text = "Ask before printing Line Item amounts."
        Me.LineAmtCk.UseVisualStyleBackColor = False
        '
        'NoPartCk
        '
        Me.NoPartCk.AutoSize = True
        Me.NoPartCk.BackColor = System.Drawing.Color.Transparent
        Me.NoPartCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoPartCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.NoPartCk.Location = New System.Drawing.Point(30, 181)
        Me.NoPartCk.Name = "NoPartCk"
        Me.NoPartCk.Size = New System.Drawing.Size(213, 19)
        Me.NoPartCk.TabIndex = 11
        Me.NoPartCk.Tag = "Tick to stop Part numbers from printing on Forms."
        Me.NoPartCk.Text = "Dont Print any Part No's on Forms."
        Me.NoPartCk.UseVisualStyleBackColor = False
        '
        'ExtaxTotCk
        '
        Me.ExtaxTotCk.AutoSize = True
        Me.ExtaxTotCk.BackColor = System.Drawing.Color.Transparent
        Me.ExtaxTotCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExtaxTotCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ExtaxTotCk.Location = New System.Drawing.Point(222, 144)
        Me.ExtaxTotCk.Name = "ExtaxTotCk"
        Me.ExtaxTotCk.Size = New System.Drawing.Size(175, 19)
        Me.ExtaxTotCk.TabIndex = 9
        Me.ExtaxTotCk.Tag = "Tick to Print Line Item Totals as  a Extax amount on Printout."
        Me.ExtaxTotCk.Text = "Print Items Totals as Extax. "
        Me.ExtaxTotCk.UseVisualStyleBackColor = False
        '
        's2xCk
        '
        Me.s2xCk.AutoSize = True
        Me.s2xCk.BackColor = System.Drawing.Color.Transparent
        Me.s2xCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.s2xCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.s2xCk.Location = New System.Drawing.Point(661, 245)
        Me.s2xCk.Name = "s2xCk"
        Me.s2xCk.Size = New System.Drawing.Size(97, 19)
        Me.s2xCk.TabIndex = 31
        Me.s2xCk.Tag = "Tick to print out 2 copies when this form type is used."
        Me.s2xCk.Text = "Print 2 times."
        Me.s2xCk.UseVisualStyleBackColor = False
        '
        'Q2xCk
        '
        Me.Q2xCk.AutoSize = True
        Me.Q2xCk.BackColor = System.Drawing.Color.Transparent
        Me.Q2xCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Q2xCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Q2xCk.Location = New System.Drawing.Point(661, 187)
        Me.Q2xCk.Name = "Q2xCk"
        Me.Q2xCk.Size = New System.Drawing.Size(97, 19)
        Me.Q2xCk.TabIndex = 28
        Me.Q2xCk.Tag = "Tick to print out 2 copies when this form type is used."
        Me.Q2xCk.Text = "Print 2 times."
        Me.Q2xCk.UseVisualStyleBackColor = False
        '
        'j2xCk
        '
        Me.j2xCk.AutoSize = True
        Me.j2xCk.BackColor = System.Drawing.Color.Transparent
        Me.j2xCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.j2xCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.j2xCk.Location = New System.Drawing.Point(661, 162)
        Me.j2xCk.Name = "j2xCk"
        Me.j2xCk.Size = New System.Drawing.Size(97, 19)
        Me.j2xCk.TabIndex = 26
        Me.j2xCk.Tag = "Tick to print out 2 copies when this form type is used."
        Me.j2xCk.Text = "Print 2 times."
        Me.j2xCk.UseVisualStyleBackColor = False
        '
        'I2xCk
        '
        Me.I2xCk.AutoSize = True
        Me.I2xCk.BackColor = System.Drawing.Color.Transparent
        Me.I2xCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I2xCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.I2xCk.Location = New System.Drawing.Point(661, 137)
        Me.I2xCk.Name = "I2xCk"
        Me.I2xCk.Size = New System.Drawing.Size(97, 19)
        Me.I2xCk.TabIndex = 24
        Me.I2xCk.Tag = "Tick to print out 2 copies when this form type is used."
        Me.I2xCk.Text = "Print 2 times."
        Me.I2xCk.UseVisualStyleBackColor = False
        '
        'ItemStateCk
        '
        Me.ItemStateCk.AutoSize = True
        Me.ItemStateCk.BackColor = System.Drawing.Color.Transparent
        Me.ItemStateCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ItemStateCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ItemStateCk.Location = New System.Drawing.Point(447, 260)
        Me.ItemStateCk.Name = "ItemStateCk"
        Me.ItemStateCk.Size = New System.Drawing.Size(318, 19)
        Me.ItemStateCk.TabIndex = 32
        Me.ItemStateCk.Tag = "Tick to Itemize statements with all details on the Invoices listing. You must sel" & _
            "ect Form 0 or 3 for Statements and Email by PDF. "
        Me.ItemStateCk.Text = "Print Statements Itemized (Layouts 0 , 3 && PDF Email)"
        Me.ItemStateCk.UseVisualStyleBackColor = False
        '
        'RetailCk
        '
        Me.RetailCk.AutoSize = True
        Me.RetailCk.BackColor = System.Drawing.Color.Transparent
        Me.RetailCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RetailCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RetailCk.Location = New System.Drawing.Point(30, 103)
        Me.RetailCk.Name = "RetailCk"
        Me.RetailCk.Size = New System.Drawing.Size(239, 19)
        Me.RetailCk.TabIndex = 6
        Me.RetailCk.Tag = "Tick to Show Retail Prices on forms with Customer with ( Wholesale, Bulk && Trade" & _
            " ) discounts."
        Me.RetailCk.Text = "Show Retail Column ( Rates W,B,T ) or "
        Me.RetailCk.UseVisualStyleBackColor = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(444, 244)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(178, 15)
        Me.Label32.TabIndex = 30
        Me.Label32.Text = "Statement form layout ..............="
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(444, 187)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(178, 15)
        Me.Label31.TabIndex = 26
        Me.Label31.Text = "Quote or Estimate form layout ="
        '
        'JobFormBox
        '
        Me.JobFormBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JobFormBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JobFormBox.Location = New System.Drawing.Point(624, 160)
        Me.JobFormBox.MaxLength = 1
        Me.JobFormBox.Name = "JobFormBox"
        Me.JobFormBox.Size = New System.Drawing.Size(31, 21)
        Me.JobFormBox.TabIndex = 25
        Me.JobFormBox.Tag = "Enter the number of the form below you wish to use for Job cards"
        Me.JobFormBox.Text = "1"
        Me.JobFormBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(444, 162)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(177, 15)
        Me.Label30.TabIndex = 23
        Me.Label30.Text = "Job Card form layout ................="
        '
        'InvFormBox
        '
        Me.InvFormBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InvFormBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.InvFormBox.Location = New System.Drawing.Point(624, 135)
        Me.InvFormBox.MaxLength = 1
        Me.InvFormBox.Name = "InvFormBox"
        Me.InvFormBox.Size = New System.Drawing.Size(31, 21)
        Me.InvFormBox.TabIndex = 23
        Me.InvFormBox.Tag = "Enter the number of the form below you wish to use for Invoicing."
        Me.InvFormBox.Text = "1"
        Me.InvFormBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(444, 137)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(173, 15)
        Me.Label29.TabIndex = 20
        Me.Label29.Text = "Invoice, Lay by form layout .....="
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.Enabled = False
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(615, 331)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(41, 27)
        Me.Label28.TabIndex = 39
        Me.Label28.Text = " 3 "
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Enabled = False
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(427, 331)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(41, 27)
        Me.Label25.TabIndex = 38
        Me.Label25.Text = " 2 "
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Enabled = False
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(238, 331)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(41, 27)
        Me.Label24.TabIndex = 37
        Me.Label24.Text = " 1 "
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Enabled = False
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(50, 331)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(41, 27)
        Me.Label23.TabIndex = 36
        Me.Label23.Text = " 0 "
        '
        'alineleftbox
        '
        Me.alineleftbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.alineleftbox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.alineleftbox.Location = New System.Drawing.Point(446, 113)
        Me.alineleftbox.Name = "alineleftbox"
        Me.alineleftbox.Size = New System.Drawing.Size(38, 21)
        Me.alineleftbox.TabIndex = 22
        Me.alineleftbox.Tag = "Click to enter number of mm to print from the Left of the page for the start of p" & _
            "rinting "
        Me.alineleftbox.Text = "0"
        Me.alineleftbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'alinetopbox
        '
        Me.alinetopbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.alinetopbox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.alinetopbox.Location = New System.Drawing.Point(446, 88)
        Me.alinetopbox.Name = "alinetopbox"
        Me.alinetopbox.Size = New System.Drawing.Size(38, 21)
        Me.alinetopbox.TabIndex = 21
        Me.alinetopbox.Tag = "Click to enter number of mm to print from the top of the page for the start of pr" & _
            "inting "
        Me.alinetopbox.Text = "0"
        Me.alinetopbox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(483, 116)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(272, 15)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "mm  Alignment to start Printing from Left of page."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(483, 91)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(273, 15)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "mm  Alignment to start Printing from Top of page."
        '
        'LheadBut
        '
        Me.LheadBut.BackColor = System.Drawing.Color.Transparent
        Me.LheadBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.LheadBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.LheadBut.FlatAppearance.BorderSize = 0
        Me.LheadBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
        Me.LheadBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.LheadBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LheadBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LheadBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LheadBut.Image = CType(resources.GetObject("LheadBut.Image"), System.Drawing.Image)
        Me.LheadBut.Location = New System.Drawing.Point(785, 344)
        Me.LheadBut.Name = "LheadBut"
        Me.LheadBut.Size = New System.Drawing.Size(107, 64)
        Me.LheadBut.TabIndex = 43
        Me.LheadBut.Tag = "Click to show  and edit your letter head."
        Me.LheadBut.Text = "Letter &Head"
        Me.LheadBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.LheadBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.LheadBut.UseVisualStyleBackColor = True
        '
        'BlueChk
        '
        Me.BlueChk.BackColor = System.Drawing.Color.Transparent
        Me.BlueChk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BlueChk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BlueChk.Location = New System.Drawing.Point(628, 25)
        Me.BlueChk.Name = "BlueChk"
        Me.BlueChk.Size = New System.Drawing.Size(146, 24)
        Me.BlueChk.TabIndex = 18
        Me.BlueChk.Tag = "Tick to print in Colour ( boxes boxes  in blue instead of black )"
        Me.BlueChk.Text = "Print in Colour.  "
        Me.BlueChk.UseVisualStyleBackColor = False
        '
        'boxsChk
        '
        Me.boxsChk.AutoSize = True
        Me.boxsChk.BackColor = System.Drawing.Color.Transparent
        Me.boxsChk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxsChk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.boxsChk.Location = New System.Drawing.Point(447, 27)
        Me.boxsChk.Name = "boxsChk"
        Me.boxsChk.Size = New System.Drawing.Size(183, 19)
        Me.boxsChk.TabIndex = 17
        Me.boxsChk.Tag = "Tick to print boxes if using plain white paper and not pre-printed forms"
        Me.boxsChk.Text = "Print Boxes on Plain Paper --"
        Me.boxsChk.UseVisualStyleBackColor = False
        '
        'LHeadChk
        '
        Me.LHeadChk.AutoSize = True
        Me.LHeadChk.BackColor = System.Drawing.Color.Transparent
        Me.LHeadChk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LHeadChk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LHeadChk.Location = New System.Drawing.Point(30, 24)
        Me.LHeadChk.Name = "LHeadChk"
        Me.LHeadChk.Size = New System.Drawing.Size(192, 19)
        Me.LHeadChk.TabIndex = 0
        Me.LHeadChk.Tag = "Tick to print the Letter Head on the Form Print outs. if you are not using your o" & _
            "wn pre-printed Letter Heads"
        Me.LHeadChk.Text = "Print Letter Head on all Forms."
        Me.LHeadChk.UseVisualStyleBackColor = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackgroundImage = CType(resources.GetObject("PictureBox5.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox5.Location = New System.Drawing.Point(407, 324)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(164, 226)
        Me.PictureBox5.TabIndex = 38
        Me.PictureBox5.TabStop = False
        Me.PictureBox5.Tag = "Invoice layout samples"
        '
        'PictureBox4
        '
        Me.PictureBox4.BackgroundImage = CType(resources.GetObject("PictureBox4.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox4.Location = New System.Drawing.Point(218, 324)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(164, 226)
        Me.PictureBox4.TabIndex = 36
        Me.PictureBox4.TabStop = False
        Me.PictureBox4.Tag = "Invoice layout samples"
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.Location = New System.Drawing.Point(596, 324)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(164, 226)
        Me.PictureBox3.TabIndex = 34
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Tag = "Invoice layout samples"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Location = New System.Drawing.Point(33, 324)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(164, 226)
        Me.PictureBox2.TabIndex = 33
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Tag = "Invoice layout samples"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(0, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(558, 2)
        Me.Label18.TabIndex = 31
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label19.Location = New System.Drawing.Point(922, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(2, 563)
        Me.Label19.TabIndex = 30
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label20.Location = New System.Drawing.Point(2, 563)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(922, 2)
        Me.Label20.TabIndex = 29
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(737, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(200, 2)
        Me.Label21.TabIndex = 26
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.White
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label22.Location = New System.Drawing.Point(0, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(2, 565)
        Me.Label22.TabIndex = 25
        '
        'UnitWithTaxCk
        '
        Me.UnitWithTaxCk.AutoSize = True
        Me.UnitWithTaxCk.BackColor = System.Drawing.Color.Transparent
        Me.UnitWithTaxCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnitWithTaxCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.UnitWithTaxCk.Location = New System.Drawing.Point(30, 143)
        Me.UnitWithTaxCk.Name = "UnitWithTaxCk"
        Me.UnitWithTaxCk.Size = New System.Drawing.Size(192, 19)
        Me.UnitWithTaxCk.TabIndex = 8
        Me.UnitWithTaxCk.Tag = "Tick to Print items Unit prices with tax on printouts."
        Me.UnitWithTaxCk.Text = "Print items Unit prices with tax."
        Me.UnitWithTaxCk.UseVisualStyleBackColor = False
        '
        'Label85
        '
        Me.Label85.BackColor = System.Drawing.Color.Transparent
        Me.Label85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label85.Location = New System.Drawing.Point(20, 189)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(18, 21)
        Me.Label85.TabIndex = 153
        '
        'TaxxQutCk
        '
        Me.TaxxQutCk.AutoSize = True
        Me.TaxxQutCk.BackColor = System.Drawing.Color.Transparent
        Me.TaxxQutCk.Enabled = False
        Me.TaxxQutCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TaxxQutCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TaxxQutCk.Location = New System.Drawing.Point(314, 83)
        Me.TaxxQutCk.Name = "TaxxQutCk"
        Me.TaxxQutCk.Size = New System.Drawing.Size(111, 19)
        Me.TaxxQutCk.TabIndex = 5
        Me.TaxxQutCk.Tag = "Tick to print item tax times quantity . to give total tax for this item."
        Me.TaxxQutCk.Text = "Show Tax * Qty."
        Me.TaxxQutCk.UseVisualStyleBackColor = False
        '
        'taxpriceCk
        '
        Me.taxpriceCk.BackColor = System.Drawing.Color.Transparent
        Me.taxpriceCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.taxpriceCk.Location = New System.Drawing.Point(30, 83)
        Me.taxpriceCk.Name = "taxpriceCk"
        Me.taxpriceCk.Size = New System.Drawing.Size(287, 19)
        Me.taxpriceCk.TabIndex = 4
        Me.taxpriceCk.Tag = "Tick to print tax as an amount not as a percentage.  If tax amount can be greater" & _
            " than 999.99 then untick. (Unticked is standard) "
        Me.taxpriceCk.Text = "Print Tax Price - Not Percent. Untick if > 999.99 ."
        Me.taxpriceCk.UseVisualStyleBackColor = False
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label60.Location = New System.Drawing.Point(19, 112)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(18, 21)
        Me.Label60.TabIndex = 155
        '
        'FontCombo
        '
        Me.FontCombo.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.FontCombo.FormattingEnabled = True
        Me.FontCombo.Items.AddRange(New Object() {"Times New Roman", "Arial", "Microsoft Sans Serif", "Segoe Marker", "Buxton Sketch", "Century gothic", "Berlin Sans FB", "system", "Terminal"})
        Me.FontCombo.Location = New System.Drawing.Point(774, 23)
        Me.FontCombo.Name = "FontCombo"
        Me.FontCombo.Size = New System.Drawing.Size(130, 23)
        Me.FontCombo.TabIndex = 172
        Me.FontCombo.Tag = "Select a Font to use on Invoice Printout."
        '
        'fontLabel
        '
        Me.fontLabel.AutoSize = True
        Me.fontLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.fontLabel.Location = New System.Drawing.Point(774, 7)
        Me.fontLabel.Name = "fontLabel"
        Me.fontLabel.Size = New System.Drawing.Size(129, 15)
        Me.fontLabel.TabIndex = 173
        Me.fontLabel.Text = "Inv. Form Printout Font"
        '
        'buildAskCk
        '
        Me.buildAskCk.AutoSize = True
        Me.buildAskCk.BackColor = System.Drawing.Color.Transparent
        Me.buildAskCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buildAskCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.buildAskCk.Location = New System.Drawing.Point(30, 284)
        Me.buildAskCk.Name = "buildAskCk"
        Me.buildAskCk.Size = New System.Drawing.Size(342, 19)
        Me.buildAskCk.TabIndex = 14
        Me.buildAskCk.Tag = "Tick to: Do not ask to Reduce  build items stock Qty. when invoicing items with b" & _
            "uild lists."
        Me.buildAskCk.Text = "Do not ask to reduce build items stock Qty. when Invoicing."
        Me.buildAskCk.UseVisualStyleBackColor = False
        '
        'TotalPanel
        '
        Me.TotalPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.TotalPanel.BackgroundImage = CType(resources.GetObject("TotalPanel.BackgroundImage"), System.Drawing.Image)
        Me.TotalPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TotalPanel.Controls.Add(Me.LoadingLabel)
        Me.TotalPanel.Controls.Add(Me.servmanCk)
        Me.TotalPanel.Controls.Add(Me.ActTotPrtBut)
        Me.TotalPanel.Controls.Add(Me.listTotBut)
        Me.TotalPanel.Controls.Add(Me.bOrdCk)
        Me.TotalPanel.Controls.Add(Me.toNumBox)
        Me.TotalPanel.Controls.Add(Me.TotalsTopLabel)
        Me.TotalPanel.Controls.Add(Me.jobCk)
        Me.TotalPanel.Controls.Add(Me.Label55)
        Me.TotalPanel.Controls.Add(Me.Panel2)
        Me.TotalPanel.Controls.Add(Me.FromNumBox)
        Me.TotalPanel.Controls.Add(Me.Label51)
        Me.TotalPanel.Controls.Add(Me.PreToTotBox)
        Me.TotalPanel.Controls.Add(Me.salesCk)
        Me.TotalPanel.Controls.Add(Me.salesCombo)
        Me.TotalPanel.Controls.Add(Me.UserLabel)
        Me.TotalPanel.Controls.Add(Me.jobLabel)
        Me.TotalPanel.Controls.Add(Me.TotalsPanel)
        Me.TotalPanel.Controls.Add(Me.listBut)
        Me.TotalPanel.Controls.Add(Me.printBut)
        Me.TotalPanel.Controls.Add(Me.ExittotBut)
        Me.TotalPanel.Controls.Add(Me.Label17)
        Me.TotalPanel.Controls.Add(Me.Label14)
        Me.TotalPanel.Controls.Add(Me.Label15)
        Me.TotalPanel.Controls.Add(Me.Label12)
        Me.TotalPanel.Controls.Add(Me.Label13)
        Me.TotalPanel.Controls.Add(Me.Panel1)
        Me.TotalPanel.Location = New System.Drawing.Point(16, 125)
        Me.TotalPanel.Name = "TotalPanel"
        Me.TotalPanel.Size = New System.Drawing.Size(924, 565)
        Me.TotalPanel.TabIndex = 13
        Me.TotalPanel.Tag = "Sample Soft  0400000000    info@vendor.example"
        Me.TotalPanel.Visible = False
        '
        'LoadingLabel
        '
        Me.LoadingLabel.BackColor = System.Drawing.Color.Lime
        Me.LoadingLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LoadingLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoadingLabel.Location = New System.Drawing.Point(368, 300)
        Me.LoadingLabel.Name = "LoadingLabel"
        Me.LoadingLabel.Size = New System.Drawing.Size(349, 94)
        Me.LoadingLabel.TabIndex = 208
        Me.LoadingLabel.Text = "Adding Totals"
        Me.LoadingLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LoadingLabel.Visible = False
        '
        'servmanCk
        '
        Me.servmanCk.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.servmanCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.servmanCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.servmanCk.Location = New System.Drawing.Point(407, 206)
        Me.servmanCk.Name = "servmanCk"
        Me.servmanCk.Size = New System.Drawing.Size(161, 22)
        Me.servmanCk.TabIndex = 209
        Me.servmanCk.Tag = "Tick if you wish to total Invoices for a selected Service man "
        Me.servmanCk.Text = "For Serviceman Only"
        Me.servmanCk.UseVisualStyleBackColor = False
        '
        'ActTotPrtBut
        '
        Me.ActTotPrtBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ActTotPrtBut.BackColor = System.Drawing.Color.Transparent
        Me.ActTotPrtBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ActTotPrtBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.ActTotPrtBut.FlatAppearance.BorderSize = 0
        Me.ActTotPrtBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.ActTotPrtBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ActTotPrtBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ActTotPrtBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActTotPrtBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ActTotPrtBut.Image = CType(resources.GetObject("ActTotPrtBut.Image"), System.Drawing.Image)
        Me.ActTotPrtBut.Location = New System.Drawing.Point(779, 174)
        Me.ActTotPrtBut.Name = "ActTotPrtBut"
        Me.ActTotPrtBut.Size = New System.Drawing.Size(111, 68)
        Me.ActTotPrtBut.TabIndex = 1
        Me.ActTotPrtBut.Tag = "Click to Print Accounts Total as per Screen setups"
        Me.ActTotPrtBut.Text = "Pri&nt Account List"
        Me.ActTotPrtBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ActTotPrtBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ActTotPrtBut.UseVisualStyleBackColor = False
        '
        'listTotBut
        '
        Me.listTotBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.listTotBut.BackColor = System.Drawing.Color.Transparent
        Me.listTotBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.listTotBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.listTotBut.FlatAppearance.BorderSize = 0
        Me.listTotBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.listTotBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.listTotBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.listTotBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listTotBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.listTotBut.Image = CType(resources.GetObject("listTotBut.Image"), System.Drawing.Image)
        Me.listTotBut.Location = New System.Drawing.Point(779, 263)
        Me.listTotBut.Name = "listTotBut"
        Me.listTotBut.Size = New System.Drawing.Size(111, 68)
        Me.listTotBut.TabIndex = 2
        Me.listTotBut.Tag = "Click to Print Total as per Screen"
        Me.listTotBut.Text = "Pri&nt List"
        Me.listTotBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.listTotBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.listTotBut.UseVisualStyleBackColor = False
        '
        'bOrdCk
        '
        Me.bOrdCk.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.bOrdCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bOrdCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bOrdCk.Location = New System.Drawing.Point(407, 478)
        Me.bOrdCk.Name = "bOrdCk"
        Me.bOrdCk.Size = New System.Drawing.Size(306, 25)
        Me.bOrdCk.TabIndex = 10
        Me.bOrdCk.Text = "Include &Back Orders when Adding Totals "
        Me.bOrdCk.UseVisualStyleBackColor = False
        '
        'toNumBox
        '
        Me.toNumBox.BackColor = System.Drawing.Color.White
        Me.toNumBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toNumBox.Location = New System.Drawing.Point(654, 137)
        Me.toNumBox.MaxLength = 4
        Me.toNumBox.Name = "toNumBox"
        Me.toNumBox.Size = New System.Drawing.Size(59, 22)
        Me.toNumBox.TabIndex = 6
        Me.toNumBox.Tag = "Enter the Invoice number to total to."
        Me.toNumBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TotalsTopLabel
        '
        Me.TotalsTopLabel.BackColor = System.Drawing.Color.Transparent
        Me.TotalsTopLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalsTopLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TotalsTopLabel.Location = New System.Drawing.Point(39, 23)
        Me.TotalsTopLabel.Name = "TotalsTopLabel"
        Me.TotalsTopLabel.Size = New System.Drawing.Size(848, 25)
        Me.TotalsTopLabel.TabIndex = 193
        Me.TotalsTopLabel.Text = "Invoice Totals"
        Me.TotalsTopLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'jobCk
        '
        Me.jobCk.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.jobCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.jobCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.jobCk.Location = New System.Drawing.Point(407, 454)
        Me.jobCk.Name = "jobCk"
        Me.jobCk.Size = New System.Drawing.Size(267, 25)
        Me.jobCk.TabIndex = 9
        Me.jobCk.Text = "Include &Job Cards when Adding Totals "
        Me.jobCk.UseVisualStyleBackColor = False
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label55.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label55.Location = New System.Drawing.Point(389, 447)
        Me.Label55.Name = "Label55"
        Me.Label55.Padding = New System.Windows.Forms.Padding(14, 10, 0, 0)
        Me.Label55.Size = New System.Drawing.Size(369, 60)
        Me.Label55.TabIndex = 9
        Me.Label55.Tag = "This Field is renamable in setup"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Panel2.Controls.Add(Me.SpareOpt)
        Me.Panel2.Controls.Add(Me.noFindOpt)
        Me.Panel2.Controls.Add(Me.JobOpt)
        Me.Panel2.Controls.Add(Me.CodeOpt)
        Me.Panel2.Controls.Add(Me.Label54)
        Me.Panel2.Controls.Add(Me.FindBox)
        Me.Panel2.Location = New System.Drawing.Point(389, 328)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(369, 107)
        Me.Panel2.TabIndex = 8
        '
        'SpareOpt
        '
        Me.SpareOpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SpareOpt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SpareOpt.Location = New System.Drawing.Point(192, 40)
        Me.SpareOpt.Name = "SpareOpt"
        Me.SpareOpt.Size = New System.Drawing.Size(164, 20)
        Me.SpareOpt.TabIndex = 206
        Me.SpareOpt.Tag = "Select this option to search in this field."
        Me.SpareOpt.Text = "Find in Spare Field"
        Me.SpareOpt.UseVisualStyleBackColor = True
        '
        'noFindOpt
        '
        Me.noFindOpt.AutoSize = True
        Me.noFindOpt.Checked = True
        Me.noFindOpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.noFindOpt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.noFindOpt.Location = New System.Drawing.Point(18, 14)
        Me.noFindOpt.Name = "noFindOpt"
        Me.noFindOpt.Size = New System.Drawing.Size(136, 20)
        Me.noFindOpt.TabIndex = 0
        Me.noFindOpt.TabStop = True
        Me.noFindOpt.Tag = "S&elect this option to not search in the 3 fields listed."
        Me.noFindOpt.Text = "No Text Searc&hing"
        Me.noFindOpt.UseVisualStyleBackColor = True
        '
        'JobOpt
        '
        Me.JobOpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JobOpt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JobOpt.Location = New System.Drawing.Point(192, 14)
        Me.JobOpt.Name = "JobOpt"
        Me.JobOpt.Size = New System.Drawing.Size(164, 20)
        Me.JobOpt.TabIndex = 1
        Me.JobOpt.Tag = "Select this option to search in this field."
        Me.JobOpt.Text = "Find in Job Number"
        Me.JobOpt.UseVisualStyleBackColor = True
        '
        'CodeOpt
        '
        Me.CodeOpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodeOpt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CodeOpt.Location = New System.Drawing.Point(18, 40)
        Me.CodeOpt.Name = "CodeOpt"
        Me.CodeOpt.Size = New System.Drawing.Size(164, 20)
        Me.CodeOpt.TabIndex = 2
        Me.CodeOpt.Tag = "Select this option to search in this field."
        Me.CodeOpt.Text = "Find in Code Field  "
        Me.CodeOpt.UseVisualStyleBackColor = True
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label54.Location = New System.Drawing.Point(15, 69)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(136, 18)
        Me.Label54.TabIndex = 202
        Me.Label54.Text = "Enter Data to Find "
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'FindBox
        '
        Me.FindBox.BackColor = System.Drawing.Color.White
        Me.FindBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FindBox.Location = New System.Drawing.Point(155, 66)
        Me.FindBox.Name = "FindBox"
        Me.FindBox.Size = New System.Drawing.Size(176, 22)
        Me.FindBox.TabIndex = 3
        Me.FindBox.Tag = "Enter the text to search for in the above fields."
        Me.FindBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FromNumBox
        '
        Me.FromNumBox.AcceptsReturn = True
        Me.FromNumBox.BackColor = System.Drawing.Color.White
        Me.FromNumBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FromNumBox.Location = New System.Drawing.Point(563, 137)
        Me.FromNumBox.MaxLength = 4
        Me.FromNumBox.Name = "FromNumBox"
        Me.FromNumBox.Size = New System.Drawing.Size(59, 22)
        Me.FromNumBox.TabIndex = 5
        Me.FromNumBox.Tag = "Enter the first invoice number to start totaling from."
        Me.FromNumBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label51.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label51.Location = New System.Drawing.Point(389, 123)
        Me.Label51.Name = "Label51"
        Me.Label51.Padding = New System.Windows.Forms.Padding(35, 17, 0, 0)
        Me.Label51.Size = New System.Drawing.Size(369, 48)
        Me.Label51.TabIndex = 5
        Me.Label51.Tag = "This Field is renamable in setup"
        Me.Label51.Text = "From Invoice Number                        To"
        '
        'PreToTotBox
        '
        Me.PreToTotBox.BackColor = System.Drawing.Color.White
        Me.PreToTotBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.PreToTotBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PreToTotBox.Location = New System.Drawing.Point(679, 78)
        Me.PreToTotBox.MaxLength = 1
        Me.PreToTotBox.Name = "PreToTotBox"
        Me.PreToTotBox.Size = New System.Drawing.Size(40, 22)
        Me.PreToTotBox.TabIndex = 4
        Me.PreToTotBox.Tag = "Enter the  Book Prefix to total."
        Me.PreToTotBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'salesCk
        '
        Me.salesCk.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.salesCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.salesCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.salesCk.Location = New System.Drawing.Point(407, 186)
        Me.salesCk.Name = "salesCk"
        Me.salesCk.Size = New System.Drawing.Size(161, 22)
        Me.salesCk.TabIndex = 7
        Me.salesCk.Tag = "Tick if you wish to total Invoices for a selected sales person"
        Me.salesCk.Text = "For Sales Person Only"
        Me.salesCk.UseVisualStyleBackColor = False
        '
        'salesCombo
        '
        Me.salesCombo.DropDownHeight = 150
        Me.salesCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.salesCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.salesCombo.IntegralHeight = False
        Me.salesCombo.Location = New System.Drawing.Point(568, 195)
        Me.salesCombo.Name = "salesCombo"
        Me.salesCombo.Size = New System.Drawing.Size(165, 24)
        Me.salesCombo.TabIndex = 8
        Me.salesCombo.Tag = "Select the sales person from this list."
        '
        'UserLabel
        '
        Me.UserLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.UserLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.UserLabel.Location = New System.Drawing.Point(389, 183)
        Me.UserLabel.Name = "UserLabel"
        Me.UserLabel.Padding = New System.Windows.Forms.Padding(0, 0, 170, 0)
        Me.UserLabel.Size = New System.Drawing.Size(369, 48)
        Me.UserLabel.TabIndex = 6
        Me.UserLabel.Tag = "This Field is renamable in setup"
        Me.UserLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'jobLabel
        '
        Me.jobLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.jobLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.jobLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.jobLabel.Location = New System.Drawing.Point(389, 64)
        Me.jobLabel.Name = "jobLabel"
        Me.jobLabel.Padding = New System.Windows.Forms.Padding(35, 17, 0, 0)
        Me.jobLabel.Size = New System.Drawing.Size(369, 48)
        Me.jobLabel.TabIndex = 4
        Me.jobLabel.Tag = "This Field is renamable in setup"
        Me.jobLabel.Text = "Select the Invoice Book to Add Totals in."
        '
        'TotalsPanel
        '
        Me.TotalsPanel.BackColor = System.Drawing.Color.Transparent
    End Sub

End Class
