' Event handlers for a customer list form. They act on the one selected customer: listing its
' unpaid invoices, opening its last invoice or starting a memo. They also edit local setup
' records, run type-ahead search in two combos and drive the list with simulated keys. The
' selection handlers share one order of steps: check the list, require exactly one selected row,
' map its 0-based index to the 1-based custtemparay0 entry, read the account number into
' custrecnum, load that record with loadone, then pass control to another form. The module-level
' custlistindex, custlistnum, custrecnum and custrec0 carry the chosen customer between these
' steps and the forms they open.
Partial Public Class custForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens listForm filtered to this account's unpaid invoices and hides this form.
    ''' </summary>
    Private Sub LNotPaid_Click(sender As System.Object, e As System.EventArgs) Handles LNotPaid.Click

        custlist.Select()
        ' An empty list has no FocusedItem, so the handler stops before reading it.
        If custlist.Items.Count < 1 Then Beep() : Exit Sub
        custlistindex = custlist.FocusedItem.Index
        ' The focused row must be selected and no other row may be selected. Otherwise a
        ' Ctrl-click could leave focus on a row other than the one acted on.
        If custlist.Items.Item(custlistindex).Selected = False Or custlist.SelectedIndices.Count > 1 Then MsgBox("Record is not selected or More than one was selected", MsgBoxStyle.Exclamation) : Exit Sub

        ' custtemparay0 is 1-based, so list row 0 maps to element 1.
        custlistnum = custlistindex + 1

        ' Val returns 0 for blank or non-numeric text, which the next line rejects. It also resets
        ' custrecnum to 1 before exiting.
        custrecnum = Val(custtemparay0(custlistnum).custnum0)
        If custrecnum = 0 Then custrecnum = 1 : Beep() : Exit Sub

        ' The custrec0 fields read by the other handlers are read after this load of record
        ' custrecnum.
        loadone("Anamedata.bw3", 0, custrecnum, 10, custln)

        RecentListAadd()

        listreturn = 2

        listForm.Show()
        listForm.FindTopLabel.Text = "List Invoices For Account " + custrecnum.ToString
        toptext = "Found Invoices For Account " + custrecnum.ToString

        ' Preset filters: not-paid only, every form and every staff member, with an empty search
        ' box. The panels are disabled before the search is started below.
        listForm.newIvListPanel.Visible = True
        listForm.PayAllCk.Checked = False
        listForm.NotPaidCk.Checked = True
        listForm.PaidCk.Checked = False
        listForm.FormAllCk.Checked = True
        listForm.StaffAllCk.Checked = True
        listForm.findBox.Text = ""
        listForm.listPanel.Enabled = False
        listForm.totalPanel.Enabled = False
        listForm.toppanel.Enabled = False
        listForm.Listall.Enabled = False
        listForm.LoadingLabel.Visible = False

        ' Two-step fallback for the invoice prefix list. A blank value, or one starting with a NUL
        ' character as an unfilled fixed-length field would, takes ivprefix0. If that is also
        ' empty, both become "A". The Trim test comes first, so Asc never sees an empty string.
        If Trim(CompSetup0.ivprelist0) = "" OrElse Asc(CompSetup0.ivprelist0) = 0 Then CompSetup0.ivprelist0 = CompSetup0.ivprefix0
        If Trim(CompSetup0.ivprelist0) = "" OrElse Asc(CompSetup0.ivprelist0) = 0 Then CompSetup0.ivprelist0 = "A" : CompSetup0.ivprefix0 = "A"

        ' Calls listForm's unpaid-search handler directly, with no sender or args, so the search
        ' runs before this form hides.
        listForm.npaidBut_Click(Nothing, Nothing)
        Me.Hide()

    End Sub

    ''' <summary>
    ''' Opens the selected customer's last invoice in InvTopForm, using the same selection checks as
    ''' above.
    ''' </summary>
    Sub LastInvBut_Click(sender As System.Object, e As System.EventArgs) Handles LastInvBut.Click

        custlist.Select()
        If custlist.Items.Count < 1 Then Beep() : Exit Sub
        custlistindex = custlist.FocusedItem.Index
        If custlist.Items.Item(custlistindex).Selected = False Or custlist.SelectedIndices.Count > 1 Then MsgBox("Record is not selected or More than one was selected", MsgBoxStyle.Exclamation) : Exit Sub

        custlistnum = custlistindex + 1

        custrecnum = Val(custtemparay0(custlistnum).custnum0)
        If custrecnum = 0 Then custrecnum = 1 : Beep() : Exit Sub

        loadone("Anamedata.bw3", 0, custrecnum, 10, custln)

        ' A usable last invoice needs a one-character prefix plus at least one digit. Shorter text
        ' offers to set lastservice0 to "1" and save it in this computer's setup record 1.
        If Len(Trim(custrec0.lastinv0)) < 2 Then
            If MsgBox("No last Invoice Number was found!" + vbCr + "To fix this!  " + vbCr + "Press Yes to turn on log last in setups (recommended) ", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, " ") = MsgBoxResult.Yes Then
                CompSetup0.lastservice0 = "1"
                saveone("InvSetup" + computer + ".fil", 0, 1, 7, compsetupln)
                Exit Sub
            End If
        Else
            ' Example: lastinv0 "B1234  " gives Pre "B" and InvNumber 1234, because Val stops at
            ' the trailing spaces. The prefix also chooses the file "Binvtop.iv3".
            Pre = Mid(custrec0.lastinv0, 1, 1)
            InvNumber = Val(Mid(custrec0.lastinv0, 2, Len(custrec0.lastinv0) - 1))
            loadone(Pre + "invtop.iv3", InvEndi, 1, 0, IvTopLn)

            ' InvEndi is passed to the load above and then compared with InvNumber. A number above
            ' it is reported as not found.
            If InvNumber > InvEndi Then MsgBox("Invoice Number was not found!", MsgBoxStyle.Critical, " ") : Exit Sub

            RecentListAadd()
            loadInvoice(Pre, InvNumber)

            invreturn = 2
            InvTopForm.Show()
            Me.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Each option box saves all options through savenewopt on a user click.
    ''' </summary>
    Private Sub lastContactCk_Click(sender As System.Object, e As System.EventArgs) Handles lastContactCk.Click
        savenewopt()
    End Sub

    Private Sub LastServiceCk_Click(sender As System.Object, e As System.EventArgs) Handles LastServiceCk.Click
        savenewopt()
    End Sub

    Private Sub PDACk_Click(sender As System.Object, e As System.EventArgs) Handles PDACk.Click
        savenewopt()
    End Sub

    ''' <summary>
    ''' Stores the chosen salesperson as this computer's default user. The pin setup record is
    ''' reloaded first, so only user0 changes. Combo index 0 maps to User0(1), and "00" formatting
    ''' turns a number such as 7 into "07".
    ''' </summary>
    Private Sub saveuserBut_Click(sender As System.Object, e As System.EventArgs) Handles saveuserBut.Click
        H = salesCombo.SelectedIndex
        If H = -1 Then Beep() : Exit Sub
        loadone("pinSetup" + computer + ".fil", 0, 1, 26, pinsetupln)
        pinSetup0.user0 = Format(Val(User0(H + 1).userNum0), "00")
        saveone("pinSetup" + computer + ".fil", 0, 1, 26, pinsetupln)
    End Sub

    ''' <summary>
    ''' Enter or Down moves to the next tab stop and Up to the previous one, wrapping at the ends.
    ''' Suppressing the key keeps controls such as the date picker from also acting on it.
    ''' </summary>
    Private Sub jobbox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles jobbox.KeyDown, Spare1Box.KeyDown, code1Box.KeyDown, OrderBox.KeyDown, DatePicker.KeyDown, hrBox.KeyDown, minBox.KeyDown, bookbox.KeyDown, CreditBox.KeyDown
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then SelectNextControl(sender, True, True, True, True) : e.SuppressKeyPress = True
        If e.KeyData = Keys.Up Then SelectNextControl(sender, False, True, True, True) : e.SuppressKeyPress = True
    End Sub

    ''' <summary>
    ''' Double-clicking a phone, mobile or fax box dials that box's text through the COM port and
    ''' baud rate set in pinSetup0.
    ''' </summary>
    Private Sub PhBox_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PhBox.MouseDoubleClick, mobbox.MouseDoubleClick, FaxBox.MouseDoubleClick
        DialComPort(Trim(pinSetup0.PhComPort0), Trim(pinSetup0.PhBaudRate0), sender.text)
    End Sub

    ''' <summary>
    ''' Type-ahead search. Digits (48-57) and letters (65-90) use their key code as a character.
    ''' Numpad digits (96-105) become '0'-'9' by subtracting 48. Keys build up in the shared
    ''' keysfind, and Space clears it.
    ''' </summary>
    Private Sub salesCombo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles salesCombo.KeyDown
        Dim Found As Integer
        Dim Dolook As Integer
        Dim Rub As String

        If e.KeyData = Keys.Enter Then SelectNextControl(sender, True, True, True, True) : e.SuppressKeyPress = True : Exit Sub
        If e.KeyData = Keys.Space Then keysfind = "" : helpbox.Text = ""
        If e.KeyValue < 48 Or e.KeyValue > 105 Then Exit Sub

        If e.KeyValue > 95 Then Rub = Chr(e.KeyValue - 48) Else Rub = Chr(e.KeyCode)
        keysfind = keysfind + Rub
        e.SuppressKeyPress = True

        Dolook = 0

        Do
            ' An item matches if it starts with keysfind exactly, or if its uppercased text from
            ' the sixth character on starts with keysfind. Padding with 30 spaces gives short
            ' items enough length to compare. Letters arrive uppercase, so only the second test
            ' ignores case.
            helpbox.Text = keysfind + " .. " + Rub

            H = -1
            For I = H + 1 To salesCombo.Items.Count - 1
                If Strings.Left(Trim(salesCombo.Items(I)) + Space(30), Len(keysfind)) = keysfind Then H = I : Found = I : Exit For
                If Mid(UCase(Trim(salesCombo.Items(I))) + Space(30), 6, Len(keysfind)) = keysfind Then H = I : Found = I : Exit For
            Next
            salesCombo.SelectedIndex = H
            ' On the first miss, the search restarts once using only the last key pressed, with a
            ' beep. Example: "SMJ" finds nothing, so "J" is tried. A second miss leaves
            ' SelectedIndex at -1, which clears the selection.
            If H = -1 And Dolook = 0 Then keysfind = Rub : Dolook = 1 : Beep() Else Exit Do

        Loop

    End Sub

    ''' <summary>
    ''' Same type-ahead search as salesCombo, run against serviceCombo.
    ''' </summary>
    Private Sub serviceCombo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles serviceCombo.KeyDown
        Dim Found As Integer
        Dim Dolook As Integer
        Dim Rub As String

        If e.KeyData = Keys.Enter Then SelectNextControl(sender, True, True, True, True) : e.SuppressKeyPress = True : Exit Sub
        If e.KeyData = Keys.Space Then keysfind = "" : helpbox.Text = ""
        If e.KeyValue < 48 Or e.KeyValue > 105 Then Exit Sub

        If e.KeyValue > 95 Then Rub = Chr(e.KeyValue - 48) Else Rub = Chr(e.KeyCode)
        keysfind = keysfind + Rub
        e.SuppressKeyPress = True

        Dolook = 0

        Do
            helpbox.Text = keysfind + " .. " + Rub

            H = -1
            For I = H + 1 To serviceCombo.Items.Count - 1
                If Strings.Left(Trim(serviceCombo.Items(I)) + Space(30), Len(keysfind)) = keysfind Then H = I : Found = I : Exit For
                If Mid(UCase(Trim(serviceCombo.Items(I))) + Space(30), 6, Len(keysfind)) = keysfind Then H = I : Found = I : Exit For
            Next
            serviceCombo.SelectedIndex = H
            If H = -1 And Dolook = 0 Then keysfind = Rub : Dolook = 1 : Beep() Else Exit Do

        Loop

    End Sub

    ''' <summary>
    ''' Renames the selected job type. A non-empty result is padded to 10 characters and shown as
    ''' "index - name". It is saved to record H+1 because file records count from 1 while combo
    ''' indexes count from 0. An empty result changes nothing.
    ''' </summary>
    Private Sub classEditBut_Click(sender As System.Object, e As System.EventArgs) Handles classEditBut.Click

        H = jobclassCombo.SelectedIndex
        If H = -1 Then Beep() : MsgBox("Select a place in the list to change First.") : Exit Sub

        Rub = BCaseF(inputboxf(Me, "Change Job Type", " Type in Job type Name in Less than 10 characters ", jClass0(H).jobClass0), 0, 0)
        If Rub <> "" Then
            jClass0(H).jobClass0 = Rub.PadRight(10)
            jobclassCombo.Items.Item(H) = H.ToString + " - " + jClass0(H).jobClass0
            saveone("jobClass.fil", 0, H + 1, 18, classln)
        End If
    End Sub

    ''' <summary>
    ''' Shows the hovered control's Tag text as help.
    ''' </summary>
    Private Sub changBut_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles findLabel.MouseEnter, salesCombo.MouseEnter, DatePicker.MouseEnter, hrBox.MouseEnter, minBox.MouseEnter, PDACk.MouseEnter, lockSalesManCk.MouseEnter, serviceCombo.MouseEnter, changBut.MouseEnter, JobStatCombo.MouseEnter, jobclassCombo.MouseEnter, classEditBut.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    ''' <summary>
    ''' Keeps only A-Z and 0-9 after uppercasing, so "a, b-1" becomes "AB1". The result is stored
    ''' with a trailing space as the invoice prefix list and saved in this computer's setup record.
    ''' </summary>
    Private Sub bookbox_Leave(sender As Object, e As System.EventArgs) Handles bookbox.Leave
        Dim books As String

        agebooks = UCase(Trim(bookbox.Text))
        books = ""

        For I = 1 To Len(agebooks)
            If InStr("ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789", Mid(agebooks, I, 1)) > 0 Then books = books + Mid(agebooks, I, 1)
        Next I
        agebooks = books
        bookbox.Text = agebooks

        CompSetup0.ivprelist0 = agebooks + " "
        saveone("InvSetup" + computer + ".fil", 0, 1, 7, compsetupln)

    End Sub

    ''' <summary>
    ''' Ticks every search-field option at once.
    ''' </summary>
    Private Sub findtickBut_Click(sender As Object, e As System.EventArgs) Handles findtickBut.Click
        FirstCk.Checked = True
        NameCk.Checked = True
        AddCk.Checked = True
        cityCk.Checked = True
        PostCk.Checked = True
        PhCk.Checked = True
        ContactCk.Checked = True
        SpareCk.Checked = True
        CodeCk.Checked = True
        MobCk.Checked = True
        EmailCk.Checked = True
        otherCk.Checked = True
        noteCk.Checked = True
    End Sub

    ''' <summary>
    ''' Clears every search-field option at once.
    ''' </summary>
    Private Sub finduntickBut_Click(sender As Object, e As System.EventArgs) Handles finduntickBut.Click
        FirstCk.Checked = False
        NameCk.Checked = False
        AddCk.Checked = False
        cityCk.Checked = False
        PostCk.Checked = False
        PhCk.Checked = False
        ContactCk.Checked = False
        SpareCk.Checked = False
        CodeCk.Checked = False
        MobCk.Checked = False
        EmailCk.Checked = False
        otherCk.Checked = False
        noteCk.Checked = False
    End Sub

    ''' <summary>
    ''' Opens a memo for the selected customer, prefilled with contact details.
    ''' </summary>
    Private Sub memoMBut_Click(sender As Object, e As System.EventArgs) Handles memoMBut.Click

        If custlist.Items.Count < 1 Then Beep() : Exit Sub
        custlistindex = custlist.FocusedItem.Index
        If custlist.FocusedItem.Selected = False Then MsgBox("The Last Customer Clicked was not Highlighted with Focus." + vbCr + _
                                                       "Please Click and Highlight the Last Customer Even if it looks ok.", MsgBoxStyle.Critical, "Invoice list ") : Exit Sub
        If custlist.SelectedIndices.Count > 1 Then MsgBox("More than one Customer was selected" + vbCr + _
                                                        "Use Phone book to bulk email more than one contact.", MsgBoxStyle.Exclamation) : Exit Sub
        custlistnum = custlistindex + 1
        custrecnum = Val(custtemparay0(custlistnum).custnum0)
        ' Unlike the other selection handlers, an account number of 0 falls back to record 1 and
        ' continues.
        If custrecnum = 0 Then custrecnum = 1
        loadone("Anamedata.bw3", 0, custrecnum, 10, custln)

        RecentListAadd()

        If MemoNewForm.typeCombo.SelectedIndex = -1 Then MemoNewForm.typeCombo.SelectedIndex = 0
        If MemoNewForm.urgentCombo.SelectedIndex = -1 Then MemoNewForm.urgentCombo.SelectedIndex = 0
        ' Hours and minutes are zero-padded to two digits. Example: 9:05 becomes "09:05".
        MemoNewForm.TimeBox.Text = Strings.Right("0" & DateTime.Now.TimeOfDay.Hours, 2) + ":" + Strings.Right("0" & DateTime.Now.TimeOfDay.Minutes, 2)
        MemoNewForm.dayBox.Text = dateday0
        MemoNewForm.monthBox.Text = datemonth0
        MemoNewForm.yearBox.Text = dateyear0
        MemoNewForm.AccountBox.Text = custrecnum.ToString
        Rub = vbLf + vbLf + custrec0.name0.Trim + " " + custrec0.first0.Trim + vbLf
        Rub += custrec0.contact0.Trim + vbLf
        Rub += "Ph: " + custrec0.ph0.Trim + "  Fax: " + custrec0.fax0.Trim + "   Mob: " + custrec0.MOB0.Trim + vbLf + vbLf
        Rub += custrec0.add0.Trim + " " + custrec0.city0.Trim + " " + custrec0.post0.Trim + vbLf + vbLf
        Rub += custrec0.Dadd0.Trim + " " + custrec0.Dcity0.Trim + " " + custrec0.Dpost0.Trim + vbLf + vbLf
        Rub += custrec0.email0.Trim + vbLf + vbLf
        Rub += "Last invoice: " + custrec0.lastinv0.Trim + vbLf + "Last Date: " + custrec0.lastdate0.Trim + vbLf
        MemoNewForm.memoBox.Text = Rub
        ' The memo form is shown modally, so the list regains focus only after it closes.
        MemoNewForm.ShowDialog()

        custlist.Select()


    End Sub

    ''' <summary>
    ''' Toggles the scroll panel. The open button is visible only while the panel is hidden.
    ''' </summary>
    Private Sub openSBarBut_Click(sender As System.Object, e As System.EventArgs) Handles openSBarBut.Click, openBut.Click

        If scrollPanel.Visible = True Then scrollPanel.Visible = False : openSBarBut.Visible = True : Exit Sub
        scrollPanel.Visible = True : openSBarBut.Visible = False : Exit Sub
    End Sub

    ''' <summary>
    ''' Focuses the list, then sends Home and waits for it to be processed, moving to the first row.
    ''' </summary>
    Private Sub PTopBut_Click(sender As System.Object, e As System.EventArgs) Handles PTopBut.Click
        custlist.Focus()
        My.Computer.Keyboard.SendKeys("{HOME}", True)
    End Sub

    Private Sub PBotBut_Click(sender As System.Object, e As System.EventArgs) Handles PBotBut.Click
        custlist.Focus()
        My.Computer.Keyboard.SendKeys("{END}", True)
    End Sub

    ''' <summary>
    ''' Each arrow and page button starts keyRepeat with its key on custlist, using Timer1.
    ''' </summary>
    Private Sub upBut_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles upBut.MouseDown
        keyRepeat("{UP}", custlist, Timer1)
    End Sub

    Private Sub DnBut_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles DnBut.MouseDown
        keyRepeat("{DOWN}", custlist, Timer1)
    End Sub

    Private Sub PUpBut_MouseDown(sender As System.Object, e As System.EventArgs) Handles PUpBut.MouseDown
        keyRepeat("{PGUP}", custlist, Timer1)
    End Sub

    Private Sub PDnBut_MouseDown(sender As System.Object, e As System.EventArgs) Handles PDnBut.MouseDown
        keyRepeat("{PGDN}", custlist, Timer1)
    End Sub

    ''' <summary>
    ''' Releasing a scroll button clears keyrept and returns focus to the list.
    ''' </summary>
    Private Sub upBut_MouseUp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles LeftBut.MouseUp, PDnBut.MouseUp, DnBut.MouseUp, RighBut.MouseUp, PUpBut.MouseUp, upBut.MouseUp
        keyrept = 0
        custlist.Focus()
    End Sub

    ''' <summary>
    ''' Moving the pointer off a scroll button clears keyrept the same way, so releasing the mouse
    ''' elsewhere still ends the press.
    ''' </summary>
    Private Sub upBut_MouseLeave(sender As System.Object, e As System.EventArgs) Handles LeftBut.MouseLeave, PDnBut.MouseLeave, DnBut.MouseLeave, RighBut.MouseLeave, PUpBut.MouseLeave, upBut.MouseLeave
        keyrept = 0
        custlist.Focus()
    End Sub

    Private Sub LeftBut_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles LeftBut.MouseDown
        keyRepeat("{LEFT}", custlist, Timer1)
    End Sub

    Private Sub RighBut_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles RighBut.MouseDown
        keyRepeat("{RIGHT}", custlist, Timer1)
    End Sub

    ''' <summary>
    ''' A checkstop of 1 skips this one change and resets the flag. Otherwise the options are saved
    ''' and the selection is rerun, with retotaltags set to 1 first.
    ''' </summary>
    Private Sub allactCk_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles allactCk.CheckedChanged
        If checkstop = 1 Then checkstop = 0 : Exit Sub
        savenewopt()
        retotaltags = 1
        Selectbut_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Clears custendi and subfind and stops Timer1. It then reruns the VisibleChanged handler to
    ''' rebuild the list, showing a wait cursor meanwhile.
    ''' </summary>
    Public Sub refreshBut_Click(sender As Object, e As System.EventArgs) Handles refreshBut.Click

        Cursor = Cursors.WaitCursor
        custendi = 0
        subfind = 0
        Timer1.Enabled = False
        custForm_VisibleChanged(sender, e)
        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Drops the recent list open on hover or focus and shows its help text.
    ''' </summary>
    Private Sub recentList_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles recentList.MouseEnter, recentList.Enter, recentBut.MouseEnter
        recentList.DroppedDown = True
        helpbox.Text = sender.tag
        Exit Sub
    End Sub

    ''' <summary>
    ''' The first five characters of a recent entry hold the account number. Example: "  123 SMITH"
    ''' gives 123. Padding keeps Substring from failing on shorter entries. A positive number makes
    ''' it current, clears any find-list mode and refreshes.
    ''' </summary>
    Private Sub recentList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles recentList.SelectedIndexChanged

        If recentList.SelectedIndex > -1 Then
            If CInt(Val((recentList.SelectedItem.ToString + Space(5)).Substring(0, 5))) > 0 Then
                custrecnum = (Val((recentList.SelectedItem.ToString + Space(5)).Substring(0, 5)))
                If CUSTfindList > 0 Then CUSTfindList = 0 : subfind = 0
                refreshBut_Click(sender, e)

            End If
        End If
    End Sub

    ''' <summary>
    ''' When a master pin is set, entering the credit box asks for it. password is set to 1 before
    ''' the dialog. If it reads 0 afterwards, focus moves to the exit button.
    ''' </summary>
    Private Sub CreditBox_Enter(sender As Object, e As System.EventArgs) Handles CreditBox.Enter
        If Val(Trim(pinSetup0.pinMaster0)) <> 0 Then
            PasswordForm.Label2.Text = "Input Master Pin"
            password = 1
            PasswordForm.ShowDialog()
            Me.Activate()
            Me.BringToFront()
            If password = 0 Then ExitNewBut.Select() : ExitNewBut.Focus() : Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Saves the credit limit only when custrecnum is above 1. CInt rounds half to even, so
    ''' "1500.5" is stored as "1500" and non-numeric text as "0".
    ''' </summary>
    Private Sub CreditBox_Leave(sender As Object, e As System.EventArgs) Handles CreditBox.Leave
        If custrecnum > 1 Then
            custrec0.CredLimit0 = CInt(Val(CreditBox.Text)).ToString
            saveone("Anamedata.bw3", 0, custrecnum, 10, custln)
            Exit Sub
        End If
    End Sub

    Private Sub DeactivateCK_CheckedChanged(sender As Object, e As System.EventArgs) Handles DeactivateCK.CheckedChanged
    End Sub

    Private Sub HideCk_CheckedChanged(sender As Object, e As System.EventArgs) Handles HideCk.CheckedChanged

    End Sub

    ''' <summary>
    ''' Deactivate and hide are kept equal, and each is coloured magenta while checked. This handler
    ''' refreshes the list afterwards.
    ''' </summary>
    Private Sub DeactivateCK_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles DeactivateCK.MouseUp

        If DeactivateCK.Checked = True Then Me.DeactivateCK.BackColor = Color.Magenta Else Me.DeactivateCK.BackColor = Color.Transparent
        HideCk.Checked = DeactivateCK.Checked
        If HideCk.Checked = True Then Me.HideCk.BackColor = Color.Magenta Else Me.HideCk.BackColor = Color.Transparent
        refreshBut_Click(Nothing, e)

    End Sub

    ''' <summary>
    ''' Mirrors the hide box into deactivate with the same colours. Unlike the deactivate handler,
    ''' it does not refresh the list.
    ''' </summary>
    Private Sub HideCk_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles HideCk.MouseUp

        If HideCk.Checked = True Then Me.HideCk.BackColor = Color.Magenta Else Me.HideCk.BackColor = Color.Transparent
        DeactivateCK.Checked = HideCk.Checked
        If DeactivateCK.Checked = True Then Me.DeactivateCK.BackColor = Color.Magenta Else Me.DeactivateCK.BackColor = Color.Transparent
        Exit Sub
    End Sub


End Class
