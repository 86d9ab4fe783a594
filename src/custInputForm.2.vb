' Edits one customer record in a form whose boxes are copied into the shared custrec0 structure
' and written through saveone under index custrecnum. okbut_Click is the single save path: Print,
' Doc and Email all call it first and then check namebox, because a blank name sends it down the
' cancel path instead. exitsub re-enables custForm, refreshes the edited row (or the whole view
' for a new record) and hides this form, so every way out goes through it. Enter, Leave and
' KeyDown handlers fill blanks from related boxes or from other records in custaray0, check
' entries and move focus like Tab.
Partial Public Class custInputForm
    Inherits System.Windows.Forms.Form

    Private Sub okbut_Click(sender As Object, e As EventArgs) Handles okbut.Click
        ' A blank name is not saved; it is treated as a cancel, which prompts and may delete a new
        ' record.
        If Trim(namebox.Text) = "" Then texitbut_Click(sender, e) : Exit Sub
        custrec0.name0 = BCaseF(Trim$(namebox.Text), 0, 0)
        If mailOpt2.Checked Then
            ' mailOpt2 checked stores "1"; anything else stores "0".
            custrec0.add2Tag0 = "1"
        Else
            custrec0.add2Tag0 = "0"
        End If
        ' Most text fields get a trailing space, so a blank box is stored as one space rather than
        ' an empty string.
        custrec0.first0 = BCaseF(Trim(Firstbox.Text), 0, 0) & " "
        ' Only the leading number is kept: "0042x" gives Val 42, Str " 42", stored "42"; text with
        ' no leading digits stores "0".
        custrec0.LINK0 = Trim$(Str(Val(LinkBox.Text)))
        custrec0.contactNum0 = contactNumbox.Text
        custrec0.contact0 = BCaseF(Trim(Contactbox.Text), 0, 0) & " "
        custrec0.add0 = BCaseF(Trim(Addressbox1.Text), 0, 0) & " "
        custrec0.city0 = BCaseF(Trim(citybox1.Text), 0, 0) & " "
        custrec0.post0 = Trim$(Pcodebox1.Text) & " "
        custrec0.Dadd0 = BCaseF(Trim(AddressBox2.Text), 0, 0) & " "
        custrec0.Dcity0 = BCaseF(Trim(cityBox2.Text), 0, 0) & " "
        custrec0.Dpost0 = Trim$(PcodeBox2.Text) & " "
        custrec0.ph0 = Trim$(phbox.Text) & " "
        custrec0.fax0 = Trim$(Faxbox.Text) & " "
        custrec0.MOB0 = Trim$(mobBox.Text) & " "
        custrec0.email0 = Trim$(EmailBox.Text) & " "
        custrec0.taxnum0 = Trim$(taxbox.Text) & " "
        custrec0.term0 = Trim$(Termsbox.Text)
        custrec0.md0 = Trim$(MDBox.Text)
        custrec0.credact0 = Trim$(acctbox.Text) & " "
        ' The limit is converted to a whole number, so "1250.6" becomes "1251" and "abc" becomes
        ' "0".
        custrec0.CredLimit0 = CInt(Val(CreditBox.Text)).ToString
        custrec0.code0 = Trim(CodeBox.Text) & " "
        ' Only Y or y turns points on; any other entry, including blank, stores "0".
        If UCase(Trim$(KpointsBox.Text)) = "Y" Then custrec0.pointYN0 = "1" Else custrec0.pointYN0 = "0"
        ' Rate starts blank and is set only by W, B, T or R in either case; anything else falls
        ' back to R, and the box is updated to match.
        custrec0.rate0 = " "
        If UCase(Trim$(RateBox.Text)) = "W" Then custrec0.rate0 = "W"
        If UCase(Trim$(RateBox.Text)) = "B" Then custrec0.rate0 = "B"
        If UCase(Trim$(RateBox.Text)) = "T" Then custrec0.rate0 = "T"
        If UCase(Trim$(RateBox.Text)) = "R" Then custrec0.rate0 = "R"
        If Trim$(custrec0.rate0) = "" Then custrec0.rate0 = "R" : RateBox.Text = "R"
        ' SpareBox is padded to at least 26 characters and split: the first 16 go to spare10 and
        ' the next 10 to spare20. "ABC" gives "ABC" plus 13 spaces and then 10 spaces; text past
        ' 26 characters is dropped.
        custrec0.spare10 = Mid$(SpareBox.Text & Space(26), 1, 16)
        custrec0.spare20 = Mid$(SpareBox.Text & Space(26), 17, 10)
        ' The balance is rounded to a whole number, so "12.7" stores "13".
        custrec0.pointBAL0 = Format(Val(PointBALBox.Text), "0")
        custrec0.serday0 = Trim(ServDaysBox.Text) & " "
        custrec0.lastdate0 = Trim$(LastDatebox.Text) & " "
        custrec0.lastinv0 = Trim(LastINVbox.Text) & " "
        ' Saving always clears the lock tag and resets ActType0.
        custrec0.locktag0 = "0"
        custrec0.ActType0 = "0"
        If DeactivateCK.Checked Then custrec0.deActive0 = "1" Else custrec0.deActive0 = "0"
        notes0.TextNotes0 = Trim$(notesbox.Text) & " "
        If docCk.Checked Then custrec0.doc0 = "1" Else custrec0.doc0 = "0"
        ' The first character of the memo records the MemoCk state: "*" when checked, "-" when
        ' not.
        If MemoCk.Checked Then
            memo0.TextMemo0 = "*" & Trim$(memoBox.Text) & " "
        Else
            memo0.TextMemo0 = "-" & Trim$(memoBox.Text) & " "
        End If
        ' The memo is padded or cut to exactly 256 characters, the same length passed to saveone
        ' for the memo store.
        memo0.TextMemo0 = Mid(memo0.TextMemo0 & Space(256), 1, 256)
        ' The record number is zero-padded to five digits, so record 7 becomes "00007".
        custrec0.custnum0 = (Trim(Format(custrecnum, "00000")))
        ' Both the master array and the list copy at custlistnum are updated, so the list shows
        ' the change without reloading.
        custaray0(custrecnum) = custrec0
        custtemparay0(custlistnum) = custrec0
        ' Each of the four stores is written at the same index, custrecnum, so the record, memo,
        ' notes and contact entries stay aligned.
        saveone("Anamedata.bw3", 0, custrecnum, 10, custln)
        saveone("ANameMemo.bw1", 0, custrecnum, 11, 256)
        saveone("ANameNote.bw1", 0, custrecnum, 12, 2000)
        saveone("ANamecont.bw1", 0, custrecnum, 13, 750)

        custForm.RecentListAadd()

        ' Only the OK button itself closes the form. Print, Doc and Email pass their own sender,
        ' so the form stays open for their follow-up steps.
        If sender.NAME = "okbut" Then exitsub()

    End Sub

    Private Sub exitsub()
        custForm.Enabled = True
        ' From here on, a failing refresh or focus step is skipped, so the form still hides.
        On Error Resume Next
        ' A new record needs custForm's visible-changed handler to rebuild its view; an existing
        ' one only needs its single row redrawn.
        If CUSTNEW = 1 Then
            custForm.custForm_VisibleChanged(0, Nothing)
        Else
            custForm.custlist.RedrawItems(custlistindex, custlistindex, False) 'show item to screen
        End If
        custForm.Timer1.Enabled = True
        custForm.custlist.Focus()
        Hide()
    End Sub
    Private Sub texitbut_Click(sender As Object, e As EventArgs) Handles texitbut.Click, exitbut.Click
        ' Both branches clear the lock and write custrec0 back. Nothing is copied from the boxes
        ' here, so on-screen edits are not saved.
        If CUSTNEW = 1 Then
            Dim answer As Integer
            answer = MsgBox("You are about to delete this NEW Contact" + Chr(13) + "Press Yes to delete record", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
            If answer = vbNo Then Exit Sub
            custrec0.locktag0 = "0"
            ' For a new record, ClearcustRecord runs before the write below, so whatever it leaves
            ' in custrec0 is what gets stored at custrecnum.
            ClearcustRecord()
        Else
            Dim answer As Integer
            answer = MsgBox("No Name or You are about to Abort changers" + Chr(13) + "Press Yes to Abort Changes", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
            If answer = vbNo Then Exit Sub
            custrec0.locktag0 = "0"

        End If

        ' Only the main data store is written on cancel; memo, notes and contacts are left as they
        ' were.
        custaray0(custrecnum) = custrec0
        saveone("Anamedata.bw3", 0, custrecnum, 10, custln)
        exitsub()
    End Sub
    Private Sub namebox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles namebox.KeyDown, Contactbox.KeyDown, Pcodebox1.KeyDown, citybox1.KeyDown, Addressbox1.KeyDown,
                Firstbox.KeyDown, acctbox.KeyDown, LastDatebox.KeyDown, LastINVbox.KeyDown, Termsbox.KeyDown,
                taxbox.KeyDown, Faxbox.KeyDown, phbox.KeyDown, LinkBox.KeyDown, PcodeBox2.KeyDown,
                cityBox2.KeyDown, AddressBox2.KeyDown, mobBox.KeyDown, EmailBox.KeyDown, MDBox.KeyDown,
                RateBox.KeyDown, CodeBox.KeyDown, SpareBox.KeyDown, PointBALBox.KeyDown, KpointsBox.KeyDown,
                ServDaysBox.KeyDown, CreditBox.KeyDown
        ' Return and Down act like Tab and Up like Shift+Tab, wrapping at the ends. Suppressing
        ' the key stops a beep or stray character in the box.
        If e.KeyData = Keys.Return Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(CType(sender, Control), True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub inputform_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' Escape takes the same confirm-and-cancel path as the exit buttons, and F1 opens help.
        ' custInputForm_KeyDown also handles Me.KeyDown for Escape.
        If e.KeyData = Keys.Escape Then
            texitbut_Click(0, e)
            e.SuppressKeyPress = True
        End If

        If e.KeyData = Keys.F1 Then
            helpBut_Click(0, e)
            e.SuppressKeyPress = True
        End If

    End Sub

    Private Sub Tminbut_Click(sender As Object, e As EventArgs) Handles Tminbut.Click
        WindowState = FormWindowState.Minimized
    End Sub

    Private Sub tmaxbut_Click(sender As Object, e As EventArgs) Handles tmaxbut.Click
        ' Sets a fixed size of 852 by 670 rather than maximising the window.
        Me.Height = 670
        Me.Width = 852
    End Sub
    Private Sub exitbut_MouseEnter(sender As Object, e As EventArgs) Handles exitbut.MouseEnter

        ' The control's Tag text serves as its hover help.
        helpbox.Text = sender.tag
    End Sub
    Private Sub helpBut_Click(sender As Object, e As EventArgs) Handles helpBut.Click

        loadhelp("ivadcust.htm")
    End Sub

    ''' <summary>
    ''' Name, contact, first name and address are re-cased by BCaseF on leaving, so the box shows
    ''' the same form okbut_Click stores.
    ''' </summary>
    Private Sub namebox_Leave(sender As Object, e As EventArgs) Handles namebox.Leave, Contactbox.Leave, Addressbox1.Leave, Firstbox.Leave
        sender.Text = BCaseF(sender.Text, 0, 0)
    End Sub
    Private Sub EmailBox_Leave(sender As Object, e As EventArgs) Handles EmailBox.Leave
        ' These are warnings only: the address is kept, and leaving the box is not blocked.
        EmailBox.Text = Trim(EmailBox.Text)
        If InStr(EmailBox.Text, " ") > 0 Then MsgBox("EMAIL ADDRESS HAS A SPACE IN IT", MsgBoxStyle.Critical)
        If InStr(EmailBox.Text, "@") = 0 And Len(EmailBox.Text) > 0 Then MsgBox("EMAIL ADDRESS HAS NO @ IN IT", MsgBoxStyle.Critical)
        ' The button colour shows whether an @ is present, whatever the other checks found.
        If InStr(EmailBox.Text, "@") > 0 Then
            Emailbut.BackColor = Color.LawnGreen
        Else
            Emailbut.BackColor = RGB(239, 209, 126)
        End If
    End Sub

    Private Sub ResizeNoteBut_Click(sender As Object, e As EventArgs) Handles ResizeNoteBut.Click
        ' Width below 295 means the panel is in its small layout (289 wide), so the click expands
        ' it; otherwise it collapses back.
        If Notepanel.Width < 295 Then
            Notepanel.Left = 14
            Notepanel.Width = 810
            Notepanel.Height = 440
        Else
            Notepanel.Left = 535
            Notepanel.Width = 289
            Notepanel.Height = 237
        End If
        notesbox.Focus()
    End Sub

    Private Sub notesbox_KeyDown(sender As Object, e As KeyEventArgs) Handles notesbox.KeyDown

        ' Tab is swallowed so it is not typed into the notes. Escape or Tab collapses the panel to
        ' its small layout and returns to the name box.
        If e.KeyData = Keys.Escape Or e.KeyData = Keys.Tab Then
            e.SuppressKeyPress = True
            namebox.Focus()
            Notepanel.Left = 535
            Notepanel.Width = 289
            Notepanel.Height = 237

        End If

    End Sub

    Private Sub custInputForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Escape pressed inside the notes is left to notesbox_KeyDown, which collapses the panel,
        ' instead of jumping to exitbut.
        If e.KeyData = Keys.Escape AndAlso Not notesbox.Focused Then exitbut.Focus()
    End Sub

    Private Sub swapBut_Click(sender As Object, e As EventArgs) Handles swapBut.Click
        ' Rub is a shared holding variable used to swap the postal and delivery address, city and
        ' postcode.
        Rub = Addressbox1.Text ' save these to juggle the addresses
        Addressbox1.Text = AddressBox2.Text
        AddressBox2.Text = Rub
        Rub = citybox1.Text
        citybox1.Text = cityBox2.Text
        cityBox2.Text = Rub
        Rub = Pcodebox1.Text
        Pcodebox1.Text = PcodeBox2.Text
        PcodeBox2.Text = Rub
    End Sub
    Private Sub Pcodebox1_Enter(sender As Object, e As EventArgs) Handles Pcodebox1.Enter

        ' A blank postcode is filled from the first other record whose postal or delivery city
        ' matches, ignoring case and spaces. The postal city is checked before the delivery city
        ' in each record, and index 0 is never scanned.
        If Trim(Pcodebox1.Text) = "" Then
            For I = 1 To custendi
                If Trim(UCase(custaray0(I).city0)) = Trim(UCase(citybox1.Text)) And I <> custrecnum Then Pcodebox1.Text = Trim(custaray0(I).post0) : Exit Sub
                If Trim(UCase(custaray0(I).Dcity0)) = Trim(UCase(citybox1.Text)) And I <> custrecnum Then Pcodebox1.Text = Trim(custaray0(I).Dpost0) : Exit Sub
            Next
        End If
    End Sub
    Private Sub PcodeBox2_Enter(sender As Object, e As EventArgs) Handles PcodeBox2.Enter

        If Trim(PcodeBox2.Text) = "" Then
            ' A delivery city equal to the postal city reuses the postal postcode before any
            ' search.
            If Trim(citybox1.Text) = Trim(cityBox2.Text) Then PcodeBox2.Text = Trim(Pcodebox1.Text) : Exit Sub
            For I = 1 To custendi
                If Trim(UCase(custaray0(I).city0)) = Trim(UCase(cityBox2.Text)) And I <> custrecnum Then PcodeBox2.Text = Trim(custaray0(I).post0) : Exit Sub
                If Trim(UCase(custaray0(I).Dcity0)) = Trim(UCase(cityBox2.Text)) And I <> custrecnum Then PcodeBox2.Text = Trim(custaray0(I).Dpost0) : Exit Sub
            Next
        End If
    End Sub
    Private Sub AddressBox2_Enter(sender As Object, e As EventArgs) Handles AddressBox2.Enter

        ' UCase does not change emptiness, so this fills only a truly empty box; a box holding
        ' only spaces is left as it is.
        If UCase(AddressBox2.Text) = "" Then AddressBox2.Text = Trim(Addressbox1.Text)
    End Sub
    Private Sub cityBox2_Enter(sender As Object, e As EventArgs) Handles cityBox2.Enter
        If UCase(cityBox2.Text) = "" Then cityBox2.Text = Trim(citybox1.Text)
    End Sub

    Private Sub nowbut_Click(sender As Object, e As EventArgs) Handles nowbut.Click
        ' The date is built from the shared day, month and year parts joined by datedash0.
        LastDatebox.Text = dateday0 & datedash0 & datemonth0 & datedash0 & dateyear0
    End Sub

    Private Sub todaybut_Click(sender As Object, e As EventArgs) Handles todaybut.Click
        acctbox.Text = dateday0 & datedash0 & datemonth0 & datedash0 & dateyear0
    End Sub
    Private Sub LastDatebox_Enter(sender As Object, e As EventArgs) Handles LastDatebox.Enter
        helpbox.Text = sender.tag
        ' A blank last-date box gets today's date as soon as it is entered.
        If Trim(LastDatebox.Text) = "" Then LastDatebox.Text = dateday0 & datedash0 & datemonth0 & datedash0 & dateyear0
    End Sub

    Private Sub acctbox_Enter(sender As Object, e As EventArgs) Handles acctbox.Enter
        helpbox.Text = sender.tag
        If Trim(acctbox.Text) = "" Then acctbox.Text = dateday0 & datedash0 & datemonth0 & datedash0 & dateyear0
    End Sub

    Private Sub docCk_CheckedChanged(sender As Object, e As EventArgs) Handles docCk.CheckedChanged
        If docCk.Checked Then
            Docbut.BackColor = Color.DeepSkyBlue
        Else
            Docbut.BackColor = Color.Transparent
        End If
    End Sub

    Private Sub MDBox_Leave(sender As Object, e As EventArgs) Handles MDBox.Leave
        MDBox.Text = UCase(MDBox.Text)
        ' Only M or D, after upper-casing, is accepted. Anything else, including blank, beeps and
        ' puts focus back, so the user cannot leave until it is fixed.
        If Not (Trim(MDBox.Text) = "M" Or Trim(MDBox.Text) = "D") Then Beep() : MDBox.Focus()
    End Sub
    Private Sub LinkBox_Leave(sender As Object, e As EventArgs) Handles LinkBox.Leave
        Dim lonum As Integer
        ' Links above 1 are checked by loading that record into CHECKcust0. A link of 1 is
        ' refused. 0 or non-numeric text passes without a check. "1.5" has Val 1.5, so it is
        ' checked and loads record 2.
        If Val(LinkBox.Text) > 1 Then
            lonum = Val(LinkBox.Text)
            loadone("Anamedata.bw3", 0, lonum, 9, custln)
            ' Deleted, unnamed or blank targets are refused, and focus returns to the link box.
            If UCase(Trim$(CHECKcust0.name0)) = "* DELETED *" Or UCase(Trim$(CHECKcust0.name0)) = "* NO NAME *" Or Trim$(CHECKcust0.name0) = "" Then
                MsgBox("The Customer you have linked to is not a valid Customer", MsgBoxStyle.Critical, "CUSTOMER LINK") : LinkBox.Focus() : Exit Sub
            End If

            MsgBox("THIS ACCOUNT IS LINKED TO :" & Chr(13) & Trim$(CHECKcust0.name0) & " " & Trim$(CHECKcust0.first0) & Chr(13) & Trim$(CHECKcust0.contact0) & Chr(13) & Trim$(CHECKcust0.add0) & Chr(13) & Trim$(CHECKcust0.city0) & " " & Trim$(CHECKcust0.post0), MsgBoxStyle.Information, "NOW LINKED")
        ElseIf Val(LinkBox.Text) = 1 Then
            MsgBox("The Customer you have linked to is not a valid supplier", MsgBoxStyle.Critical, "SUPPLIER LINK") : LinkBox.Focus() : Exit Sub
        End If
    End Sub
    Private Sub memoBox_KeyDown(sender As Object, e As KeyEventArgs) Handles memoBox.KeyDown
        ' Return and Down go straight to OK, so the memo is the last field in the keyboard order.
        If e.KeyData = Keys.Return Then okbut.Focus() : e.SuppressKeyPress = True
        If e.KeyData = Keys.Down Then okbut.Focus() : e.SuppressKeyPress = True
        If e.KeyData = Keys.Up Then Me.SelectNextControl(sender, False, True, True, True) : e.SuppressKeyPress = True
    End Sub
    Private Sub Printbut_Click(sender As Object, e As EventArgs) Handles Printbut.Click
        okbut_Click(sender, e)
        ' A blank name means okbut_Click went down the cancel path, so nothing is printed.
        If Trim(namebox.Text) = "" Then Exit Sub
        ' doctype must be set before printtype runs.
        doctype = 1
        custForm.printtype()
        Activate()
        BringToFront()
    End Sub
    Private Sub Docbut_Click(sender As Object, e As EventArgs) Handles Docbut.Click
        ' A blank name goes through okbut_Click's cancel path and stops there.
        If Trim(namebox.Text) = "" Then okbut_Click(sender, e) : Exit Sub
        ' The box is ticked before saving, so doc0 is stored as "1" before the document manager
        ' opens.
        docCk.Checked = True
        okbut_Click(sender, e)
        docmanform.listNameLabel.Text = "For " & custrec0.name0
        okbut.Focus()
        DocManType = 0
        docmanform.returnform = 0
        docmanform.ShowDialog()
        Activate()
        BringToFront()
        ' After the dialog, the checkbox follows whatever custrec0.doc0 now holds.
        If custrec0.doc0 = "1" Then docCk.Checked = True Else docCk.Checked = False

    End Sub
    Private Sub Emailbut_Click(sender As Object, e As EventArgs) Handles Emailbut.Click
        okbut_Click(sender, e)
        ' A blank name went through the cancel path instead of saving, so no email is started.
        If Trim(namebox.Text) = "" Then Exit Sub
        ' The form is closed and custForm re-enabled before the email is started.
        exitsub()
        custForm.EmailCust()
    End Sub

    Private Sub nameboxhelp_Enter(sender As Object, e As EventArgs) _
        Handles helpBut.Enter, tmaxbut.Enter, texitbut.Enter, Tminbut.Enter, exitbut.Enter,
                okbut.Enter, Docbut.Enter, Printbut.Enter, Pcodebox1.Enter, LastINVbox.Enter,
                Termsbox.Enter, taxbox.Enter, LinkBox.Enter, mailOpt2.Enter, PcodeBox2.Enter,
                mailOpt1.Enter, swapBut.Enter, MDBox.Enter, RateBox.Enter, CodeBox.Enter,
                SpareBox.Enter, PointBALBox.Enter, KpointsBox.Enter, ServDaysBox.Enter, Emailbut.Enter,
                nowbut.Enter, MemoCk.Enter, ResizeNoteBut.Enter, docCk.Enter, allactCk.MouseEnter,
                CreditBox.MouseHover, DeactivateCK.MouseEnter
        ' The helpbox shows the Tag of whichever control gains focus; Pcodebox1 and PcodeBox2 also
        ' run their postcode fill on Enter.
        helpbox.Text = sender.tag

    End Sub
    Private Sub namebox_MouseEnter(sender As Object, e As EventArgs) _
        Handles notesbox.MouseEnter, namebox.MouseEnter, helpBut.MouseEnter, tmaxbut.MouseEnter, texitbut.MouseEnter,
                Tminbut.MouseEnter, exitbut.MouseEnter, okbut.MouseEnter, Docbut.MouseEnter, Printbut.MouseEnter,
                Contactbox.MouseEnter, Pcodebox1.MouseEnter, citybox1.MouseEnter, Addressbox1.MouseEnter, Firstbox.MouseEnter,
                acctbox.MouseEnter, LastDatebox.MouseEnter, LastINVbox.MouseEnter, Termsbox.MouseEnter, taxbox.MouseEnter,
                Faxbox.MouseEnter, phbox.MouseEnter, LinkBox.MouseEnter, mailOpt2.MouseEnter, PcodeBox2.MouseEnter,
                cityBox2.MouseEnter, AddressBox2.MouseEnter, mailOpt1.MouseEnter, swapBut.MouseEnter, mobBox.MouseEnter,
                EmailBox.MouseEnter, MDBox.MouseEnter, RateBox.MouseEnter, CodeBox.MouseEnter, SpareBox.MouseEnter,
                PointBALBox.MouseEnter, KpointsBox.MouseEnter, ServDaysBox.MouseEnter, Emailbut.MouseEnter, memoBox.MouseEnter,
                nowbut.MouseEnter, MemoCk.MouseEnter, ResizeNoteBut.MouseEnter, docCk.MouseEnter, todaybut.MouseEnter,
                spellnoteBut.MouseEnter, contactsBut.MouseEnter, contactNumbox.MouseEnter, MapBut2.MouseEnter, findBut.MouseEnter,
                MapBut1.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    Private Sub citybox1_Leave(sender As Object, e As EventArgs) Handles citybox1.Leave
        sender.Text = BCaseF(sender.Text, 0, 0)
        If Trim(Pcodebox1.Text) = "" Then
            For I As Integer = 1 To custendi
                ' Unlike Pcodebox1_Enter, this search does not skip the current record and copies
                ' the stored postcode untrimmed.
                If UCase(Trim(custaray0(I).city0)) = UCase(Trim(citybox1.Text)) Then Pcodebox1.Text = custaray0(I).post0 : Exit Sub
                If UCase(Trim(custaray0(I).Dcity0)) = UCase(Trim(citybox1.Text)) Then Pcodebox1.Text = custaray0(I).Dpost0 : Exit Sub
            Next
        End If
    End Sub
    Private Sub AddressBox2_Leave(sender As Object, e As EventArgs) Handles AddressBox2.Leave
        ' A blank delivery address copies the postal one; BCaseF then runs on the result either
        ' way.
        If Trim(AddressBox2.Text) = "" Then AddressBox2.Text = Addressbox1.Text
        sender.Text = BCaseF(sender.Text, 0, 0)
    End Sub


End Class
