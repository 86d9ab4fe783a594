<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class MemoNewForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.typeCombo = New System.Windows.Forms.ComboBox()
        Me.urgentCombo = New System.Windows.Forms.ComboBox()
        Me.TimeBox = New System.Windows.Forms.TextBox()
        Me.dayBox = New System.Windows.Forms.TextBox()
        Me.monthBox = New System.Windows.Forms.TextBox()
        Me.yearBox = New System.Windows.Forms.TextBox()
        Me.AccountBox = New System.Windows.Forms.TextBox()
        Me.memoBox = New System.Windows.Forms.TextBox()
        Me.sendBut = New System.Windows.Forms.Button()
        Me.exitBut = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'typeCombo
        '
        Me.typeCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.typeCombo.Items.AddRange(New Object() {"Memo"})
        Me.typeCombo.Location = New System.Drawing.Point(12, 12)
        Me.typeCombo.Name = "typeCombo"
        Me.typeCombo.Size = New System.Drawing.Size(120, 21)
        Me.typeCombo.TabIndex = 0
        '
        'urgentCombo
        '
        Me.urgentCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.urgentCombo.Items.AddRange(New Object() {"Normal", "Urgent"})
        Me.urgentCombo.Location = New System.Drawing.Point(138, 12)
        Me.urgentCombo.Name = "urgentCombo"
        Me.urgentCombo.Size = New System.Drawing.Size(100, 21)
        Me.urgentCombo.TabIndex = 1
        '
        'TimeBox
        '
        Me.TimeBox.Location = New System.Drawing.Point(12, 39)
        Me.TimeBox.Name = "TimeBox"
        Me.TimeBox.Size = New System.Drawing.Size(50, 20)
        Me.TimeBox.TabIndex = 2
        '
        'dayBox
        '
        Me.dayBox.Location = New System.Drawing.Point(68, 39)
        Me.dayBox.Name = "dayBox"
        Me.dayBox.Size = New System.Drawing.Size(30, 20)
        Me.dayBox.TabIndex = 3
        '
        'monthBox
        '
        Me.monthBox.Location = New System.Drawing.Point(104, 39)
        Me.monthBox.Name = "monthBox"
        Me.monthBox.Size = New System.Drawing.Size(30, 20)
        Me.monthBox.TabIndex = 4
        '
        'yearBox
        '
        Me.yearBox.Location = New System.Drawing.Point(140, 39)
        Me.yearBox.Name = "yearBox"
        Me.yearBox.Size = New System.Drawing.Size(45, 20)
        Me.yearBox.TabIndex = 5
        '
        'AccountBox
        '
        Me.AccountBox.Location = New System.Drawing.Point(191, 39)
        Me.AccountBox.Name = "AccountBox"
        Me.AccountBox.Size = New System.Drawing.Size(60, 20)
        Me.AccountBox.TabIndex = 6
        '
        'memoBox
        '
        Me.memoBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.memoBox.Location = New System.Drawing.Point(12, 65)
        Me.memoBox.Multiline = true
        Me.memoBox.Name = "memoBox"
        Me.memoBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.memoBox.Size = New System.Drawing.Size(460, 284)
        Me.memoBox.TabIndex = 7
        '
        'sendBut
        '
        Me.sendBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.sendBut.Location = New System.Drawing.Point(316, 12)
        Me.sendBut.Name = "sendBut"
        Me.sendBut.Size = New System.Drawing.Size(75, 47)
        Me.sendBut.TabIndex = 8
        Me.sendBut.Text = "&Send"
        Me.sendBut.UseVisualStyleBackColor = true
        '
        'exitBut
        '
        Me.exitBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.exitBut.Location = New System.Drawing.Point(397, 12)
        Me.exitBut.Name = "exitBut"
        Me.exitBut.Size = New System.Drawing.Size(75, 47)
        Me.exitBut.TabIndex = 9
        Me.exitBut.Text = "E&XIT"
        Me.exitBut.UseVisualStyleBackColor = true
        '
        'MemoNewForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 361)
        Me.Controls.Add(Me.exitBut)
        Me.Controls.Add(Me.sendBut)
        Me.Controls.Add(Me.memoBox)
        Me.Controls.Add(Me.AccountBox)
        Me.Controls.Add(Me.yearBox)
        Me.Controls.Add(Me.monthBox)
        Me.Controls.Add(Me.dayBox)
        Me.Controls.Add(Me.TimeBox)
        Me.Controls.Add(Me.urgentCombo)
        Me.Controls.Add(Me.typeCombo)
        Me.Name = "MemoNewForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "New Memo"
        Me.ResumeLayout(false)
        Me.PerformLayout

    End Sub

    Friend WithEvents typeCombo As System.Windows.Forms.ComboBox
    Friend WithEvents urgentCombo As System.Windows.Forms.ComboBox
    Friend WithEvents TimeBox As System.Windows.Forms.TextBox
    Friend WithEvents dayBox As System.Windows.Forms.TextBox
    Friend WithEvents monthBox As System.Windows.Forms.TextBox
    Friend WithEvents yearBox As System.Windows.Forms.TextBox
    Friend WithEvents AccountBox As System.Windows.Forms.TextBox
    Friend WithEvents memoBox As System.Windows.Forms.TextBox
    Friend WithEvents sendBut As System.Windows.Forms.Button
    Friend WithEvents exitBut As System.Windows.Forms.Button
End Class
