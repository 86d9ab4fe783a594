' Event handlers for a customer entry form. They tidy fields as the user leaves them, turn on live
' spell checking as the user enters text boxes, and open other forms for contacts, memos, PIN
' entry and the last invoice. State is shared through module-level values such as Rub, custrec0,
' contactaray0, custaray0 and the checkstop flag. The last-invoice and memo buttons first run
' okbut_Click, and they go on only while the name box is not blank. The map and search buttons
' build URL-encoded queries and hand them to loadprogramNoDir.
Option Explicit On

Imports System.Security.Cryptography
Imports System.Drawing.Drawing2D
Imports RareFind.DigitalDocumentCreation
Imports RareFind.DigitalDocumentCreation.DigitalDocumentCreationProcessor

Partial Public Class custInputForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A blank second city takes the first city. Matching cities copy the first postcode. Otherwise
    ''' an empty postcode is looked up in custaray0 entries 1 to custendi, and the first
    ''' case-insensitive match on city0 or Dcity0 wins. For example, "york" matching entry 3's
    ''' Dcity0 "YORK" takes entry 3's Dpost0.
    ''' </summary>
    Private Sub cityBox2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cityBox2.Leave
        If Trim(cityBox2.Text) = "" Then cityBox2.Text = citybox1.Text
        ' This runs after the default, so a city copied from the first box is passed through
        ' BCaseF too.
        sender.Text = BCaseF(sender.Text, 0, 0)
        ' The trimmed comparison here is case-sensitive, unlike the scan below.
        If Trim(cityBox2.Text) = Trim(citybox1.Text) Then
            PcodeBox2.Text = Pcodebox1.Text
        Else
            If Trim(PcodeBox2.Text) = "" Then
                ' City0 is tested before Dcity0 for each entry, so an earlier customer's delivery
                ' city beats a later customer's main city.
                For idx As Integer = 1 To custendi
                    If UCase(Trim(custaray0(idx).city0)) = UCase(Trim(cityBox2.Text)) Then
                        PcodeBox2.Text = custaray0(idx).post0
                        Exit For
                    End If
                    If UCase(Trim(custaray0(idx).Dcity0)) = UCase(Trim(cityBox2.Text)) Then
                        PcodeBox2.Text = custaray0(idx).Dpost0
                        Exit For
                    End If
                Next
            End If
        End If
    End Sub

    Private Sub PcodeBox2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PcodeBox2.Leave
        sender.Text = BCaseF(sender.Text, 0, 0)
    End Sub

    ''' <summary>
    ''' Only w, b or t in either case survive, as capitals. Anything else becomes "R", including
    ''' blank text or "w " with a trailing space, because the text is not trimmed.
    ''' </summary>
    Private Sub RateBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RateBox.Leave
        If UCase(RateBox.Text) = "W" Then
            RateBox.Text = "W"
        Else
            If UCase(RateBox.Text) = "B" Then
                RateBox.Text = "B"
            Else
                If UCase(RateBox.Text) = "T" Then
                    RateBox.Text = "T"
                Else
                    RateBox.Text = "R"
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Anything other than y or Y, blank included, is stored as "N".
    ''' </summary>
    Private Sub KpointsBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles KpointsBox.Leave
        If UCase(KpointsBox.Text) = "Y" Then
            KpointsBox.Text = "Y"
        Else
            KpointsBox.Text = "N"
        End If
    End Sub

    Private Sub LastINVbox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LastINVbox.Leave
        LastINVbox.Text = UCase(LastINVbox.Text)
    End Sub

    ''' <summary>
    ''' Entering each of these text boxes hooks C1Spell live checking to that box.
    ''' </summary>
    Private Sub notesbox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles notesbox.Enter
        C1Spell1.CheckTyping(notesbox)
    End Sub

    Private Sub spellnoteBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles spellnoteBut.Click
        ' The spell button runs a full dialog check and writes back the corrected text.
        notesbox.Text = C1Spell1.CheckString(notesbox.Text, C1.Win.C1Spell.BadWordDialogEnum.Normal)
    End Sub

    Private Sub Firstbox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Firstbox.Enter
        C1Spell1.CheckTyping(Firstbox)
    End Sub

    Private Sub namebox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles namebox.Enter
        C1Spell1.CheckTyping(namebox)
    End Sub

    Private Sub Contactbox_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        C1Spell1.CheckTyping(Contactbox)
    End Sub

    Private Sub Addressbox1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Addressbox1.Enter
        C1Spell1.CheckTyping(Addressbox1)
    End Sub

    Private Sub citybox1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles citybox1.Enter
        C1Spell1.CheckTyping(citybox1)
    End Sub

    Private Sub AddressBox2_Enter_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddressBox2.Enter
        C1Spell1.CheckTyping(AddressBox2)
    End Sub

    Private Sub cityBox2_Enter_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles cityBox2.Enter
        C1Spell1.CheckTyping(cityBox2)
    End Sub

    Private Sub memoBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles memoBox.Enter
        C1Spell1.CheckTyping(memoBox)
    End Sub

    ''' <summary>
    ''' A double-click on the phone, fax or mobile box dials that box's own text, using the com port
    ''' and baud rate held in pinSetup0.
    ''' </summary>
    Private Sub phbox_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Faxbox.MouseDoubleClick, phbox.MouseDoubleClick, mobBox.MouseDoubleClick
        DialComPort(Trim(pinSetup0.PhComPort0), Trim(pinSetup0.PhBaudRate0), sender.text)
    End Sub

    Private Sub LastInvBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LastInvBut.Click
        ' A name box that is still blank after okbut_Click ends the handler, so the invoice form
        ' never opens for an unnamed customer.
        okbut_Click(sender, e)
        If Trim(namebox.Text) = "" Then Exit Sub
        exitsub()
        custForm.LastInvBut_Click(sender, e)
    End Sub

    Private Sub memoMailBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles memoMailBut.Click
        okbut_Click(sender, e)
        If Trim(namebox.Text) = "" Then Exit Sub
        exitsub()
        ' Combos with no selection default to their first item, so the memo form never opens with
        ' them empty.
        If MemoNewForm.typeCombo.SelectedIndex = -1 Then
            MemoNewForm.typeCombo.SelectedIndex = 0
        End If
        If MemoNewForm.urgentCombo.SelectedIndex = -1 Then
            MemoNewForm.urgentCombo.SelectedIndex = 0
        End If
        ' Padding with "0" and taking the right two characters gives HH:mm. For example, 9 hours
        ' and 5 minutes gives "09:05".
        MemoNewForm.TimeBox.Text = Microsoft.VisualBasic.Right("0" & DateTime.Now.TimeOfDay.Hours, 2) & ":" & Microsoft.VisualBasic.Right("0" & DateTime.Now.TimeOfDay.Minutes, 2)
        MemoNewForm.dayBox.Text = dateday0
        MemoNewForm.monthBox.Text = datemonth0
        MemoNewForm.yearBox.Text = dateyear0
        MemoNewForm.AccountBox.Text = custrecnum.ToString
        ' The memo text is built from custrec0, not the form's boxes. Each field is trimmed, and
        ' blank lines separate the groups.
        Rub = vbLf & vbLf & custrec0.name0.Trim() & " " & custrec0.first0.Trim & vbLf
        Rub = Rub & custrec0.contact0.Trim & vbLf
        Rub = Rub & "Ph: " & custrec0.ph0.Trim & "  Fax: " & custrec0.fax0.Trim & "   Mob: " & custrec0.MOB0.Trim & vbLf & vbLf
        Rub = Rub & custrec0.add0.Trim & " " & custrec0.city0.Trim & " " & custrec0.post0.Trim & vbLf & vbLf
        Rub = Rub & custrec0.Dadd0.Trim & " " & custrec0.Dcity0.Trim & " " & custrec0.Dpost0.Trim & vbLf & vbLf
        Rub = Rub & custrec0.email0.Trim & vbLf & vbLf
        Rub = Rub & "Last invoice: " & custrec0.lastinv0.Trim & vbLf & "Last Date: " & custrec0.lastdate0.Trim & vbLf
        MemoNewForm.memoBox.Text = Rub
        MemoNewForm.ShowDialog()
    End Sub

    Private Sub Contactlabel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Contactlabel.Click, Contactbox.Enter, Faxbox.Enter, phbox.Enter, mobBox.Enter, EmailBox.Enter, contactsBut.Click, contactNumbox.Enter
        ' Clicking into the phone, fax or mobile box leaves it for the double-click dial handler.
        If System.Windows.Forms.Control.MouseButtons <> System.Windows.Forms.MouseButtons.None AndAlso (sender Is phbox OrElse sender Is Faxbox OrElse sender Is mobBox) Then Exit Sub
        contactform.okbut.Visible = False
        contactform.exitbut.Visible = True
        helpbox.Text = sender.tag
        If Val(contactNumbox.Text) > 0 Then
            contactform.cindex = CInt(Val(contactNumbox.Text) - 1)
        Else
            contactform.cindex = 0
            ' With no number chosen, slot 0 is seeded from the form's boxes only when it has no
            ' numeric phone, fax or mobile and no "@" past the first character. InStr below 2
            ' means no "@" at all, or one only at the start.
            If Val(contactaray0.cLine0(0).cfax0) = 0 And Val(contactaray0.cLine0(0).cph0) = 0 And Val(contactaray0.cLine0(0).cMOB0) = 0 And InStr(contactaray0.cLine0(0).cemail0, "@") < 2 Then
                contactaray0.cLine0(0).contactname0 = Contactbox.Text
                contactaray0.cLine0(0).cph0 = phbox.Text
                contactaray0.cLine0(0).cfax0 = Faxbox.Text
                contactaray0.cLine0(0).cMOB0 = mobBox.Text
                contactaray0.cLine0(0).cemail0 = EmailBox.Text
            End If
        End If
        ' Conpos records which field opened the dialog, from 1 to 6. Senders not named below, such
        ' as contactsBut, keep 1.
        conpos = 1
        If UCase(sender.name.ToString) = "CONTACTNUMBOX" Or UCase(sender.name.ToString) = "CONTACTLABEL" Then conpos = 1
        If UCase(sender.name.ToString) = "CONTACTBOX" Then conpos = 2
        If UCase(sender.name.ToString) = "PHBOX" Then conpos = 3
        If UCase(sender.name.ToString) = "FAXBOX" Then conpos = 4
        If UCase(sender.name.ToString) = "MOBBOX" Then conpos = 5
        If UCase(sender.name.ToString) = "EMAILBOX" Then conpos = 6
        contactform.ShowDialog()
        Dim idx As Integer = contactform.cindex
        For I = 0 To 4
            If contactaray0.cLine0(I).ctag0 = "1" Then
                idx = I
                Exit For
            End If
        Next
        Contactbox.Text = Trim(contactaray0.cLine0(idx).contactname0)
        contactNumbox.Text = (idx + 1).ToString
        phbox.Text = Trim(contactaray0.cLine0(idx).cph0)
        Faxbox.Text = Trim(contactaray0.cLine0(idx).cfax0)
        mobBox.Text = Trim(contactaray0.cLine0(idx).cMOB0)
        EmailBox.Text = Trim(contactaray0.cLine0(idx).cemail0)
        ' Focus moves off the contact boxes, whose Enter events open this dialog again.
        taxbox.Focus()
        taxbox.SelectAll()
    End Sub

    Private Sub allactCk_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles allactCk.CheckedChanged
        ' When checkstop is 1, that one change is swallowed and the flag is cleared, so
        ' programmatic changes skip the warning and save.
        If checkstop = 1 Then
            checkstop = 0
            Exit Sub
        End If
        MsgBox("Changing this option will change the setting on all accounts, not just this one and its linked master but all accounts!", MsgBoxStyle.Exclamation, "Danger global setting")
        If allactCk.Checked Then
            CompSetup0.allacttotals0 = "1"
        Else
            CompSetup0.allacttotals0 = "0"
        End If
        ' The global setting is saved, then the form reloads so the totals follow it.
        saveone("InvSetup" & computer & ".fil", 0, 1, 7, compsetupln)
        custinputform_Load(0, e)
        ' Checkstop is raised while the value is copied onto custForm's checkbox, and lowered
        ' again afterwards.
        checkstop = 1
        custForm.allactCk.Checked = allactCk.Checked
        checkstop = 0
    End Sub

    Private Sub CreditBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CreditBox.Enter
        ' The prompt appears only when a master PIN is set. Password is set to 1 before the
        ' dialog; if it comes back 0, focus jumps to okbut so the credit box cannot be edited.
        If Val(Trim(pinSetup0.pinMaster0)) <> 0 Then
            PasswordForm.Label2.Text = "Input Master Pin"
            password = 1
            PasswordForm.ShowDialog()
            Activate()
            BringToFront()
            If password = 0 Then
                okbut.Select()
                okbut.Focus()
                Exit Sub
            End If
        End If
    End Sub

    Private Sub DeactivateCK_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeactivateCK.CheckedChanged
        If DeactivateCK.Checked Then
            DeactivateCK.BackColor = Color.Magenta
        Else
            DeactivateCK.BackColor = Color.Transparent
        End If
        ' An outstanding balance undoes the tick. For example, Due 0 and overDue 12.50 give 12.50,
        ' which is non-zero. Setting Checked to False raises this handler again, and that run
        ' takes the unchecked branch.
        If Due(0) + overDue(0) <> 0 And DeactivateCK.Checked Then
            DeactivateCK.Checked = False
            DeactivateCK.BackColor = Color.Transparent
            MsgBox("Customers with amounts out standing can not be Deactivated", vbCritical + vbMsgBoxSetForeground, "Warning")
        End If
    End Sub

    Private Sub MapBut2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MapBut2.Click
        ' Address parts are each encoded and joined with "+".
        Rub = Uri.EscapeDataString(Trim(AddressBox2.Text)) & "+" & Uri.EscapeDataString(Trim(cityBox2.Text)) & "+" & Uri.EscapeDataString(Trim(PcodeBox2.Text))
        ' Opens the place view for the delivery address.
        loadprogramNoDir("https://www.google.com/maps/place/" & Rub)
    End Sub

    Private Sub MapBut1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MapBut1.Click
        ' Same as MapBut2, but for the main address.
        Rub = Uri.EscapeDataString(Trim(Addressbox1.Text)) & "+" & Uri.EscapeDataString(Trim(citybox1.Text)) & "+" & Uri.EscapeDataString(Trim(Pcodebox1.Text))
        loadprogramNoDir("https://www.google.com/maps/place/" & Rub)
    End Sub

    Private Sub findBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles findBut.Click
        ' Each part is encoded, so a "&", "#" or "+" stays within the single q parameter.
        Rub = Uri.EscapeDataString(Trim(namebox.Text)) & "+" & Uri.EscapeDataString(Trim(Addressbox1.Text)) & "+" & Uri.EscapeDataString(Trim(citybox1.Text)) & "+" & Uri.EscapeDataString(Trim(Pcodebox1.Text))
        loadprogramNoDir(("https://www.google.com/search?q=" & Rub))
    End Sub

End Class
