<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class penform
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(penform))
        Me.clearBut = New System.Windows.Forms.Button()
        Me.saveBut = New System.Windows.Forms.Button()
        Me.signPanel = New System.Windows.Forms.Panel()
        Me.HPPanel = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LabelPHold = New System.Windows.Forms.Label()
        Me.signPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'clearBut
        '
        Me.clearBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.clearBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.clearBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.clearBut.FlatAppearance.BorderSize = 0
        Me.clearBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.clearBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clearBut.Location = New System.Drawing.Point(811, 4)
        Me.clearBut.Name = "clearBut"
        Me.clearBut.Size = New System.Drawing.Size(80, 72)
        Me.clearBut.TabIndex = 0
        Me.clearBut.Text = "Clear Redo"
        Me.clearBut.UseVisualStyleBackColor = False
        '
        'saveBut
        '
        Me.saveBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.saveBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.saveBut.FlatAppearance.BorderSize = 0
        Me.saveBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.saveBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.saveBut.Location = New System.Drawing.Point(916, 4)
        Me.saveBut.Name = "saveBut"
        Me.saveBut.Size = New System.Drawing.Size(80, 72)
        Me.saveBut.TabIndex = 1
        Me.saveBut.Text = "Ok Done"
        Me.saveBut.UseVisualStyleBackColor = False
        '
        'signPanel
        '
        Me.signPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.signPanel.BackColor = System.Drawing.Color.White
        Me.signPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.signPanel.Controls.Add(Me.HPPanel)
        Me.signPanel.Location = New System.Drawing.Point(6, 82)
        Me.signPanel.Name = "signPanel"
        Me.signPanel.Size = New System.Drawing.Size(992, 373)
        Me.signPanel.TabIndex = 2
        '
        'HPPanel
        '
        Me.HPPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HPPanel.BackColor = System.Drawing.Color.White
        Me.HPPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.HPPanel.Location = New System.Drawing.Point(10, 9)
        Me.HPPanel.Name = "HPPanel"
        Me.HPPanel.Size = New System.Drawing.Size(970, 357)
        Me.HPPanel.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1005, 79)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "                    Sign Your Name To Fit The Full Box Below with Your Fin" & _
            "ger."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Label2.Location = New System.Drawing.Point(64, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 69)
        Me.Label2.TabIndex = 3
        '
        'LabelPHold
        '
        Me.LabelPHold.BackColor = System.Drawing.Color.White
        Me.LabelPHold.Image = CType(resources.GetObject("LabelPHold.Image"), System.Drawing.Image)
        Me.LabelPHold.Location = New System.Drawing.Point(718, 14)
        Me.LabelPHold.Name = "LabelPHold"
        Me.LabelPHold.Size = New System.Drawing.Size(82, 62)
        Me.LabelPHold.TabIndex = 4
        Me.LabelPHold.Text = "LabelPHold"
        Me.LabelPHold.Visible = False
        '
        'penform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.ClientSize = New System.Drawing.Size(1005, 462)
        Me.Controls.Add(Me.LabelPHold)
        Me.Controls.Add(Me.signPanel)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.saveBut)
        Me.Controls.Add(Me.clearBut)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(800, 305)
        Me.Name = "penform"
        Me.Text = "Form1"
        Me.signPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents clearBut As System.Windows.Forms.Button
    Friend WithEvents saveBut As System.Windows.Forms.Button
    Friend WithEvents signPanel As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents HPPanel As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LabelPHold As System.Windows.Forms.Label
End Class
