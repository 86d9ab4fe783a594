' Event handlers for an invoice header form. They cover part-list navigation that feeds the scan
' box, PIN-guarded adding and editing of parts, filling the postcode from a city, choosing a line
' colour, editing contacts with save-back to the customer files, and changing the price rate. The
' handlers share module-level state: plistindex/plistnum/partrecnum for the focused part, Row for
' the current invoice line, Rub as scratch text, InvMode, IvTopRec0, custrec0 and contactaray0.
' Several handlers first call editBut_Click when InvMode is 0 and only then change header data.
Partial Public Class InvTopForm
    Inherits System.Windows.Forms.Form

    Private Sub PartsList_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PartsList.KeyDown

        ' Only Left and Right act here. With ScanCk checked, the focused part is copied into the
        ' scan box. List index 0 maps to parttemp0(1), so the third row (index 2) reads
        ' parttemp0(3).
        If e.KeyData = Keys.Left Or e.KeyData = Keys.Right Then
            If ScanCk.Checked Then
                plistindex = PartsList.FocusedItem.Index
                plistnum = plistindex + 1
                partrecnum = Val(parttemp0(plistnum).recordNum0)
                ScanBox.Text = UCase(Trim(parttemp0(plistnum).partnum0))
            End If
            ' Runs whether or not ScanCk is checked, so the next keystrokes overwrite the whole
            ' scan text.
            ScanBox.Select()
            ScanBox.SelectAll()
        End If

    End Sub

    Private Sub PartsList_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PartsList.Enter
        ' Enlarges the list on entry only when all three conditions hold. The handler is called
        ' with Nothing for both arguments, so it must not use its sender.
        If listfullCk.Checked = True And temparayENDI > 6 And InvMode = 2 Then ListSizeLgBut_Click(Nothing, Nothing)

    End Sub

    Private Sub StockPanel_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles StockPanel.Resize

        ' The 200-pixel threshold keeps exactly one of the two size buttons visible, the one that
        ' switches to the other size.
        If StockPanel.Height > 200 Then
            ListSizeSmBut.Visible = True
            ListSizeLgBut.Visible = False
        Else
            ListSizeSmBut.Visible = False
            ListSizeLgBut.Visible = True
        End If

    End Sub

    Private Sub ScanBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ScanBox.Enter
        ' sort holds the index of the sorted column, whose header carries a leading "*". Entering
        ' the scan box moves that marker to column 1, for example "*Desc" becomes "Desc" and
        ' column 1 gains the "*".
        If sort <> 1 And ScanCk.Checked Then
            ' Mid from position 2 drops the first character, which is the "*" added when the
            ' column became the sort column.
            PartsList.Columns(sort).Text = Mid(PartsList.Columns(sort).Text, 2, Len(PartsList.Columns(sort).Text) - 1)
            sort = 1
            PartsList.Columns(sort).Text = "*" + PartsList.Columns(sort).Text
            If PartsList.FocusedItem IsNot Nothing Then
                plistindex = PartsList.FocusedItem.Index
                plistnum = plistindex + 1
                partrecnum = Val(parttemp0(plistnum).recordNum0)
            End If
            ' The stock list is rebuilt in the new order only when there is more than one item to
            ' reorder.
            If PartsList.Items.Count > 1 Then resetStocklist()
        End If
    End Sub

    Private Sub AskDisCk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles askQutCk.Click, AskPriceCk.Click, AskDisCk.Click

        ' Clicking any of these options sends focus back to the scan box so scanning can continue
        ' at once.
        ScanBox.Select()

    End Sub

    Private Sub partnumCk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles partnumCk.Click, hotkeyCk.Click, groupCk.Click,
                    descripCk.Click, catalogCk.Click, noteCk.Click, listfullCk.Click, scanbackCk.Click
        ScanBox.Select()

    End Sub

    Private Sub PhBox_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PhBox.MouseDoubleClick, MobBox.MouseDoubleClick, FaxBox.MouseDoubleClick
        ' The double-clicked box's own text is the number handed to the dialler, with port and
        ' baud rate taken trimmed from the setup record.
        DialComPort((Trim(pinSetup0.PhComPort0)), (Trim(pinSetup0.PhBaudRate0)), (sender.text))
    End Sub

    Private Sub CityBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CityBox.Leave
        ' The city is re-cased through BCaseF before it is compared, and the comparison is
        ' case-insensitive anyway.
        sender.text = BCaseF(sender.text, 0, 0)

        ' Fills only an empty postcode. Customers 1..custendi are scanned in order, and within
        ' each record the billing city is tested before the delivery city. The first match wins,
        ' so if customer 4 has delivery city "Leeds" and customer 9 has billing city "Leeds",
        ' customer 4's delivery postcode is used.
        If Trim(PostBox.Text) = "" And Trim(CityBox.Text) <> "" Then
            For I As Integer = 1 To custendi
                If UCase(Trim(custaray0(I).city0)) = UCase(Trim(CityBox.Text)) Then
                    PostBox.Text = custaray0(I).post0
                    Exit Sub
                End If
                If UCase(Trim(custaray0(I).Dcity0)) = UCase(Trim(CityBox.Text)) Then
                    PostBox.Text = custaray0(I).Dpost0
                    Exit Sub
                End If
            Next
        End If

    End Sub

    Private Sub PostBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PostBox.Leave
        ' The same lookup as on leaving the city box, so leaving the postcode box empty refills it
        ' from the city. Here the city text is not re-cased first.
        If Trim(PostBox.Text) = "" And Trim(CityBox.Text) <> "" Then
            For I As Integer = 1 To custendi
                If UCase(Trim(custaray0(I).city0)) = UCase(Trim(CityBox.Text)) Then
                    PostBox.Text = custaray0(I).post0
                    Exit Sub
                End If
                If UCase(Trim(custaray0(I).Dcity0)) = UCase(Trim(CityBox.Text)) Then
                    PostBox.Text = custaray0(I).Dpost0
                    Exit Sub
                End If
            Next
        End If
    End Sub

    Private Sub marktag_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles marktag.Click
        marktag.Visible = False
    End Sub

    Private Sub PDABox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pdaBox.Leave
        pdaBox.Text = BCaseF(pdaBox.Text, 0, 0)

        ' Runs after the BCaseF formatting, so "sync" typed in any case can match "Sync". A job
        ' value starting with "M" is accepted. Otherwise the user is only warned, and the box text
        ' is kept.
        If Trim(pdaBox.Text) = "Sync" AndAlso Trim(IvTopRec0.job0) <> "" AndAlso Mid(IvTopRec0.job0, 1, 1) <> "M" Then
            MsgBox("The " & Trim(AllSetup0.InvjobName0) & " Field must be left empty to Sync to mobile devices to hold Job Number" & Chr(13) & "NOTE: If the Mobile job no. is in the box this is OK ", MsgBoxStyle.Exclamation, " Error Please Fix ")
            Exit Sub
        End If
    End Sub

    Private Sub PEditBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PEditBut.Click
        If PartsList.SelectedIndices.Count > 0 Then
            ' A nonzero stock-change PIN setting requires the password dialog. password = 16 is
            ' passed in, and a value of 0 on return aborts the edit.
            If Val(Trim(pinSetup0.pinChangeSk0)) <> 0 Then
                PasswordForm.Label2.Text = "Stock Change Pin"
                password = 16
                PasswordForm.ShowDialog()
                Activate()
                Me.BringToFront()
                If password = 0 Then Exit Sub
            End If
            ' Reads the focused item, not the selected one, so the record edited is the one with
            ' focus.
            plistindex = PartsList.FocusedItem.Index
            plistnum = plistindex + 1
            partrecnum = Val(parttemp0(plistnum).recordNum0)
            ' Loads the part record numbered partrecnum from the .Pbr file, so the input form
            ' opens on that record.
            loadone(FILENAME & ".Pbr", partarayENDI, partrecnum, 1, 448)
            ' partnew 0 tells the input form it is editing, while the add handler sets 1.
            partnew = 0
            setToQut = 0
            partInputForm.ShowDialog()
            ' Reloads the parts after the dialog closes so any saved change shows in the list.
            loadparts()
            Activate()
            Me.BringToFront()
            PartsList.Select()
        Else
            Beep()
        End If
    End Sub

    Private Sub PAddBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PAddBut.Click
        If Val(Trim(pinSetup0.pinChangeSk0)) <> 0 Then
            PasswordForm.Label2.Text = "Stock Change Pin"
            password = 16
            PasswordForm.ShowDialog()
            Activate()
            Me.BringToFront()
            If password = 0 Then Exit Sub
        End If
        partnew = 1
        setToQut = 0
        ' Blanks partrec0 so the input form opens on an empty part.
        clearpart(partrec0)
        partInputForm.ShowDialog()

        loadparts()
        Activate()
        Me.BringToFront()
        PartsList.Select()
    End Sub


    Private Sub viewBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles viewBut.MouseEnter, editBut.MouseEnter, StockBut.MouseEnter
        ' Hovering lifts the button from top 4 to top 2 and shows its Tag text as help. Leaving
        ' puts it back at 4.
        sender.top = 2
        helpbox.Text = sender.tag

    End Sub

    Private Sub viewBut_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles viewBut.MouseLeave, editBut.MouseLeave, StockBut.MouseLeave
        sender.top = 4
    End Sub

    Private Sub pdaBox_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pdaBox.MouseClick, jobStatCombo.MouseClick
        ' In view mode a click first switches to edit mode, then puts focus back on the clicked
        ' control.
        If InvMode = 0 Then
            editBut_Click(sender, e)
            sender.focus()
        End If

    End Sub

    Private Sub serviceBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles serviceBox.Leave
        ' Values outside 1..50 become "01"; for example "75" gives "01" and the label names user
        ' 1. User0 is indexed by this number.
        If Val(serviceBox.Text) > 50 Or Val(serviceBox.Text) < 1 Then serviceBox.Text = "01"
        serviceLabel.Text = "Service = " & Trim(User0(Val(serviceBox.Text)).username0)
    End Sub

    Private Sub contactNumbox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles contactNumbox.Leave
        ' Clamps to 1..5, matching the five contact lines cLine0(0) to cLine0(4) used below.
        If Val(contactNumbox.Text) < 1 Or Val(contactNumbox.Text) > 5 Then contactNumbox.Text = "1"

    End Sub

    Private Sub FindwebBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FindwebBut.Click
        ' Name, address, city and postcode are joined with "+", then spaces and "&" also become
        ' "+" so they do not break the query string. "Smith & Co" becomes "Smith+++Co".
        Rub = Trim(namebox.Text) + "+" + Trim(addBox.Text) + "+" + Trim(CityBox.Text) + "+" + Trim(PostBox.Text)
        Rub = Replace(Rub, " ", "+")
        Rub = Replace(Rub, "&", "+")

        loadprogramNoDir("https://www.google.com/search?q=" & Rub)

    End Sub

    Private Sub MapBut1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MapBut1.Click
        Rub = Trim(addBox.Text) + "+" + Trim(CityBox.Text) + "+" + Trim(PostBox.Text)


        loadprogramNoDir("https://www.google.com/maps/place/" & Rub)

    End Sub

    Private Sub colbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles colbut.Click
        ' Edit mode is entered first, but a header with status "P" still refuses colour changes
        ' with a beep once in edit or other modes.
        If InvMode = 0 Then
            editBut_Click(sender, e)
            sender.focus()
        End If
        If IvTopRec0.Stat0 = "P" And InvMode > 0 Then Beep() : Exit Sub
        colorLable.Text = "Line No. " & Row & " Colour"
        colPanel.Visible = True
        ' Previews the current line's colour. spare0 holds the index into colorbut as text.
        partbox(Row).ForeColor = colorbut(Val(ivlist0(Row).spare0))
    End Sub

    Private Sub colorexit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        colPanel.Visible = False

    End Sub

    Private Sub blkbut_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles blkbut.CheckedChanged, C0Ck.CheckedChanged, c1Ck.CheckedChanged, C2Ck.CheckedChanged, C3Ck.CheckedChanged, C4Ck.CheckedChanged, C5Ck.CheckedChanged, C6Ck.CheckedChanged, C7Ck.CheckedChanged, C8Ck.CheckedChanged
        ' Only the control being checked acts. Its Tag becomes the current row's colour index, the
        ' panel closes and the row is recoloured.
        If sender.checked = True Then
            ivlist0(Row).spare0 = sender.tag.ToString
            colPanel.Visible = False
            partbox(Row).ForeColor = colorbut(Val(ivlist0(Row).spare0))
        End If

    End Sub

    Private Sub C4Ck_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles C4Ck.Click, C3Ck.Click, C2Ck.Click, c1Ck.Click, C0Ck.Click, C5Ck.Click, C6Ck.Click, C7Ck.Click, C8Ck.Click, blkbut.Click
        ' Clicking an already-checked button raises no CheckedChanged, so Click repeats the work
        ' to still close the panel.
        blkbut_CheckedChanged(sender, e)
    End Sub

    Private Sub emailEditBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles emailbox.Click
        If Val(contactNumbox.Text) < 1 Or Val(contactNumbox.Text) > 5 Then contactNumbox.Text = "1"

        ' Direct email editing is allowed only for account 1 or when the selected contact's
        ' position starts with "*". Every other case goes through the contacts dialog.
        If Val(IvTopRec0.Actnum0) = 1 Or Mid(contactaray0.cLine0(Val(contactNumbox.Text) - 1).cposition0, 1, 1) = "*" Then
            If InvMode = 0 Then
                editBut_Click(sender, e)
                sender.focus()
            End If

            Rub = InputBox("Add or Edit Email Address.. " & Chr(13) &
            "Note to empty address type a space only.", "EMAIL INPUT BOX", Trim(IvTopRec0.emailIv0))

            ' The address is scanned as it is stored, trimmed, so leading and trailing spaces pass
            ' without a warning. That includes the single space used to empty the address.
            For I = 2 To Len(Trim(Rub))
                If Mid(Trim(Rub), I, 1) = " " Then MsgBox("Email address can not have a Space in it!  Please re-edit") : Exit Sub
            Next
            ' The address is stored trimmed with one trailing space. A lone space trims to "" and
            ' is stored as " ", which empties the address.
            If Rub <> "" Then IvTopRec0.emailIv0 = Trim(Rub) & " "
        Else
            contactsBut_Click(sender, e)
        End If

    End Sub

    Private Sub contactsBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles contactsBut.Click
        If InvMode = 0 Then
            editBut_Click(sender, e)
            sender.focus()
        End If
        If Val(contactNumbox.Text) < 1 Or Val(contactNumbox.Text) > 5 Then contactNumbox.Text = "1"

        ' These are the cases that use direct email editing, so the dialog is refused with a beep.
        If IvTopRec0.Actnum0 = "1" Or Mid(contactaray0.cLine0(Val(contactNumbox.Text) - 1).cposition0, 1, 1) = "*" Then
            Beep() : Exit Sub
        End If

        contactform.okbut.Visible = False
        contactform.exitbut.Visible = True

        If Val(contactNumbox.Text) > 0 Then
            contactform.cindex = Val(contactNumbox.Text) - 1
        Else

            contactform.cindex = 0
            If Val(contactaray0.cLine0(0).cfax0) = 0 And Val(contactaray0.cLine0(0).cph0) = 0 And Val(contactaray0.cLine0(0).cMOB0) = 0 And InStr(contactaray0.cLine0(0).cemail0, "@") < 2 Then
                contactaray0.cLine0(0).contactname0 = Trim(contactBox.Text)
                contactaray0.cLine0(0).cph0 = Trim(PhBox.Text)
                contactaray0.cLine0(0).cfax0 = Trim(FaxBox.Text)
                contactaray0.cLine0(0).cMOB0 = Trim(MobBox.Text)
                contactaray0.cLine0(0).cemail0 = Trim(custrec0.email0)
            End If
        End If

        ' Records which control opened the dialog as a number 1–6, with 1 as the default, and
        ' hands it to the contact form.
        conpos = 1
        If UCase(sender.name.ToString) = "CONTACTNUMBOX" Or UCase(sender.name.ToString) = "CONTACTLABEL" Then conpos = 1
        If UCase(sender.name.ToString) = "CONTACTBOX" Then conpos = 2
        If UCase(sender.name.ToString) = "PHBOX" Then conpos = 3
        If UCase(sender.name.ToString) = "FAXBOX" Then conpos = 4
        If UCase(sender.name.ToString) = "MOBBOX" Then conpos = 5
        If UCase(sender.name.ToString) = "EMAILBOX" Then conpos = 6

        contactform.ShowDialog() ' open offshoot subform
        ' cindex on return is the contact line chosen in the dialog. Its fields are copied back
        ' into the header boxes and the invoice email.
        Dim I As Integer = contactform.cindex
        contactBox.Text = Trim(contactaray0.cLine0(I).contactname0)
        contactNumbox.Text = (I + 1).ToString
        PhBox.Text = Trim(contactaray0.cLine0(I).cph0)

        FaxBox.Text = Trim(contactaray0.cLine0(I).cfax0)
        MobBox.Text = Trim(contactaray0.cLine0(I).cMOB0)
        IvTopRec0.emailIv0 = contactaray0.cLine0(I).cemail0

        ' The customer record is reloaded before its contact fields change, so the save below
        ' writes current data plus only these fields.
        loadone("Anamedata.bw3", 0, Val(IvTopRec0.Actnum0), 10, custln)

        Dim K As Integer
        If Val(custrec0.contactNum0) = Val(contactNumbox.Text) Then
            custrec0.contactNum0 = contactNumbox.Text
            custrec0.contact0 = Trim(contactBox.Text) & " "
            custrec0.ph0 = Trim(PhBox.Text) & " "
            custrec0.fax0 = Trim(FaxBox.Text) & " "
            custrec0.MOB0 = Trim(MobBox.Text) & " "
            custrec0.email0 = Trim(contactaray0.cLine0(I).cemail0) & " "
        Else
            K = Val(custrec0.contactNum0) - 1
            If K < 0 Then K = 0 : custrec0.contactNum0 = (K + 1).ToString
            custrec0.contact0 = Trim(contactaray0.cLine0(K).contactname0) & " "
            custrec0.ph0 = Trim(contactaray0.cLine0(K).cph0) & " "
            custrec0.fax0 = Trim(contactaray0.cLine0(K).cfax0) & " "
            custrec0.MOB0 = Trim(contactaray0.cLine0(K).cMOB0) & " "
            custrec0.email0 = Trim(contactaray0.cLine0(K).cemail0) & " "
        End If

        K = 0
        ' A line tagged "1" then overrides both cases, and the first tagged line wins. A tag on
        ' the third line sets contactNum0 to "3".
        For K = 0 To 4
            If contactaray0.cLine0(K).ctag0 = "1" Then
                custrec0.contactNum0 = (K + 1).ToString
                custrec0.contact0 = Trim(contactaray0.cLine0(K).contactname0) & " "
                custrec0.ph0 = Trim(contactaray0.cLine0(K).cph0) & " "
                custrec0.fax0 = Trim(contactaray0.cLine0(K).cfax0) & " "
                custrec0.MOB0 = Trim(contactaray0.cLine0(K).cMOB0) & " "
                custrec0.email0 = Trim(contactaray0.cLine0(K).cemail0) & " "
                Exit For
            End If
        Next
        ' The customer record and then the contact lines are written back for the same account
        ' number.
        saveone("Anamedata.bw3", 0, Val(IvTopRec0.Actnum0), 10, custln)

        saveone("ANamecont.bw1", 0, Val(IvTopRec0.Actnum0), 13, 750)

        addBox.Focus()
        addBox.SelectAll()
    End Sub

    Private Sub upBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles upBut.MouseDown
        ' keyRepeat sends the key to PartsList, paced by Timer1. Setting keyrept to 0 on MouseUp
        ' or MouseLeave stops the repeat.
        keyRepeat("{UP}", PartsList, Timer1)
    End Sub

    Private Sub DnBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DnBut.MouseDown
        keyRepeat("{DOWN}", PartsList, Timer1)
    End Sub

    Private Sub PUpBut_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles PUpBut.MouseDown
        keyRepeat("{PGUP}", PartsList, Timer1)
    End Sub

    Private Sub PDnBut_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles PDnBut.MouseDown
        keyRepeat("{PGDN}", PartsList, Timer1)
    End Sub

    Private Sub upBut_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PDnBut.MouseUp, PUpBut.MouseUp, DnBut.MouseUp, upBut.MouseUp
        keyrept = 0
        PartsList.Focus()
    End Sub

    Private Sub upBut_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PDnBut.MouseLeave, PUpBut.MouseLeave, DnBut.MouseLeave, upBut.MouseLeave

        keyrept = 0
        PartsList.Focus()
    End Sub

    Private Sub taxck_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles taxck.CheckedChanged
        ' Red marks the option as on. The list is redrawn so its display follows the change.
        If taxck.Checked = True Then taxck.BackColor = Color.Red Else taxck.BackColor = Color.Transparent
        PartsList.Refresh()

    End Sub

    Private Sub RateBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RateBox.TextChanged
        ' Changes made while the form is hidden, such as during loading, are ignored.
        If Not Visible Then Exit Sub
        ' In InvMode 1 the text must occur within "WBTR". Anything else, such as "X", is reset to
        ' "R" with checkstop = 1, so the nested TextChanged stores the rate but skips the prompt.
        If "WBTR".Contains(RateBox.Text) = False And InvMode = 1 Then
            checkstop = 1
            RateBox.Text = "R"
            checkstop = 0
            Beep()
            Exit Sub
        End If

        If InvMode = 1 Then
            IvTopRec0.rate0 = Trim(RateBox.Text)
            If checkstop = 1 Then Exit Sub
            ' Only Yes reprices every line. No or Cancel keep the new rate in IvTopRec0 for lines
            ' added later.
            If MsgBox("Press YES for all Items " & Chr(13) & _
                      "Press NO to use New Rate on Next Added items", MsgBoxStyle.MsgBoxSetForeground + MsgBoxStyle.YesNoCancel + MsgBoxStyle.DefaultButton3 + MsgBoxStyle.Critical, " DO YOU WISH TO CHANGE ALL SELLING PRICES RATE? ") <> MsgBoxResult.Yes Then Exit Sub
            recalcRateBotLine(RateBox.Text)
        End If

    End Sub

End Class
