' Shows and edits one of five contact records at a time from the shared array contactaray0.cLine0,
' and cindex records which slot the boxes currently mirror. Showing the form runs the
' VisibleChanged handler: it picks the slot, makes the boxes editable or read-only, labels the tab
' buttons and fills the boxes. A tab click must save the boxes into the old cindex before loading
' the new slot. The default flag is written to the array as soon as it is checked, and it stays
' exclusive across all five slots. Option Strict Off lets handlers set Height, Text and Tag on a
' plain Object sender by late binding.
Option Strict Off
Option Explicit On

''' <summary>
''' Edits the five contact slots in contactaray0.cLine0(0 to 4). Changes stay in that shared array.
''' Only tab switches and Exit Save write the boxes back to it.
''' </summary>
Public Class contactform

    ''' <summary>
    ''' Slot index from 0 to 4. The read-only path uses it as already set, and in edit mode it keeps
    ''' its old value when no slot is tagged as default.
    ''' </summary>
    Public cindex As Integer

    Private Sub contactform_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The caption joins the working folder, a backslash, a space and "Invoices", so C:\Data
        ' gives "C:\Data\ Invoices".
        Me.Text = CurDir() & "\" & Chr(32) & "Invoices"
    End Sub

    Private Sub contactform_VisibleChanged(sender As Object, e As System.EventArgs) Handles Me.VisibleChanged

        ' Hiding the form also raises this event, so the slot is only reloaded when the form
        ' becomes visible.
        If Me.Visible = True Then
            ' A visible exit button selects edit mode, where the boxes are editable and the
            ' default slot is chosen for display; otherwise the form is a read-only view of
            ' cindex.
            If exitbut.Visible = True Then
                positionBox.Focus()
                positionBox.SelectAll()
                Contactbox.ReadOnly = False
                positionBox.ReadOnly = False

                phbox.ReadOnly = False
                Faxbox.ReadOnly = False
                mobBox.ReadOnly = False
                EmailBox.ReadOnly = False
                contactdefaultCk.Enabled = True
                Ctypebox.Enabled = True
                ' Each caption carries its trimmed position, such as "&1 Manager". The ampersand
                ' makes Alt+1 through Alt+5 switch tabs, and an empty position falls back to
                ' CONTACT.
                If Trim(contactaray0.cLine0(0).cposition0) <> "" Then
                    tabBut1.Text = "&1 " & Trim(contactaray0.cLine0(0).cposition0)
                Else
                    tabBut1.Text = "&1 CONTACT"
                End If

                If Trim(contactaray0.cLine0(1).cposition0) <> "" Then
                    tabBut2.Text = "&2 " & Trim(contactaray0.cLine0(1).cposition0)
                Else
                    tabBut2.Text = "&2 CONTACT"
                End If

                If Trim(contactaray0.cLine0(2).cposition0) <> "" Then
                    tabBut3.Text = "&3 " & Trim(contactaray0.cLine0(2).cposition0)
                Else
                    tabBut3.Text = "&3 CONTACT"
                End If

                If Trim(contactaray0.cLine0(3).cposition0) <> "" Then
                    tabBut4.Text = "&4 " & Trim(contactaray0.cLine0(3).cposition0)
                Else
                    tabBut4.Text = "&4 CONTACT"
                End If

                If Trim(contactaray0.cLine0(4).cposition0) <> "" Then
                    tabBut5.Text = "&5 " & Trim(contactaray0.cLine0(4).cposition0)
                Else
                    tabBut5.Text = "&5 CONTACT"
                End If

                ' The first slot tagged "1" becomes the slot shown, and the jump skips the
                ' remaining slots.
                For I = 0 To 4
                    If contactaray0.cLine0(I).ctag0 = "1" Then
                        cindex = I
                        GoTo 1
                    End If
                Next I

