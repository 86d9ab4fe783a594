' Handles events on the list form for several controls. One resets the filters and reruns the
' listing handlers. Others show each button's Tag text in helpbox when the pointer enters it or it
' takes focus. The sales and service checkboxes work as exclusive staff filters, and StaffAllCk
' comes back when neither is checked. The scroll buttons move through Listall by sending
' navigation keys to it. Holding a scroll button uses keyRepeat with Timer1, and releasing the
' button or leaving it resets keyrept.
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' The filter values are set before the two click handlers are called with Nothing arguments,
    ''' so those handlers read the reset state.
    ''' </summary>
    Sub AllBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllBut.Click

        InvNumber = 0
        StaffAllCk.Checked = True
        FormAllCk.CheckState = CheckState.Checked
        findBox.Text = ""
        PayAllCk_Click(Nothing, Nothing)
        OkTopBut_Click(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' The same Tag lookup runs for mouse entry here and for keyboard focus below, so each button
    ''' shows its help text either way.
    ''' </summary>
    Private Sub savebookBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles savebookBut.MouseEnter, AllBut.MouseEnter, paidBut.MouseEnter, Button1.MouseEnter, npaidBut.MouseEnter
        helpbox.Text = sender.tag

    End Sub
    Private Sub savebookBut_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles savebookBut.Enter, AllBut.Enter, paidBut.Enter, npaidBut.Enter, Button1.Enter
        helpbox.Text = sender.tag

    End Sub


    ''' <summary>
    ''' Unchecking ServiceCk here raises its own handler. That handler finds salesCk already checked
    ''' and leaves StaffAllCk off, which keeps the two staff filters exclusive.
    ''' </summary>
    Private Sub salesCk_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles salesCk.CheckedChanged
        If salesCk.Checked.Equals(True) Then
            StaffAllCk.Checked = False
            salesCombo.Enabled = True
            serviceCombo.Enabled = False
            ServiceCk.Checked = False

        Else
            ' StaffAllCk is checked again only when both specific filters are off, so clearing the
            ' sales filter returns the list to all staff.
            If ServiceCk.Checked = False Then
                StaffAllCk.Checked = True
            End If
        End If
    End Sub

    Private Sub ServiceCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ServiceCk.CheckedChanged
        If ServiceCk.Checked.Equals(True) Then
            StaffAllCk.Checked = False
            serviceCombo.Enabled = True
            salesCombo.Enabled = False
            salesCk.Checked = False

        Else
            If salesCk.Checked = False Then
                StaffAllCk.Checked = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' In a single-line If, the Else applies to both statements after the colon. Each click
    ''' therefore swaps which of the two controls is visible.
    ''' </summary>
    Private Sub openSBarBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles openSBarBut.Click, openBut.Click
        If scrollPanel.Visible = True Then scrollPanel.Visible = False : openSBarBut.Visible = True Else scrollPanel.Visible = True : openSBarBut.Visible = False
    End Sub

    Private Sub PTopBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PTopBut.Click
        ' SendKeys goes to whichever control has focus, so Listall must be focused first. The True
        ' argument waits until the key has been processed.
        Listall.Focus()
        My.Computer.Keyboard.SendKeys("{HOME}", True)
    End Sub

    Private Sub PBotBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBotBut.Click
        Listall.Focus()
        My.Computer.Keyboard.SendKeys("{END}", True)
    End Sub

    Private Sub upBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles upBut.MouseDown
        keyRepeat("{UP}", Listall, Timer1)
    End Sub

    Private Sub DnBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DnBut.MouseDown
        keyRepeat("{DOWN}", Listall, Timer1)
    End Sub

    Private Sub PUpBut_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles PUpBut.MouseDown
        keyRepeat("{PGUP}", Listall, Timer1)
    End Sub

    Private Sub PDnBut_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles PDnBut.MouseDown
        keyRepeat("{PGDN}", Listall, Timer1)
    End Sub

    ''' <summary>
    ''' keyrept is reset on release and also on leave, so dragging off a held button stops it the
    ''' same way as letting go. Focus returns to the list.
    ''' </summary>
    Private Sub upBut_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles upBut.MouseUp, PUpBut.MouseUp, RighBut.MouseUp, LeftBut.MouseUp, DnBut.MouseUp, PDnBut.MouseUp
        keyrept = 0
        Listall.Focus()
    End Sub
    Private Sub upBut_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles upBut.MouseLeave, PUpBut.MouseLeave, RighBut.MouseLeave, LeftBut.MouseLeave, DnBut.MouseLeave, PDnBut.MouseLeave
        keyrept = 0
        Listall.Focus()
    End Sub

    Private Sub LeftBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LeftBut.MouseDown
        keyRepeat("{LEFT}", Listall, Timer1)
    End Sub

    Private Sub RighBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RighBut.MouseDown
        keyRepeat("{RIGHT}", Listall, Timer1)
    End Sub

    Private Sub printEmailSelbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles printSelbut.MouseEnter, emailSelBut.MouseEnter, printEmailSelbut.MouseEnter
        helpbox.Text = sender.tag
    End Sub

End Class
