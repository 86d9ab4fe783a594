' Edits one customer record. okbut_Click copies every box and check box into the shared custrec0,
' memo0 and notes0 structures, stores the record in custaray0 at custrecnum and in custtemparay0
' at custlistnum, writes four files with saveone, then refreshes the recent list. The Print, Doc
' and Email buttons all save through okbut_Click first, and texitbut_Click is the abort path: it
' clears a new record or keeps an existing one, resets its lock tag and writes it back. The other
' handlers move focus on Enter and the arrow keys, show each control's Tag in helpbox, fix
' capitalisation on leave, and fill an empty postcode by searching other customers for the same
' city. custrec0, custrecnum, custlistnum and CUSTNEW must be set before the form is used.
Imports Invoice.invModule
Imports Invoice.rwmod
Imports Invoice.messmod
Imports Invoice.CardModule
Imports Invoice.CdateModule
Partial Public Class custInputForm
    Inherits System.Windows.Forms.Form


   'SAVE OK BUTTON  -----------------custinput form---------------------------------------------------------------
    Private Sub okbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut.Click

        ' A blank name is never saved; it goes to the abort path instead. That path asks for
        ' confirmation and, for a new record, clears it.
        If Trim(namebox.Text) = "" Then texitbut_Click(sender, e) : Exit Sub

        ' Name, first name, contact, address and city text all pass through BCaseF(…, 0, 0). Most
        ' fields also get a trailing space, but name0, term0, md0, contactNum0 and LINK0 are
        ' stored without one.
        custrec0.name0 = BCaseF(Trim(namebox.Text), 0, 0)
        'LIST       
        If mailOpt2.Checked = True Then custrec0.add2Tag0 = "1" Else custrec0.add2Tag0 = "0"
        '------------------------------------------------------------
        custrec0.first0 = BCaseF(Trim(Firstbox.Text), 0, 0) & " "
        ' Val reads only leading digits and Str puts a leading space before positive numbers,
        ' which Trim removes. So "12abc" becomes "12", and blank text becomes "0".
        custrec0.LINK0 = Trim(Str(Val(LinkBox.Text)))
        'TAG FOR MULTI-CONTACTS                   
        custrec0.contactNum0 = contactNumbox.Text
        '-------------------------------------------
        custrec0.contact0 = BCaseF(Trim(Contactbox.Text), 0, 0) & " "
        custrec0.add0 = BCaseF(Trim(Addressbox1.Text), 0, 0) & " "
        custrec0.city0 = BCaseF(Trim(citybox1.Text), 0, 0) & " "
        custrec0.post0 = Trim(Pcodebox1.Text) & " "
        'MAILING
        custrec0.Dadd0 = BCaseF(Trim(AddressBox2.Text), 0, 0) & " "
        custrec0.Dcity0 = BCaseF(Trim(cityBox2.Text), 0, 0) & " "
        custrec0.Dpost0 = Trim(PcodeBox2.Text) & " "
        '------------------------------------------------------------              
        custrec0.ph0 = Trim(phbox.Text) & " "
        custrec0.fax0 = Trim(Faxbox.Text) & " "
        custrec0.MOB0 = Trim(mobBox.Text) & " "
        custrec0.email0 = Trim(EmailBox.Text) & " "
        custrec0.taxnum0 = Trim(taxbox.Text) & " "
        custrec0.term0 = Trim(Termsbox.Text)
        custrec0.md0 = Trim(MDBox.Text)
        '----------------------------------------------------------
        custrec0.credact0 = Trim(acctbox.Text) & " "
        ' CInt rounds to an integer using banker's rounding, so "250.7" gives "251" and "2.5"
        ' gives "2". A value beyond the Int32 range raises an OverflowException.
        custrec0.CredLimit0 = CStr(CInt(Val(CreditBox.Text)))
        '-----------------------------------------------------------
        custrec0.code0 = Trim(CodeBox.Text) & " "
        ' Only "y" or "Y" turns points on; any other entry, including blank, stores "0".
        If UCase(Trim(KpointsBox.Text)) = "Y" Then custrec0.pointYN0 = "1" Else custrec0.pointYN0 = "0"
        '-----------------------------------------------------------
        custrec0.rate0 = " "
        If UCase(Trim(RateBox.Text)) = "W" Then custrec0.rate0 = "W"
        If UCase(Trim(RateBox.Text)) = "B" Then custrec0.rate0 = "B"
        If UCase(Trim(RateBox.Text)) = "T" Then custrec0.rate0 = "T"
        If UCase(Trim(RateBox.Text)) = "R" Then custrec0.rate0 = "R"
        If Trim(custrec0.rate0) = "" Then custrec0.rate0 = "R" : RateBox.Text = "R"
        '-------------------------------------------------------------  
        custrec0.spare10 = Mid(SpareBox.Text & Space(26), 1, 16)
        custrec0.spare20 = Mid(SpareBox.Text & Space(26), 17, 10)
        ' Format with "0" rounds the balance to a whole number; text that is not numeric stores
        ' "0".
        custrec0.pointBAL0 = Format(Val(PointBALBox.Text), "0")
        custrec0.serday0 = Trim(ServDaysBox.Text) & " "
        custrec0.lastdate0 = Trim(LastDatebox.Text) & " "
        custrec0.lastinv0 = Trim(LastINVbox.Text) & " "

        ' Saving always releases the lock tag and resets ActType to "0", whatever they held
        ' before.
        custrec0.locktag0 = "0"
        custrec0.ActType0 = "0"

        If DeactivateCK.Checked Then custrec0.deActive0 = "1" Else custrec0.deActive0 = "0"
        notes0.TextNotes0 = Trim(notesbox.Text) & " "

        If docCk.Checked = True Then custrec0.doc0 = "1" Else custrec0.doc0 = "0"
        '---------------------------------------------------------------------------


        If MemoCk.Checked Then memo0.TextMemo0 = "*" & Trim(memoBox.Text) & " " Else memo0.TextMemo0 = "-" & Trim(memoBox.Text) & " "
        ' The memo is prefixed with "*" when MemoCk is checked and "-" when not. It is then padded
        ' or cut to exactly 256 characters, the length passed to saveone for ANameMemo.bw1.
        memo0.TextMemo0 = Mid(memo0.TextMemo0 & Space(256), 1, 256)

        ' The customer number is the record index as five digits, so record 42 gives "00042".
        custrec0.custnum0 = Trim(Format(custrecnum, "00000"))

        ' The record is written into both the full array and the current list slot, so the list
        ' shows the edit without reloading.
        custaray0(custrecnum) = custrec0
        custtemparay0(custlistnum) = custrec0

        ' Each file is written at record custrecnum with its own record length (custln, 256, 2000
        ' and 750).
        saveone("Anamedata.bw3", 0, custrecnum, 10, custln)
        saveone("ANameMemo.bw1", 0, custrecnum, 11, 256)
        saveone("ANameNote.bw1", 0, custrecnum, 12, 2000)
        saveone("ANamecont.bw1", 0, custrecnum, 13, 750)

        custForm.RecentListAadd()

        ' The form closes only when the OK button itself sent the click. The Print and Doc buttons
        ' pass their own sender, so the form stays open for their follow-up work.
        If sender.NAME = "okbut" Then exitsub()

    End Sub

    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texitbut.Click
        ' For an existing record the form's edits are never copied into custrec0. It is written
        ' back with only its lock tag reset, so all changes are discarded.
        If CUSTNEW = 1 Then
            If MsgBox("You are about to delete this NEW Contact" & vbCr & "Press Yes to delete record", vbYesNo + vbQuestion) = vbNo Then Exit Sub
            custrec0.locktag0 = "0"
            ClearcustRecord()
        Else
            If MsgBox("No Name or You are about to Abort changers" & vbCr & "Press Yes to Abort Changes", vbYesNo + vbQuestion) = vbNo Then Exit Sub
            custrec0.locktag0 = "0"
        End If

        ' Both branches write the record back, so the reset lock tag reaches Anamedata.bw3.
        custaray0(custrecnum) = custrec0
        saveone("Anamedata.bw3", 0, custrecnum, 10, custln)
        exitsub()
    End Sub

    ''' <summary>
    ''' Enter and Down move to the next control in tab order and Up moves to the previous one.
    ''' SuppressKeyPress keeps the key from reaching the box itself.
    ''' </summary>
    Private Sub namebox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles namebox.KeyDown, Contactbox.KeyDown, Pcodebox1.KeyDown, citybox1.KeyDown, Addressbox1.KeyDown, Firstbox.KeyDown, acctbox.KeyDown, LastDatebox.KeyDown, LastINVbox.KeyDown, Termsbox.KeyDown, taxbox.KeyDown, Faxbox.KeyDown, phbox.KeyDown, LinkBox.KeyDown, PcodeBox2.KeyDown, cityBox2.KeyDown, AddressBox2.KeyDown, mobBox.KeyDown, EmailBox.KeyDown, MDBox.KeyDown, RateBox.KeyDown, CodeBox.KeyDown, SpareBox.KeyDown, PointBALBox.KeyDown, KpointsBox.KeyDown, ServDaysBox.KeyDown, CreditBox.KeyDown
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub inputform_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Escape runs the abort path with 0 as its sender, and F1 opens the help page.
        If e.KeyData = Keys.Escape Then texitbut_Click(0, e) : e.SuppressKeyPress = True
        If e.KeyData = Keys.F1 Then helpBut_Click(0, e) : e.SuppressKeyPress = True : Exit Sub
    End Sub

    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        WindowState = FormWindowState.Minimized
    End Sub

    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmaxbut.Click
        ' This sets a fixed 852 by 670 size rather than maximising the window.
        Height = 670 : Width = 852
    End Sub

    Private Sub exitbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        helpbox.Text = sender.tag
    End Sub


    Private Sub helpBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("ivadcust.htm")
    End Sub

    Private Sub namebox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles namebox.Leave, Contactbox.Leave, Addressbox1.Leave, Firstbox.Leave

        ' This handler is shared by the name, contact, first name and main address boxes.
        sender.Text = BCaseF(sender.Text, 0, 0)

    End Sub

    Private Sub EmailBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles EmailBox.Leave
        EmailBox.Text = Trim(EmailBox.Text)
        ' These checks only warn; focus still moves on. The Email button turns green once an "@"
        ' is present.
        If InStr(EmailBox.Text, " ") > 0 Then MsgBox("EMAIL ADDRESS HAS A SPACE IN IT", vbCritical)
        If InStr(EmailBox.Text, "@") = 0 And Len(EmailBox.Text) > 0 Then MsgBox("EMAIL ADDRESS HAS NO @ IN IT", vbCritical)
        If InStr(EmailBox.Text, "@") > 0 Then Emailbut.BackColor = Color.LawnGreen Else Emailbut.BackColor = RGB(239, 209, 126)
    End Sub

    Private Sub ResizeNoteBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResizeNoteBut.Click
        ' Width doubles as the state: a panel narrower than 295 is in its small layout and expands
        ' to 810 by 440 at Left 14. Otherwise it shrinks back to 289 by 237 at Left 535.
        If Notepanel.Width < 295 Then
            Notepanel.Left = 14 : Notepanel.Width = 810 : Notepanel.Height = 440
        Else
            Notepanel.Left = 535 : Notepanel.Width = 289 : Notepanel.Height = 237
        End If
        notesbox.Focus()
    End Sub

    Private Sub notesbox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles notesbox.KeyDown
        ' Tab is suppressed so it leaves the notes without adding a tab character. Escape or Tab
        ' also restores the small panel layout.
        If e.KeyData = Keys.Escape Or e.KeyData = Keys.Tab Then
            e.SuppressKeyPress = True
            namebox.Focus() : Notepanel.Left = 535 : Notepanel.Width = 289 : Notepanel.Height = 237
        End If
    End Sub

    Private Sub custInputForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' The notes box handles its own Escape, so the form-level handler ignores keys while it
        ' has focus.
        If notesbox.Focused Then Exit Sub
        If e.KeyData = Keys.Escape Then exitbut.Focus()
    End Sub

    Private Sub swapBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles swapBut.Click
        ' Rub is a shared temporary used to swap the main and mailing address, city and postcode.
        Rub = Addressbox1.Text : Addressbox1.Text = AddressBox2.Text : AddressBox2.Text = Rub
        Rub = citybox1.Text : citybox1.Text = cityBox2.Text : cityBox2.Text = Rub
        Rub = Pcodebox1.Text : Pcodebox1.Text = PcodeBox2.Text : PcodeBox2.Text = Rub
    End Sub

    Private Sub Pcodebox1_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' This runs only when the postcode is empty. It scans customers 1 to custendi, skipping
        ' the current record, and takes the postcode of the first whose main or mailing city
        ' matches, ignoring case. A city "springfield" matching record 7's "Springfield " gives
        ' record 7's post0.
        If Trim(Pcodebox1.Text) <> "" Then Exit Sub
        For I = 1 To custendi
            If Trim(UCase(custaray0(I).city0)) = Trim(UCase(citybox1.Text)) And I <> custrecnum Then
                Pcodebox1.Text = Trim(custaray0(I).post0) : Exit Sub
            End If
            If Trim(UCase(custaray0(I).Dcity0)) = Trim(UCase(citybox1.Text)) And I <> custrecnum Then
                Pcodebox1.Text = Trim(custaray0(I).Dpost0) : Exit Sub
            End If
        Next
    End Sub

    Private Sub PcodeBox2_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        If Trim(PcodeBox2.Text) <> "" Then Exit Sub
        ' When both city boxes match exactly after trimming (case still counts), the main postcode
        ' is copied without a scan.
        If Trim(citybox1.Text) = Trim(cityBox2.Text) Then PcodeBox2.Text = Trim(Pcodebox1.Text) : Exit Sub
        For I = 1 To custendi
            If Trim(UCase(custaray0(I).city0)) = Trim(UCase(cityBox2.Text)) And I <> custrecnum Then
                PcodeBox2.Text = Trim(custaray0(I).post0) : Exit Sub
            End If
            If Trim(UCase(custaray0(I).Dcity0)) = Trim(UCase(cityBox2.Text)) And I <> custrecnum Then
                PcodeBox2.Text = Trim(custaray0(I).Dpost0) : Exit Sub
            End If
        Next

    End Sub

    Private Sub AddressBox2_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Entering an empty mailing address box fills it with the main address; cityBox2 below
        ' does the same for the city.
        If UCase(AddressBox2.Text) <> "" Then Exit Sub
        AddressBox2.Text = Trim(Addressbox1.Text)
    End Sub

    Private Sub cityBox2_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        If UCase(cityBox2.Text) <> "" Then Exit Sub
        cityBox2.Text = Trim(citybox1.Text)
    End Sub

    Private Sub nowbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nowbut.Click
        ' The date is built as day, separator, month, separator, year from the shared date parts.
        ' nowbut fills the last-date box and todaybut fills acctbox.
        LastDatebox.Text = dateday0 & datedash0 & datemonth0 & datedash0 & dateyear0
    End Sub

    Private Sub todaybut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles todaybut.Click
        acctbox.Text = dateday0 & datedash0 & datemonth0 & datedash0 & dateyear0
    End Sub

    Private Sub LastDatebox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LastDatebox.Enter
        helpbox.Text = sender.tag
        ' Entering an empty date box fills it with the same built date.
        If Trim(LastDatebox.Text) = "" Then LastDatebox.Text = dateday0 & datedash0 & datemonth0 & datedash0 & dateyear0
    End Sub

    Private Sub acctbox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles acctbox.Enter
        helpbox.Text = sender.tag
        If Trim(acctbox.Text) = "" Then acctbox.Text = dateday0 & datedash0 & datemonth0 & datedash0 & dateyear0
    End Sub

    Private Sub docCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles docCk.CheckedChanged
        If docCk.Checked Then Docbut.BackColor = Color.DeepSkyBlue Else Docbut.BackColor = Color.Transparent
    End Sub

    Private Sub MDBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MDBox.Leave
        ' Only M or D is accepted, blank included in the rejects. Any other value beeps and pulls
        ' focus back, so the user cannot move on until it is valid.
        MDBox.Text = UCase(MDBox.Text)
        If Trim(MDBox.Text) = "M" Or Trim(MDBox.Text) = "D" Then Exit Sub
        Beep() : MDBox.Focus()
    End Sub

    Private Sub LinkBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkBox.Leave

        ' A value above 1 is loaded into CHECKcust0 and refused if that record is deleted, has no
        ' name or is blank. The value 1 is always refused, while 0 or less means no link and
        ' passes silently.
        If Val(LinkBox.Text) > 1 Then
            loadone("Anamedata.bw3", 0, Val(LinkBox.Text), 9, custln)
            If UCase(Trim(CHECKcust0.name0)) = "* DELETED *" Or UCase(Trim(CHECKcust0.name0)) = "* NO NAME *" Or Trim(CHECKcust0.name0) = "" Then
                MsgBox("The Customer you have linked to is not a valid Customer", vbCritical, "CUSTOMER LINK")
                LinkBox.Focus() : Exit Sub
            End If
            MsgBox(("THIS ACCOUNT IS LINKED TO :" & vbCr & _
                   Trim(CHECKcust0.name0) & " " & Trim(CHECKcust0.first0) & vbCr & _
                   Trim(CHECKcust0.contact0) & vbCr & Trim(CHECKcust0.add0) & vbCr & Trim(CHECKcust0.city0) & " " & Trim(CHECKcust0.post0)), vbInformation, "NOW LINKED")
        ElseIf Val(LinkBox.Text) = 1 Then
            MsgBox("The Customer you have linked to is not a valid supplier", vbCritical, "SUPPLIER LINK")
            LinkBox.Focus() : Exit Sub
        End If

    End Sub

    Private Sub memoBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles memoBox.KeyDown
        ' In the memo box, Enter and Down jump straight to OK rather than to the next control.
        If e.KeyData = Keys.Enter Then okbut.Focus() : e.SuppressKeyPress = True
        If e.KeyData = Keys.Down Then okbut.Focus() : e.SuppressKeyPress = True
        If e.KeyData = Keys.Up Then Me.SelectNextControl(sender, False, True, True, True) : e.SuppressKeyPress = True
    End Sub

    Private Sub Printbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Printbut.Click
        ' With a blank name, okbut_Click takes the abort path and nothing prints. Otherwise it
        ' saves without closing, because the sender is Printbut.
        If Trim(namebox.Text) = "" Then okbut_Click(sender, e) : Exit Sub
        okbut_Click(sender, e)
        doctype = 1 : custForm.printtype()
        Me.Activate() : BringToFront()
    End Sub

    Private Sub Docbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Docbut.Click
        If Trim(namebox.Text) = "" Then okbut_Click(sender, e) : Exit Sub
        ' The box is checked before saving so doc0 is stored as "1". After the dialog closes, the
        ' box is set again from whatever custrec0.doc0 then holds.
        docCk.Checked = True : okbut_Click(sender, e)
        docmanform.listNameLabel.Text = "For " & custrec0.name0 : okbut.Focus()
        DocManType = 0
        docmanform.returnform = 0 : docmanform.ShowDialog() : Me.Activate() : BringToFront()
        If custrec0.doc0 = "1" Then docCk.Checked = True Else docCk.Checked = False
    End Sub

    Private Sub Emailbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Emailbut.Click
        If Trim(namebox.Text) = "" Then okbut_Click(sender, e) : Exit Sub
        ' Here the form closes through exitsub before the email is started from custForm.
        okbut_Click(sender, e) : exitsub() : custForm.EmailCust()
    End Sub

    Private Sub nameboxhelp_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles helpBut.Enter, tmaxbut.Enter, texitbut.Enter, Tminbut.Enter, exitbut.Enter, okbut.Enter, Docbut.Enter, Printbut.Enter, Pcodebox1.Enter, LastINVbox.Enter, Termsbox.Enter, taxbox.Enter, LinkBox.Enter, mailOpt2.Enter, PcodeBox2.Enter, mailOpt1.Enter, swapBut.Enter, MDBox.Enter, RateBox.Enter, CodeBox.Enter, SpareBox.Enter, PointBALBox.Enter, KpointsBox.Enter, ServDaysBox.Enter, Emailbut.Enter, nowbut.Enter, MemoCk.Enter, ResizeNoteBut.Enter, docCk.Enter, allactCk.MouseEnter, CreditBox.MouseHover, DeactivateCK.MouseEnter
        ' This is the shared hover and enter handler that shows each control's Tag text as help.
        helpbox.Text = sender.tag
    End Sub

    Private Sub namebox_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles notesbox.MouseEnter, namebox.MouseEnter, helpBut.MouseEnter, tmaxbut.MouseEnter, texitbut.MouseEnter, Tminbut.MouseEnter, exitbut.MouseEnter, okbut.MouseEnter, Docbut.MouseEnter, Printbut.MouseEnter, Contactbox.MouseEnter, Pcodebox1.MouseEnter, citybox1.MouseEnter, Addressbox1.MouseEnter, Firstbox.MouseEnter, acctbox.MouseEnter, LastDatebox.MouseEnter, LastINVbox.MouseEnter, Termsbox.MouseEnter, taxbox.MouseEnter, Faxbox.MouseEnter, phbox.MouseEnter, LinkBox.MouseEnter, mailOpt2.MouseEnter, PcodeBox2.MouseEnter, cityBox2.MouseEnter, AddressBox2.MouseEnter, mailOpt1.MouseEnter, swapBut.MouseEnter, mobBox.MouseEnter, EmailBox.MouseEnter, MDBox.MouseEnter, RateBox.MouseEnter, CodeBox.MouseEnter, SpareBox.MouseEnter, PointBALBox.MouseEnter, KpointsBox.MouseEnter, ServDaysBox.MouseEnter, Emailbut.MouseEnter, memoBox.MouseEnter, nowbut.MouseEnter, MemoCk.MouseEnter, ResizeNoteBut.MouseEnter, docCk.MouseEnter, todaybut.MouseEnter, spellnoteBut.MouseEnter, contactsBut.MouseEnter, contactNumbox.MouseEnter, MapBut2.MouseEnter, findBut.MouseEnter, MapBut1.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    Private Sub citybox1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles citybox1.Leave
        Dim I As Int32
        sender.Text = BCaseF(sender.Text, 0, 0)
        ' Unlike the enter handler, this search does not skip the current record and copies the
        ' postcode with its trailing space.
        If Trim(Pcodebox1.Text) <> "" Then Exit Sub
        For I = 1 To custendi
            If UCase(Trim(custaray0(I).city0)) = UCase(Trim(citybox1.Text)) Then Pcodebox1.Text = custaray0(I).post0 : Exit For
            If UCase(Trim(custaray0(I).Dcity0)) = UCase(Trim(citybox1.Text)) Then Pcodebox1.Text = custaray0(I).Dpost0 : Exit For
        Next
    End Sub

    Private Sub AddressBox2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddressBox2.Leave
        ' An empty mailing address takes the main address when left, then gets the same
        ' capitalisation.
        If Trim(AddressBox2.Text) = "" Then AddressBox2.Text = Addressbox1.Text
        sender.Text = BCaseF(sender.Text, 0, 0)
    End Sub
End Class