1:
            Else
                '   on the top so coming from enter, it is RO

                If cindex = 0 Then tabBut1.Focus()
                If cindex = 1 Then tabBut2.Focus()
                If cindex = 2 Then tabBut3.Focus()
                If cindex = 3 Then tabBut4.Focus()
                If cindex = 4 Then tabBut5.Focus()

                Contactbox.ReadOnly = True
                positionBox.ReadOnly = True

                phbox.ReadOnly = True
                Faxbox.ReadOnly = True
                mobBox.ReadOnly = True
                EmailBox.ReadOnly = True
                contactdefaultCk.Enabled = False
                Ctypebox.Enabled = False
            End If

            ' Only the chosen tab is raised and coloured here, without resetting the others. This
            ' relies on OK and Exit putting that tab back to 32 and PaleGoldenrod before the form
            ' hides.
            If cindex = 0 Then
                tabBut1.Height = 35
                tabBut1.BackColor = Color.Khaki
            End If

            If cindex = 1 Then
                tabBut2.Height = 35
                tabBut2.BackColor = Color.Khaki
            End If

            If cindex = 2 Then
                tabBut3.Height = 35
                tabBut3.BackColor = Color.Khaki
            End If

            If cindex = 3 Then
                tabBut4.Height = 35
                tabBut4.BackColor = Color.Khaki
            End If

            If cindex = 4 Then
                tabBut5.Height = 35
                tabBut5.BackColor = Color.Khaki
            End If

            ' The stored fields carry a trailing space from savecontacts, and Trim removes it for
            ' display.
            Contactbox.Text = Trim(contactaray0.cLine0(cindex).contactname0)
            positionBox.Text = Trim(contactaray0.cLine0(cindex).cposition0)
            phbox.Text = Trim(contactaray0.cLine0(cindex).cph0)
            Faxbox.Text = Trim(contactaray0.cLine0(cindex).cfax0)
            mobBox.Text = Trim(contactaray0.cLine0(cindex).cMOB0)
            EmailBox.Text = Trim(contactaray0.cLine0(cindex).cemail0)


            emaillinkBox.Text = Trim(contactaray0.cLine0(cindex).cemaillink0)


            If contactaray0.cLine0(cindex).ctag0 = "1" Then
                contactdefaultCk.Checked = True
            Else
                contactdefaultCk.Checked = False
            End If

            ' Val turns the stored text into the list position. Empty text gives 0, so the first
            ' type is chosen, and "-1" clears the selection.
            Ctypebox.SelectedIndex = Val(contactaray0.cLine0(cindex).ctype0)

            ' conpos picks which box starts selected: 1 position, 2 name, 3 phone, 4 fax, 5
            ' mobile, 6 email. Any other value leaves focus where the code above put it.
            If conpos = 1 Then
                positionBox.Select()
                positionBox.SelectAll()
            End If
            If conpos = 2 Then
                Contactbox.Select()
                Contactbox.SelectAll()
            End If
            If conpos = 3 Then
                phbox.Select()
                phbox.SelectAll()
            End If

            If conpos = 4 Then
                Faxbox.Select()
                Faxbox.SelectAll()
            End If
            If conpos = 5 Then
                mobBox.Select()
                mobBox.SelectAll()
            End If


            If conpos = 6 Then
                EmailBox.Select()
                EmailBox.SelectAll()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies every box into slot num. Callers pass the outgoing cindex, so it must run before
    ''' cindex is changed.
    ''' </summary>
    Private Sub savecontacts(ByVal num As Integer)


        ' Each text is stored trimmed with one trailing space, so "Smith" becomes "Smith ";
        ' loading and the tab captions trim it again.
        contactaray0.cLine0(num).contactname0 = Trim(Contactbox.Text) & Chr(32)
        contactaray0.cLine0(num).cposition0 = Trim(positionBox.Text) & Chr(32)
        contactaray0.cLine0(num).cph0 = Trim(phbox.Text) & Chr(32)
        contactaray0.cLine0(num).cfax0 = Trim(Faxbox.Text) & Chr(32)
        contactaray0.cLine0(num).cMOB0 = Trim(mobBox.Text) & Chr(32)

        contactaray0.cLine0(num).cemail0 = Trim(EmailBox.Text) & Chr(32)

        If contactdefaultCk.Checked = True Then
            contactaray0.cLine0(num).ctag0 = "1"
        Else
            contactaray0.cLine0(num).ctag0 = "0"
        End If
        ' With nothing selected, SelectedIndex is -1, so "-1" is stored.
        contactaray0.cLine0(num).ctype0 = Ctypebox.SelectedIndex.ToString

        contactaray0.cLine0(num).cemaillink0 = Trim(emaillinkBox.Text) & Chr(32)
    End Sub


    ''' <summary>
    ''' Puts every tab back to the normal look, raises the clicked one, then fills the boxes from
    ''' slot num.
    ''' </summary>
    Private Sub loadcontacts(ByVal num As Integer, ByVal sender As Object)


        tabBut1.Height = 32
        tabBut1.BackColor = Color.PaleGoldenrod
        tabBut2.Height = 32
        tabBut2.BackColor = Color.PaleGoldenrod
        tabBut3.Height = 32
        tabBut3.BackColor = Color.PaleGoldenrod
        tabBut4.Height = 32
        tabBut4.BackColor = Color.PaleGoldenrod
        tabBut5.Height = 32
        tabBut5.BackColor = Color.PaleGoldenrod

        ' sender is the clicked tab button, and its Height and BackColor are set by late binding.
        sender.Height = 35
        sender.BackColor = Color.Khaki

        Contactbox.Text = Trim(contactaray0.cLine0(num).contactname0)
        positionBox.Text = Trim(contactaray0.cLine0(num).cposition0)
        phbox.Text = Trim(contactaray0.cLine0(num).cph0)
        Faxbox.Text = Trim(contactaray0.cLine0(num).cfax0)
        mobBox.Text = Trim(contactaray0.cLine0(num).cMOB0)
        EmailBox.Text = Trim(contactaray0.cLine0(num).cemail0)

        ' Setting Checked to True raises CheckedChanged, which rewrites the same slot as the only
        ' default and so leaves the tags unchanged.
        If contactaray0.cLine0(num).ctag0 = "1" Then
            contactdefaultCk.Checked = True
        Else
            contactdefaultCk.Checked = False
        End If

        Ctypebox.SelectedIndex = Val(contactaray0.cLine0(num).ctype0)
        emaillinkBox.Text = Trim(contactaray0.cLine0(num).cemaillink0)

    End Sub

    Private Sub tabBut1_Click(sender As System.Object, e As System.EventArgs) Handles tabBut1.Click

        ' Saving first writes the edits to the slot being left; if cindex changed first, those
        ' edits would overwrite the new slot.
        Call savecontacts(cindex)
        cindex = 0
        Call loadcontacts(cindex, sender)
        positionBox.Focus()
        positionBox.SelectAll()

    End Sub

    Private Sub tabBut2_Click(sender As System.Object, e As System.EventArgs) Handles tabBut2.Click

        Call savecontacts(cindex)
        cindex = 1
        Call loadcontacts(cindex, sender)
        positionBox.Focus()
        positionBox.SelectAll()

    End Sub

    Private Sub tabBut3_Click(sender As System.Object, e As System.EventArgs) Handles tabBut3.Click

        Call savecontacts(cindex)
        cindex = 2
        Call loadcontacts(cindex, sender)
        positionBox.Focus()
        positionBox.SelectAll()

    End Sub

    Private Sub tabBut4_Click(sender As System.Object, e As System.EventArgs) Handles tabBut4.Click

        Call savecontacts(cindex)
        cindex = 3
        Call loadcontacts(cindex, sender)
        positionBox.Focus()
        positionBox.SelectAll()

    End Sub

    Private Sub tabBut5_Click(sender As System.Object, e As System.EventArgs) Handles tabBut5.Click

        Call savecontacts(cindex)
        cindex = 4
        Call loadcontacts(cindex, sender)
        positionBox.Focus()
        positionBox.SelectAll()

    End Sub

    ''' <summary>
    ''' Acts at once on the shared array: all five tags are cleared and then the current slot is
    ''' tagged, so at most one slot is the default. Unchecking changes nothing here; savecontacts
    ''' writes "0" on the next save.
    ''' </summary>
    Private Sub contactdefaultCk_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles contactdefaultCk.CheckedChanged

        If contactdefaultCk.Checked = True Then
            For I = 0 To 4
                contactaray0.cLine0(I).ctag0 = "0"
            Next
            contactaray0.cLine0(cindex).ctag0 = "1"
        End If

    End Sub


    Private Sub contactform_Leave(sender As Object, e As EventArgs) Handles Contactbox.Leave, positionBox.Leave
        ' On leaving the name or position box, the box text is replaced with BCaseF's result.
        sender.Text = BCaseF(sender.Text, 0, 0)
    End Sub

    Private Sub contactform_KeyDown(sender As Object, e As KeyEventArgs) Handles positionBox.KeyDown, phbox.KeyDown, mobBox.KeyDown, Faxbox.KeyDown, EmailBox.KeyDown, Ctypebox.KeyDown, Contactbox.KeyDown, contactdefaultCk.KeyDown, emaillinkBox.KeyDown
        ' KeyData must equal the key alone, so Shift+Enter is not caught. Enter and Down move to
        ' the next tab stop, Up moves back, and both directions wrap. Suppressing the key stops
        ' the combo box and check box from also acting on it.
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub EmailBox_Leave(sender As Object, e As EventArgs) Handles EmailBox.Leave
        ' Trimming first means only inner spaces set off the first warning. Both warnings can
        ' appear together, and an empty box passes both. The text is kept and focus still moves
        ' on.
        EmailBox.Text = Trim(EmailBox.Text)
        If InStr(EmailBox.Text, " ") > 0 Then
            MsgBox("EMAIL ADDRESS HAS A SPACE IN IT", MsgBoxStyle.Critical)
        End If
        If InStr(EmailBox.Text, "@") = 0 And Len(EmailBox.Text) > 0 Then
            MsgBox("EMAIL ADDRESS HAS NO @ IN IT", MsgBoxStyle.Critical)
        End If


    End Sub

    Private Sub contactdefaultCk_Enter(sender As Object, e As EventArgs) Handles contactdefaultCk.Enter

        ' Each control's Tag holds the help text shown in helpbox.
        helpbox.Text = sender.tag
        contactdefaultCk.BackColor = Color.DodgerBlue
    End Sub

    Private Sub contactdefaultCk_Leave(sender As Object, e As EventArgs) Handles contactdefaultCk.Leave

        ' Puts back the colour the check box has when it is not focused.
        contactdefaultCk.BackColor = Color.Khaki

    End Sub

    Private Sub Ctypebox_Enter(sender As Object, e As EventArgs) Handles Ctypebox.Enter
        helpbox.Text = sender.tag
        ' Opens the type list as soon as the box gets focus.
        Ctypebox.DroppedDown = True
    End Sub


    Private Sub positionBox_Enter(sender As Object, e As EventArgs) Handles positionBox.Enter, Contactbox.Enter
        helpbox.Text = sender.tag
        ' Keyboard entry into the name and position boxes sets help text here, since these two are
        ' absent from the Enter list of phBox_Enter.
        custInputForm.C1Spell1.CheckTyping(sender)

    End Sub
    Private Sub phBox_Enter(sender As Object, e As EventArgs) Handles phbox.Enter, phbox.MouseEnter, mobBox.Enter, mobBox.MouseEnter, Faxbox.Enter, Faxbox.MouseEnter, EmailBox.Enter, EmailBox.MouseEnter, Contactbox.MouseEnter, positionBox.MouseEnter, Ctypebox.MouseEnter, contactdefaultCk.MouseEnter, emaillinkBox.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    Private Sub tabBut1_MouseEnter(sender As Object, e As EventArgs) Handles okbut.Enter, okbut.MouseEnter, exitbut.Enter, exitbut.MouseEnter, tabBut1.MouseEnter, tabBut2.MouseEnter, tabBut3.MouseEnter, tabBut4.MouseEnter, tabBut5.MouseEnter

        helpbox.Text = sender.tag
    End Sub

    ''' <summary>
    ''' The shown slot is not saved here. Edits made since the last tab switch are not written to
    ''' contactaray0.
    ''' </summary>
    Private Sub okbut_Click(sender As Object, e As EventArgs) Handles okbut.Click

        ' Only the highlighted tab is reset, which keeps the next showing from displaying two
        ' raised tabs.
        If cindex = 0 Then
            tabBut1.Height = 32
            tabBut1.BackColor = Color.PaleGoldenrod
        End If

        If cindex = 1 Then
            tabBut2.Height = 32
            tabBut2.BackColor = Color.PaleGoldenrod
        End If

        If cindex = 2 Then
            tabBut3.Height = 32
            tabBut3.BackColor = Color.PaleGoldenrod
        End If

        If cindex = 3 Then
            tabBut4.Height = 32
            tabBut4.BackColor = Color.PaleGoldenrod
        End If

        If cindex = 4 Then
            tabBut5.Height = 32
            tabBut5.BackColor = Color.PaleGoldenrod
        End If
        positionBox.Focus()
        Hide()

    End Sub

    Private Sub texitbut_Click(sender As Object, e As EventArgs) Handles exitbut.Click
        ' Saving before hiding keeps the shown slot's edits in the shared array.
        Call savecontacts(cindex)
        If cindex = 0 Then
            tabBut1.Height = 32
            tabBut1.BackColor = Color.PaleGoldenrod
        End If

        If cindex = 1 Then
            tabBut2.Height = 32
            tabBut2.BackColor = Color.PaleGoldenrod
        End If

        If cindex = 2 Then
            tabBut3.Height = 32
            tabBut3.BackColor = Color.PaleGoldenrod
        End If

        If cindex = 3 Then
            tabBut4.Height = 32
            tabBut4.BackColor = Color.PaleGoldenrod
        End If

        If cindex = 4 Then
            tabBut5.Height = 32
            tabBut5.BackColor = Color.PaleGoldenrod
        End If

        positionBox.Focus()
        Hide()

    End Sub

    Private Sub phbox_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles phbox.MouseDoubleClick, mobBox.MouseDoubleClick, Faxbox.MouseDoubleClick
        ' The trimmed port and baud settings from pinSetup0 go to DialComPort together with the
        ' double-clicked box's text.
        Call DialComPort(Trim(pinSetup0.PhComPort0), Trim(pinSetup0.PhBaudRate0), sender.text)
    End Sub

End Class
