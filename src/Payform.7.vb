' Event handlers for a payment-entry form, plus a text-cleaning helper. Keyboard handling is
' layered: the form-level KeyDown maps Escape and F1 to the exit and help button handlers, while
' daybox and cqhbox use Enter, Down and Up to move between controls and use plus and minus keys to
' step their numbers. Hovering over many controls copies each control's Tag into HelpLabel. Most
' input boxes hide banklist when focused or typed in. Leaving namebox trims it to 30 characters
' and can move the overflow into desbox.
Partial Public Class Payform
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

#End Region

#Region " Code "


    ''' <summary>
    ''' Keeps letters, digits and "-_.@" in their original case, turns commas into periods and drops
    ''' everything else, so "a,b c!" becomes "a.bc" and an empty string returns "".
    ''' </summary>
    Function ascClean(ByVal rubtext As String) As String
        Dim i As Integer
        Dim newtext As String
        newtext = ""
        For i = 1 To Len(rubtext)
            If InStr("ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789-_.@", UCase(Mid(rubtext, i, 1))) > 0 Then
                newtext = newtext & Mid(rubtext, i, 1)
            Else
                If UCase(Mid(rubtext, i, 1)) = "," Then
                    newtext = newtext & "."
                End If
            End If
        Next
        Return newtext
    End Function

    Private Sub banklist_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles banklist.MouseClick
        ' send join name to BOX
        If mainpanel.Enabled = True Then
            ' Only the first two characters of the focused row's text are copied, so a row reading
            ' "AB Main" puts "AB" in bankbox.
            bankbox.Text = Mid(banklist.FocusedItem.Text, 1, 2)
        End If
    End Sub

    Private Sub inputform_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyData = Keys.Escape Then
            ' The key is suppressed after each shortcut so the focused control does not also act
            ' on Escape or F1.
            texitbut_Click(0, e)
            e.SuppressKeyPress = True
        End If

        If e.KeyData = Keys.F1 Then
            helpBut_Click(0, e)
            e.SuppressKeyPress = True
        End If


    End Sub

    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Toggles between a 200 by 200 size and 708 by 638. The thresholds sit just below the
        ' large size, so a form at full size shrinks and any smaller one grows.
        If Me.Height > 698 And Me.Width > 630 Then
            Me.Height = 200
            Me.Width = 200
        Else
            Me.Height = 708
            Me.Width = 638
        End If
    End Sub

    Private Sub banklist_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles banklist.Leave
        ' Leaving the list sends focus back to bankbox.
        bankbox.Focus()
    End Sub

    Private Sub exitinbut_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut.MouseLeave, okbut.Leave, multbut.MouseLeave, catbut.MouseLeave, exitinbut.MouseLeave, exitinbut.Leave
    End Sub

    Private Sub exitinbut_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut.MouseEnter, catbut.MouseEnter, exitinbut.MouseEnter, multbut.MouseEnter, texitbut.MouseEnter, TillBut.MouseEnter, datelabel.MouseEnter, accrualLabel.MouseEnter, dateMdnbut.MouseEnter, dateMupbut.MouseEnter, Tminbut.MouseEnter, helpBut.MouseEnter
        ' Tag is read late-bound from whichever control raised the event and shown as its help
        ' text.
        HelpLabel.Text = sender.tag
    End Sub

    Private Sub catnumlabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles catnumlabel.Click, catnamelabel.Click
        catbut_Click(sender, e)
    End Sub

    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        invModule.loadhelp("Ivpay.htm")
    End Sub

    Private Sub daybox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles daybox.KeyDown
        banklist.Visible = False
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If
        ' Both the keypad and main-row minus keys step the day down. Str puts a leading space
        ' before positive numbers, hence the Trim.
        If e.KeyCode = Keys.Subtract Or e.KeyCode = Keys.OemMinus Then
            e.SuppressKeyPress = True

            ' The day cannot go below 1. For example, "15" becomes "14", but at "1" it only beeps.
            If Val(daybox.Text) = 1 Then Beep() : Exit Sub
            daybox.Text = Trim(Str(Val(daybox.Text) - 1))


        End If
        If e.KeyCode = Keys.Add Or e.KeyCode = Keys.Oemplus Then
            e.SuppressKeyPress = True
            ' The upper bound is 31 for every month.
            If Val(daybox.Text) = 31 Then Beep() : Exit Sub
            daybox.Text = Trim(Str(Val(daybox.Text) + 1))


        End If

    End Sub

    Private Sub cqhbox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cqhbox.KeyDown
        banklist.Visible = False
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then Me.SelectNextControl(sender, True, True, True, True) : e.SuppressKeyPress = True
        If e.KeyData = Keys.Up Then Me.SelectNextControl(sender, False, True, True, True) : e.SuppressKeyPress = True

        If e.KeyCode = Keys.Subtract Or e.KeyCode = Keys.OemMinus Then
            e.SuppressKeyPress = True
            ' The count floors at 0 and has no upper limit when stepped up.
            If Val(cqhbox.Text) = 0 Then Beep() : Exit Sub
            cqhbox.Text = Trim(Str(Val(cqhbox.Text) - 1))


        End If
        If e.KeyCode = Keys.Add Or e.KeyCode = Keys.Oemplus Then
            e.SuppressKeyPress = True
            cqhbox.Text = Trim(Str(Val(cqhbox.Text) + 1))


        End If
    End Sub

    Private Sub namebox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles namebox.Leave
        ' Pads the name to at least 60 characters so both slices are full. A 40-character name
        ' sends characters 31 to 40 into desbox, but only if desbox is blank, and the name keeps
        ' its first 30.
        If Trim(desbox.Text) = "" Then desbox.Text = Trim(Mid(namebox.Text & Space(60), 31, 30))
        namebox.Text = Trim(Mid(namebox.Text & Space(60), 1, 30)) 'lop off crap
    End Sub

    Private Sub recyesbut_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles depyesbut.Enter, depNObut.Enter
        ' Highlights the deposit yes/no choice while either button has focus; the Leave handler
        ' below restores the colours.
        sender.ForeColor = Color.Blue
        depospanel.BackColor = Color.DodgerBlue
    End Sub

    Private Sub recyesbut_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles depyesbut.Leave, depNObut.Leave
        sender.ForeColor = invModule.RGB(64, 0, 0)
        depospanel.BackColor = Color.Transparent
    End Sub

    Private Sub personbox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles personbox.Enter
        banklist.Visible = False
        helpbox.Text = sender.tag
    End Sub

    Private Sub desbox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles desbox.Enter
        banklist.Visible = False
        ' Spell checking runs as the user types in the focused box.
        InvTopForm.C1Spell1.CheckTyping(desbox)

    End Sub

    Private Sub namebox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles namebox.Enter
        banklist.Visible = False
        InvTopForm.C1Spell1.CheckTyping(namebox)
    End Sub

    Private Sub TillBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TillBut.Click
        comForm.draw()
    End Sub

#End Region

End Class
