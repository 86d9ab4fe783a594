' Handles events on the customer input form. Leaving a field tidies its text and can fill in the
' delivery postcode from the city, and entering a text box starts spell checking as you type.
' Buttons and clicks open the dial, map, search, contact, memo and last-invoice actions. The
' handlers share module-level state (custaray0, contactaray0, custrec0, Rub, conpos, checkstop)
' and other forms (contactform, custForm, MemoNewForm, PasswordForm). LastInvBut and memoMailBut
' first run okbut_Click, go on only if the name box is still non-blank, and call exitsub before
' handing over.
Partial Public Class custInputForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A blank delivery city takes the first city, and both are then cased by BCaseF. A postcode is
    ''' looked up only when the delivery postcode is blank and the cities differ. Each record checks
    ''' city0 before Dcity0, so if record 3 matches only on Dcity0, its Dpost0 is used.
    ''' </summary>
    Private Sub cityBox2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cityBox2.Leave
        If Trim(cityBox2.Text) = "" Then cityBox2.Text = citybox1.Text
        sender.Text = BCaseF(sender.Text, 0, 0)
        ' When both cities match, the first postcode replaces PcodeBox2 even if PcodeBox2 already
        ' holds text.
        If Trim(cityBox2.Text) = Trim(citybox1.Text) Then PcodeBox2.Text = Pcodebox1.Text : Exit Sub
        If Trim(PcodeBox2.Text) = "" Then
            ' The search starts at element 1, so custaray0(0) is never checked, and the first
            ' match ends the loop.
            For I As Integer = 1 To custendi
                If UCase(Trim(custaray0(I).city0)) = UCase(Trim(cityBox2.Text)) Then PcodeBox2.Text = custaray0(I).post0 : Exit For
                If UCase(Trim(custaray0(I).Dcity0)) = UCase(Trim(cityBox2.Text)) Then PcodeBox2.Text = custaray0(I).Dpost0 : Exit For
            Next
        End If
    End Sub

    Private Sub PcodeBox2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PcodeBox2.Leave
        sender.Text = BCaseF(sender.Text, 0, 0)
    End Sub

    ''' <summary>
    ''' Any value other than W, B or T in any case becomes "R", and so does a blank box. For
    ''' example, "b" becomes "B" and "x" becomes "R".
    ''' </summary>
    Private Sub RateBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RateBox.Leave
        If UCase(RateBox.Text) = "W" Then RateBox.Text = "W" : Exit Sub
        If UCase(RateBox.Text) = "B" Then RateBox.Text = "B" : Exit Sub
        If UCase(RateBox.Text) = "T" Then RateBox.Text = "T" : Exit Sub
        RateBox.Text = "R"
    End Sub

    ''' <summary>
    ''' Only "y" or "Y" is kept, as "Y". Anything else, including a blank box, becomes "N".
    ''' </summary>
    Private Sub KpointsBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles KpointsBox.Leave
        If UCase(KpointsBox.Text) = "Y" Then KpointsBox.Text = "Y" : Exit Sub
        KpointsBox.Text = "N"
    End Sub

    Private Sub LastINVbox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LastINVbox.Leave
        LastINVbox.Text = UCase(LastINVbox.Text)
    End Sub

    Private Sub notesbox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles notesbox.Enter
        C1Spell1.CheckTyping(notesbox)
    End Sub
    Private Sub spellnoteBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spellnoteBut.Click
        ' The notes text is replaced by whatever CheckString returns.
        notesbox.Text = C1Spell1.CheckString(notesbox.Text)
    End Sub

    Private Sub Firstbox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Firstbox.Enter
        C1Spell1.CheckTyping(Firstbox)
    End Sub

    Private Sub namebox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles namebox.Enter
        C1Spell1.CheckTyping(namebox)
    End Sub

    Private Sub Contactbox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Contactbox.Enter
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
    ''' One handler serves the phone, fax and mobile boxes. It dials the text of whichever box was
    ''' double-clicked, using the trimmed port and baud rate from pinSetup0.
    ''' </summary>
    Private Sub phbox_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles phbox.MouseDoubleClick, Faxbox.MouseDoubleClick, mobBox.MouseDoubleClick
        DialComPort(Trim(pinSetup0.PhComPort0), Trim(pinSetup0.PhBaudRate0), sender.text)
    End Sub

    Private Sub LastInvBut_Click(sender As System.Object, e As System.EventArgs) Handles LastInvBut.Click
        okbut_Click(sender, e)
        ' If the name box is blank after okbut_Click, the handler stops here and the customer form
        ' is not called.
        If Trim(namebox.Text) = "" Then Exit Sub
        exitsub()
        custForm.LastInvBut_Click(sender, e)
    End Sub

    Private Sub memoMailBut_Click(sender As System.Object, e As System.EventArgs) Handles memoMailBut.Click
        okbut_Click(sender, e)
        If Trim(namebox.Text) = "" Then Exit Sub
        exitsub()
        If MemoNewForm.typeCombo.SelectedIndex = -1 Then MemoNewForm.typeCombo.SelectedIndex = 0
        If MemoNewForm.urgentCombo.SelectedIndex = -1 Then MemoNewForm.urgentCombo.SelectedIndex = 0
        ' Each part is padded by putting "0" in front and keeping the last two characters. So 9
        ' hours 5 minutes gives "09:05", and 14 gives "014", which becomes "14".
        MemoNewForm.TimeBox.Text = Strings.Right("0" & Date.Now.TimeOfDay.Hours, 2) + ":" + Strings.Right("0" & Date.Now.TimeOfDay.Minutes, 2)
        MemoNewForm.dayBox.Text = dateday0
        MemoNewForm.monthBox.Text = datemonth0
        MemoNewForm.yearBox.Text = dateyear0
        MemoNewForm.AccountBox.Text = custrecnum.ToString
        ' The memo body is built in the shared Rub from custrec0. It starts with two blank lines
        ' and puts blank lines between the contact, address, email and invoice sections.
        Rub = vbLf + vbLf + custrec0.name0.Trim + " " + custrec0.first0.Trim + vbLf
        Rub = Rub + custrec0.contact0.Trim + vbLf
        Rub = Rub + "Ph: " + custrec0.ph0.Trim + "  Fax: " + custrec0.fax0.Trim + "   Mob: " + custrec0.MOB0.Trim + vbLf + vbLf
        Rub = Rub + custrec0.add0.Trim + " " + custrec0.city0.Trim + " " + custrec0.post0.Trim + vbLf + vbLf
        Rub = Rub + custrec0.Dadd0.Trim + " " + custrec0.Dcity0.Trim + " " + custrec0.Dpost0.Trim + vbLf + vbLf
        Rub = Rub + custrec0.email0.Trim + vbLf + vbLf
        Rub = Rub + "Last invoice: " + custrec0.lastinv0.Trim + vbLf + "Last Date: " + custrec0.lastdate0.Trim + vbLf
        MemoNewForm.memoBox.Text = Rub
        MemoNewForm.ShowDialog()
    End Sub

#Region "contact code"

    ''' <summary>
    ''' One handler serves the label, the button and the Enter event of six boxes. The sender's Tag
    ''' goes to helpbox, and its control name picks conpos.
    ''' </summary>
    Private Sub Contactlabel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Contactlabel.Click, Contactbox.Enter, Faxbox.Enter, phbox.Enter, mobBox.Enter, EmailBox.Enter, contactsBut.Click, contactNumbox.Enter
        ' Clicking into the phone, fax or mobile box leaves it for the double-click dial handler.
        If System.Windows.Forms.Control.MouseButtons <> System.Windows.Forms.MouseButtons.None AndAlso (sender Is phbox OrElse sender Is Faxbox OrElse sender Is mobBox) Then Exit Sub
        contactform.okbut.Visible = False
        contactform.exitbut.Visible = True
        helpbox.Text = sender.tag
        ' contactNumbox holds a 1-based number and cindex is 0-based, so "3" gives 2. A blank,
        ' zero or non-numeric box gives 0.
        If Val(contactNumbox.Text) > 0 Then
            contactform.cindex = Val(contactNumbox.Text) - 1
        Else
            contactform.cindex = 0
            ' Slot 0 is filled from the form's boxes only when its phone, fax and mobile all read
            ' 0 by Val and its email has no "@" at position 2 or later.
            If Val(contactaray0.cLine0(0).cfax0) = 0 And Val(contactaray0.cLine0(0).cph0) = 0 And Val(contactaray0.cLine0(0).cMOB0) = 0 And InStr(contactaray0.cLine0(0).cemail0, "@") < 2 Then
                'if its empty save
                contactaray0.cLine0(0).contactname0 = Contactbox.Text
                contactaray0.cLine0(0).cph0 = phbox.Text
                contactaray0.cLine0(0).cfax0 = Faxbox.Text
                contactaray0.cLine0(0).cMOB0 = mobBox.Text
                contactaray0.cLine0(0).cemail0 = EmailBox.Text
            End If
        End If
        ' conpos starts at 1. contactsBut matches none of the names below, so it keeps 1.
        conpos = 1
        If UCase(sender.name.ToString) = "CONTACTNUMBOX" Or UCase(sender.name.ToString) = "CONTACTLABEL" Then conpos = 1
        If UCase(sender.name.ToString) = "CONTACTBOX" Then conpos = 2
        If UCase(sender.name.ToString) = "PHBOX" Then conpos = 3
        If UCase(sender.name.ToString) = "FAXBOX" Then conpos = 4
        If UCase(sender.name.ToString) = "MOBBOX" Then conpos = 5
        If UCase(sender.name.ToString) = "EMAILBOX" Then conpos = 6
        contactform.ShowDialog()
        ' After the dialog, the first of slots 0 to 4 with ctag0 "1" is used. If none has it, the
        ' cindex left by contactform is used, and the boxes reload from that slot.
        Dim startat As Integer = contactform.cindex
        For I = 0 To 4
            If contactaray0.cLine0(I).ctag0 = "1" Then startat = I : Exit For
        Next
        Contactbox.Text = Trim(contactaray0.cLine0(startat).contactname0)
        contactNumbox.Text = (startat + 1).ToString
        phbox.Text = Trim(contactaray0.cLine0(startat).cph0)
        Faxbox.Text = Trim(contactaray0.cLine0(startat).cfax0)
        mobBox.Text = Trim(contactaray0.cLine0(startat).cMOB0)
        EmailBox.Text = Trim(contactaray0.cLine0(startat).cemail0)
        ' Focus moves to taxbox, away from the contact boxes whose Enter event opens this dialog.
        taxbox.Focus()
        taxbox.SelectAll()
    End Sub

#End Region

#Region "subs"

    Private Sub allactCk_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles allactCk.CheckedChanged
        ' When checkstop is 1, this call clears it and returns without the warning, save or
        ' reload.
        If checkstop = 1 Then checkstop = 0 : Exit Sub
        MsgBox("Changing this option will change the setting on all accounts, not just this one and its linked master but all accounts!", MsgBoxStyle.Exclamation, "Danger global setting")
        ' The setting is stored as "1" or "0" and written to a per-computer file. The form is then
        ' reloaded so the totals reflect it.
        If allactCk.Checked = True Then CompSetup0.allacttotals0 = "1" Else CompSetup0.allacttotals0 = "0"
        saveone("InvSetup" + computer + ".fil", 0, 1, 7, compsetupln)
        custinputform_Load(0, e)
        ' checkstop is set to 1 only while custForm's matching check box is updated, and is
        ' cleared straight after.
        checkstop = 1
        custForm.allactCk.Checked = allactCk.Checked
        checkstop = 0
    End Sub

    Private Sub CreditBox_Enter(sender As System.Object, e As System.EventArgs) Handles CreditBox.Enter
        ' The PIN prompt appears only when the master PIN is non-zero by Val. password is set to 1
        ' before the dialog. If it comes back 0, focus moves to okbut, away from the credit box.
        If Val(Trim(pinSetup0.pinMaster0)) <> 0 Then
            PasswordForm.Label2.Text = "Input Master Pin"
            password = 1
            PasswordForm.ShowDialog()
            Activate()
            Me.BringToFront()
            If password = 0 Then okbut.Select() : okbut.Focus()
        End If
    End Sub

    Private Sub DeactivateCK_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles DeactivateCK.CheckedChanged
        If DeactivateCK.Checked Then DeactivateCK.BackColor = Color.Magenta Else DeactivateCK.BackColor = Color.Transparent
        ' Deactivation is refused when Due(0) plus overDue(0) is non-zero. The tick is removed and
        ' the Magenta highlight set just above is cleared.
        If Due(0) + overDue(0) <> 0 And DeactivateCK.Checked Then DeactivateCK.Checked = False : DeactivateCK.BackColor = Color.Transparent : MsgBox("Customers with amounts out standing can not be Deactivated", MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxSetForeground, "Warning")
    End Sub

    Private Sub MapBut2_Click(sender As System.Object, e As System.EventArgs) Handles MapBut2.Click
        ' Address, city and postcode are each encoded and joined with "+" for the map path.
        Rub = Uri.EscapeDataString(Trim(AddressBox2.Text)) + "+" + Uri.EscapeDataString(Trim(cityBox2.Text)) + "+" + Uri.EscapeDataString(Trim(PcodeBox2.Text))
        loadprogramNoDir("https://www.google.com/maps/place/" + Rub)
    End Sub

    ''' <summary>
    ''' Same as MapBut2, but it uses the first address, city and postcode.
    ''' </summary>
    Private Sub MapBut1_Click(sender As System.Object, e As System.EventArgs) Handles MapBut1.Click
        Rub = Uri.EscapeDataString(Trim(Addressbox1.Text)) + "+" + Uri.EscapeDataString(Trim(citybox1.Text)) + "+" + Uri.EscapeDataString(Trim(Pcodebox1.Text))
        loadprogramNoDir("https://www.google.com/maps/place/" + Rub)
    End Sub

    Private Sub findBut_Click(sender As System.Object, e As System.EventArgs) Handles findBut.Click
        ' The search query puts the customer name before the first address, city and postcode,
        ' each encoded separately.
        Rub = Uri.EscapeDataString(Trim(namebox.Text)) + "+" + Uri.EscapeDataString(Trim(Addressbox1.Text)) + "+" + Uri.EscapeDataString(Trim(citybox1.Text)) + "+" + Uri.EscapeDataString(Trim(Pcodebox1.Text))
        ' Each part is encoded so the text stays within the single q parameter.
        Rub = Replace(Rub, " ", "+") : Rub = Replace(Rub, "&", "+")
        loadprogramNoDir("https://www.google.com/search?q=" + Rub)
    End Sub

#End Region

End Class
