<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class docmanform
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
        Me.listNameLabel = New System.Windows.Forms.Label()
        Me.doclist = New System.Windows.Forms.ListBox()
        Me.addbut = New System.Windows.Forms.Button()
        Me.openbut = New System.Windows.Forms.Button()
        Me.delbut = New System.Windows.Forms.Button()
        Me.exitbut = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SuspendLayout()
        '
        'listNameLabel
        '
        Me.listNameLabel.BackColor = System.Drawing.Color.Gainsboro
        Me.listNameLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.listNameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listNameLabel.Location = New System.Drawing.Point(12, 9)
        Me.listNameLabel.Name = "listNameLabel"
        Me.listNameLabel.Size = New System.Drawing.Size(410, 22)
        Me.listNameLabel.TabIndex = 5
        Me.listNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'doclist
        '
        Me.doclist.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.doclist.FormattingEnabled = True
        Me.doclist.ItemHeight = 15
        Me.doclist.Location = New System.Drawing.Point(12, 40)
        Me.doclist.Name = "doclist"
        Me.doclist.Size = New System.Drawing.Size(410, 229)
        Me.doclist.TabIndex = 0
        '
        'addbut
        '
        Me.addbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.addbut.Location = New System.Drawing.Point(12, 282)
        Me.addbut.Name = "addbut"
        Me.addbut.Size = New System.Drawing.Size(95, 32)
        Me.addbut.TabIndex = 1
        Me.addbut.Text = "A&dd"
        Me.addbut.UseVisualStyleBackColor = True
        '
        'openbut
        '
        Me.openbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.openbut.Location = New System.Drawing.Point(117, 282)
        Me.openbut.Name = "openbut"
        Me.openbut.Size = New System.Drawing.Size(95, 32)
        Me.openbut.TabIndex = 2
        Me.openbut.Text = "&Open"
        Me.openbut.UseVisualStyleBackColor = True
        '
        'delbut
        '
        Me.delbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.delbut.Location = New System.Drawing.Point(222, 282)
        Me.delbut.Name = "delbut"
        Me.delbut.Size = New System.Drawing.Size(95, 32)
        Me.delbut.TabIndex = 3
        Me.delbut.Text = "De&lete"
        Me.delbut.UseVisualStyleBackColor = True
        '
        'exitbut
        '
        Me.exitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exitbut.Location = New System.Drawing.Point(327, 282)
        Me.exitbut.Name = "exitbut"
        Me.exitbut.Size = New System.Drawing.Size(95, 32)
        Me.exitbut.TabIndex = 4
        Me.exitbut.Text = "E&xit"
        Me.exitbut.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'docmanform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(434, 326)
        Me.Controls.Add(Me.exitbut)
        Me.Controls.Add(Me.delbut)
        Me.Controls.Add(Me.openbut)
        Me.Controls.Add(Me.addbut)
        Me.Controls.Add(Me.doclist)
        Me.Controls.Add(Me.listNameLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "docmanform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Documents"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents listNameLabel As System.Windows.Forms.Label
    Friend WithEvents doclist As System.Windows.Forms.ListBox
    Friend WithEvents addbut As System.Windows.Forms.Button
    Friend WithEvents openbut As System.Windows.Forms.Button
    Friend WithEvents delbut As System.Windows.Forms.Button
    Friend WithEvents exitbut As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
