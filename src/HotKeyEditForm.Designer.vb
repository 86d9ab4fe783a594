<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HotKeyEditForm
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.captionBox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.findBox = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.colorCombo = New System.Windows.Forms.ComboBox()
        Me.modeGroup = New System.Windows.Forms.GroupBox()
        Me.scanRb = New System.Windows.Forms.RadioButton()
        Me.findRb = New System.Windows.Forms.RadioButton()
        Me.refindRb = New System.Windows.Forms.RadioButton()
        Me.askQutCk = New System.Windows.Forms.CheckBox()
        Me.askPriceCk = New System.Windows.Forms.CheckBox()
        Me.askDisCk = New System.Windows.Forms.CheckBox()
        Me.partnumCk = New System.Windows.Forms.CheckBox()
        Me.descripCk = New System.Windows.Forms.CheckBox()
        Me.catalogCk = New System.Windows.Forms.CheckBox()
        Me.groupCk = New System.Windows.Forms.CheckBox()
        Me.noteCk = New System.Windows.Forms.CheckBox()
        Me.fullListCk = New System.Windows.Forms.CheckBox()
        Me.exstendCk = New System.Windows.Forms.CheckBox()
        Me.precodeCk = New System.Windows.Forms.CheckBox()
        Me.discountCk = New System.Windows.Forms.CheckBox()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Exit_Button = New System.Windows.Forms.Button()
        Me.modeGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Caption:"
        '
        'captionBox
        '
        Me.captionBox.Location = New System.Drawing.Point(110, 12)
        Me.captionBox.MaxLength = 30
        Me.captionBox.Name = "captionBox"
        Me.captionBox.Size = New System.Drawing.Size(220, 20)
        Me.captionBox.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Find / Scan Text:"
        '
        'findBox
        '
        Me.findBox.Location = New System.Drawing.Point(110, 38)
        Me.findBox.MaxLength = 30
        Me.findBox.Name = "findBox"
        Me.findBox.Size = New System.Drawing.Size(220, 20)
        Me.findBox.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "Colour (0-9):"
        '
        'colorCombo
        '
        Me.colorCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.colorCombo.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.colorCombo.Location = New System.Drawing.Point(110, 64)
        Me.colorCombo.Name = "colorCombo"
        Me.colorCombo.Size = New System.Drawing.Size(60, 21)
        Me.colorCombo.TabIndex = 2
        '
        'modeGroup
        '
        Me.modeGroup.Controls.Add(Me.scanRb)
        Me.modeGroup.Controls.Add(Me.findRb)
        Me.modeGroup.Controls.Add(Me.refindRb)
        Me.modeGroup.Location = New System.Drawing.Point(12, 92)
        Me.modeGroup.Name = "modeGroup"
        Me.modeGroup.Size = New System.Drawing.Size(318, 45)
        Me.modeGroup.TabIndex = 3
        Me.modeGroup.TabStop = False
        Me.modeGroup.Text = "Mode"
        '
        'scanRb
        '
        Me.scanRb.AutoSize = True
        Me.scanRb.Location = New System.Drawing.Point(10, 19)
        Me.scanRb.Name = "scanRb"
        Me.scanRb.TabIndex = 0
        Me.scanRb.Text = "&Scan"
        Me.scanRb.UseVisualStyleBackColor = True
        '
        'findRb
        '
        Me.findRb.AutoSize = True
        Me.findRb.Location = New System.Drawing.Point(110, 19)
        Me.findRb.Name = "findRb"
        Me.findRb.TabIndex = 1
        Me.findRb.Text = "&Find"
        Me.findRb.UseVisualStyleBackColor = True
        '
        'refindRb
        '
        Me.refindRb.AutoSize = True
        Me.refindRb.Location = New System.Drawing.Point(210, 19)
        Me.refindRb.Name = "refindRb"
        Me.refindRb.TabIndex = 2
        Me.refindRb.Text = "&Refind"
        Me.refindRb.UseVisualStyleBackColor = True
        '
        'askQutCk
        '
        Me.askQutCk.AutoSize = True
        Me.askQutCk.Location = New System.Drawing.Point(12, 146)
        Me.askQutCk.Name = "askQutCk"
        Me.askQutCk.TabIndex = 4
        Me.askQutCk.Text = "Ask &Quantity"
        Me.askQutCk.UseVisualStyleBackColor = True
        '
        'askPriceCk
        '
        Me.askPriceCk.AutoSize = True
        Me.askPriceCk.Location = New System.Drawing.Point(182, 146)
        Me.askPriceCk.Name = "askPriceCk"
        Me.askPriceCk.TabIndex = 5
        Me.askPriceCk.Text = "Ask &Price"
        Me.askPriceCk.UseVisualStyleBackColor = True
        '
        'askDisCk
        '
        Me.askDisCk.AutoSize = True
        Me.askDisCk.Location = New System.Drawing.Point(12, 170)
        Me.askDisCk.Name = "askDisCk"
        Me.askDisCk.TabIndex = 6
        Me.askDisCk.Text = "Ask &Discount"
        Me.askDisCk.UseVisualStyleBackColor = True
        '
        'partnumCk
        '
        Me.partnumCk.AutoSize = True
        Me.partnumCk.Location = New System.Drawing.Point(182, 170)
        Me.partnumCk.Name = "partnumCk"
        Me.partnumCk.TabIndex = 7
        Me.partnumCk.Text = "Find in Part &Number"
        Me.partnumCk.UseVisualStyleBackColor = True
        '
        'descripCk
        '
        Me.descripCk.AutoSize = True
        Me.descripCk.Location = New System.Drawing.Point(12, 194)
        Me.descripCk.Name = "descripCk"
        Me.descripCk.TabIndex = 8
        Me.descripCk.Text = "Find in D&escription"
        Me.descripCk.UseVisualStyleBackColor = True
        '
        'catalogCk
        '
        Me.catalogCk.AutoSize = True
        Me.catalogCk.Location = New System.Drawing.Point(182, 194)
        Me.catalogCk.Name = "catalogCk"
        Me.catalogCk.TabIndex = 9
        Me.catalogCk.Text = "Find in &Catalog"
        Me.catalogCk.UseVisualStyleBackColor = True
        '
        'groupCk
        '
        Me.groupCk.AutoSize = True
        Me.groupCk.Location = New System.Drawing.Point(12, 218)
        Me.groupCk.Name = "groupCk"
        Me.groupCk.TabIndex = 10
        Me.groupCk.Text = "Find in &Group"
        Me.groupCk.UseVisualStyleBackColor = True
        '
        'noteCk
        '
        Me.noteCk.AutoSize = True
        Me.noteCk.Location = New System.Drawing.Point(182, 218)
        Me.noteCk.Name = "noteCk"
        Me.noteCk.TabIndex = 11
        Me.noteCk.Text = "Find in N&ote"
        Me.noteCk.UseVisualStyleBackColor = True
        '
        'fullListCk
        '
        Me.fullListCk.AutoSize = True
        Me.fullListCk.Location = New System.Drawing.Point(12, 242)
        Me.fullListCk.Name = "fullListCk"
        Me.fullListCk.TabIndex = 12
        Me.fullListCk.Text = "Show &Full List"
        Me.fullListCk.UseVisualStyleBackColor = True
        '
        'exstendCk
        '
        Me.exstendCk.AutoSize = True
        Me.exstendCk.Location = New System.Drawing.Point(182, 242)
        Me.exstendCk.Name = "exstendCk"
        Me.exstendCk.TabIndex = 13
        Me.exstendCk.Text = "&Add Text to Scan Box"
        Me.exstendCk.UseVisualStyleBackColor = True
        '
        'precodeCk
        '
        Me.precodeCk.AutoSize = True
        Me.precodeCk.Location = New System.Drawing.Point(12, 266)
        Me.precodeCk.Name = "precodeCk"
        Me.precodeCk.TabIndex = 14
        Me.precodeCk.Text = "P&recode (leave text to finish)"
        Me.precodeCk.UseVisualStyleBackColor = True
        '
        'discountCk
        '
        Me.discountCk.AutoSize = True
        Me.discountCk.Location = New System.Drawing.Point(182, 266)
        Me.discountCk.Name = "discountCk"
        Me.discountCk.TabIndex = 15
        Me.discountCk.Text = "Disc&ount Key"
        Me.discountCk.UseVisualStyleBackColor = True
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(244, 300)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(86, 30)
        Me.OK_Button.TabIndex = 16
        Me.OK_Button.Text = "&OK"
        Me.OK_Button.UseVisualStyleBackColor = True
        '
        'Exit_Button
        '
        Me.Exit_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Exit_Button.Location = New System.Drawing.Point(150, 300)
        Me.Exit_Button.Name = "Exit_Button"
        Me.Exit_Button.Size = New System.Drawing.Size(86, 30)
        Me.Exit_Button.TabIndex = 17
        Me.Exit_Button.Text = "E&XIT"
        Me.Exit_Button.UseVisualStyleBackColor = True
        '
        'HotKeyEditForm
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Exit_Button
        Me.ClientSize = New System.Drawing.Size(342, 342)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.captionBox)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.findBox)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.colorCombo)
        Me.Controls.Add(Me.modeGroup)
        Me.Controls.Add(Me.askQutCk)
        Me.Controls.Add(Me.askPriceCk)
        Me.Controls.Add(Me.askDisCk)
        Me.Controls.Add(Me.partnumCk)
        Me.Controls.Add(Me.descripCk)
        Me.Controls.Add(Me.catalogCk)
        Me.Controls.Add(Me.groupCk)
        Me.Controls.Add(Me.noteCk)
        Me.Controls.Add(Me.fullListCk)
        Me.Controls.Add(Me.exstendCk)
        Me.Controls.Add(Me.precodeCk)
        Me.Controls.Add(Me.discountCk)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Exit_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "HotKeyEditForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Hot Key Setup"
        Me.modeGroup.ResumeLayout(False)
        Me.modeGroup.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents captionBox As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents findBox As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents colorCombo As System.Windows.Forms.ComboBox
    Friend WithEvents modeGroup As System.Windows.Forms.GroupBox
    Friend WithEvents scanRb As System.Windows.Forms.RadioButton
    Friend WithEvents findRb As System.Windows.Forms.RadioButton
    Friend WithEvents refindRb As System.Windows.Forms.RadioButton
    Friend WithEvents askQutCk As System.Windows.Forms.CheckBox
    Friend WithEvents askPriceCk As System.Windows.Forms.CheckBox
    Friend WithEvents askDisCk As System.Windows.Forms.CheckBox
    Friend WithEvents partnumCk As System.Windows.Forms.CheckBox
    Friend WithEvents descripCk As System.Windows.Forms.CheckBox
    Friend WithEvents catalogCk As System.Windows.Forms.CheckBox
    Friend WithEvents groupCk As System.Windows.Forms.CheckBox
    Friend WithEvents noteCk As System.Windows.Forms.CheckBox
    Friend WithEvents fullListCk As System.Windows.Forms.CheckBox
    Friend WithEvents exstendCk As System.Windows.Forms.CheckBox
    Friend WithEvents precodeCk As System.Windows.Forms.CheckBox
    Friend WithEvents discountCk As System.Windows.Forms.CheckBox
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Exit_Button As System.Windows.Forms.Button
End Class
