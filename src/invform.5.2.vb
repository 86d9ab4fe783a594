' Drives the invoice form's controls: paired check boxes that clear or lock each other, a hover
' help picture, a font picker saved to a setup file, and buttons that open listForm. Setting
' Checked from code raises that box's own handler, so the pairs chain into each other. Clicking
' any of the listed option controls resets invTotArayEndi to zero.
Partial Public Class invform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Retail and Bin exclude each other, and the discount box can be used only while Retail is
    ''' checked; turning Retail off also clears the discount.
    ''' </summary>
    Private Sub RetailCk_CheckedChanged(sender As Object, e As EventArgs) Handles RetailCk.CheckedChanged
        If RetailCk.Checked = True Then
            ' Clearing BinCk raises its handler, whose Else branch only re-enables RetailCk, so
            ' the chain stops there.
            BinCk.Checked = False
            BinCk.Enabled = False
            discountChk.Enabled = True
        Else
            BinCk.Enabled = True
            discountChk.Enabled = False
            discountChk.Checked = False
        End If
    End Sub

    Private Sub BinCk_CheckedChanged(sender As Object, e As EventArgs) Handles BinCk.CheckedChanged
        If BinCk.Checked = True Then
            ' Clearing RetailCk runs its Else branch, which re-enables BinCk and clears the
            ' discount box, before RetailCk is locked on the next line.
            RetailCk.Checked = False
            RetailCk.Enabled = False
        Else
            RetailCk.Enabled = True
        End If
    End Sub

    Private Sub PreToTotBox_Click(sender As Object, e As EventArgs) Handles monBox.Click, YearBox.Click, FindBox.Click, YOpt.Click, MYOpt.Click, noDateOpt.Click, noFindOpt.Click, FromNumBox.Click, toNumBox.Click, JobOpt.Click, CodeOpt.Click, SpareOpt.Click, jobCk.Click, bOrdCk.Click, salesCk.Click, PreToTotBox.Click, salesCombo.Click, servmanCk.Click
        invTotArayEndi = 0
    End Sub

    Private Sub PictureBox1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseEnter
        flash.Visible = True
        ' The help text comes from the hovered control's Tag, read late-bound through sender.
        helpbox.Text = sender.tag
    End Sub
    Private Sub PictureBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        flash.Visible = False
    End Sub

    Private Sub salesCk_CheckedChanged(sender As Object, e As EventArgs) Handles salesCk.CheckedChanged
        ' Only a True state acts, so the cleared box's own handler does nothing and the pair never
        ' loops.
        If salesCk.Checked = True Then servmanCk.Checked = False
    End Sub

    Private Sub servmanCk_CheckedChanged(sender As Object, e As EventArgs) Handles servmanCk.CheckedChanged
        If servmanCk.Checked = True Then salesCk.Checked = False
    End Sub
    Private Sub listAllInvBut_Click(sender As System.Object, e As EventArgs) Handles listAllInvBut.Click
        InvNumber = 0
        listreturn = 0
        listtype = 2
        custrecnum = 0
        custrecnum = 0
        ' The globals are set before listForm is shown, and its AllBut_Click then runs directly
        ' with Nothing arguments.
        listForm.Show()
        Me.Hide()
        listForm.howToLabel.Visible = False
        listForm.FindTopLabel.Text = "List Invoices For All Accounts"
        toptext = "Invoices For All Accounts" 'just for printing List
        listForm.listPanel.Enabled = False
        listForm.toppanel.Enabled = False
        listForm.AllBut_Click(Nothing, Nothing)
    End Sub

    Private Sub FontCombo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles FontCombo.SelectedIndexChanged
        ' The name is stored before the Try, so if building the font fails, CompSetup0 keeps the
        ' new name but nothing is saved.
        CompSetup0.PrintFont0 = Trim(FontCombo.Text)
        Try
            FontCombo.Font = New Font(Trim(CompSetup0.PrintFont0), 10, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            Dim invsetupfile As String = "InvSetup" & computer & ".fil"
            saveone(invsetupfile, 0, 1, 7, compsetupln)
        Catch ex As Exception
            MsgBox("Can't load Font Select Another" & vbCrLf _
                   & ex.Message)
        End Try

    End Sub

    Private Sub notpaidlistBut_Click(sender As System.Object, e As EventArgs) Handles notpaidlistBut.Click
        InvNumber = 0
        listreturn = 0
        listtype = 2
        custrecnum = 0
        custrecnum = 0
        listForm.Show()
        Me.Hide()
        listForm.howToLabel.Visible = False
        listForm.FindTopLabel.Text = "List Invoices For All Accounts"
        toptext = "Invoices For All Accounts" 'just for printing List
        listForm.listPanel.Enabled = False
        listForm.toppanel.Enabled = False
        ' Same setup as listAllInvBut_Click, except that listForm's npaidBut_Click fills the list.
        listForm.npaidBut_Click(Nothing, Nothing)
    End Sub

    Private Sub RepNoPrtCk_CheckedChanged(sender As Object, e As EventArgs) Handles RepNoPrtCk.CheckedChanged
        ' Same one-way exclusion as salesCk and servmanCk: only checking a box clears the other.
        If RepNoPrtCk.Checked = True Then sermanCk.Checked = False
    End Sub

    Private Sub sermanCk_CheckedChanged(sender As Object, e As EventArgs) Handles sermanCk.CheckedChanged
        If sermanCk.Checked = True Then RepNoPrtCk.Checked = False
    End Sub


End Class
