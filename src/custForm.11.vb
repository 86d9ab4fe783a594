' Handles user actions on the customer form: editing salesperson, serviceman and job-type lists,
' opening a customer's unpaid invoices, last invoice or a new memo, and moving through the
' customer list with on-screen buttons. Each customer action reads the list's focused row, maps it
' through custtemparay0 to an account number in custrecnum, and loads that record into custrec0
' with loadone. It then hands control to another form (listForm, InvTopForm or MemoNewForm) and
' usually hides this one. Shared module state (H, Rub, custrecnum, CompSetup0, pinSetup0,
' keysfind) carries values between handlers. Settings edits are written back at once with saveone
' or saveNoPath.
Imports System.IO.FileStream, RareFind.DigitalDocumentCreation.Pdf
Imports C1.Win.C1Spell
Imports System.Drawing.Imaging
Partial Public Class custForm
    Inherits System.Windows.Forms.Form

    Private Sub changBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles changBut.Click
        ' Combo positions are zero-based, but User0 is indexed from 1, so entry H is stored in
        ' User0(H + 1) and written as record H + 1.
        H = serviceCombo.SelectedIndex
        If H = -1 Then
            Beep()
            MsgBox("Select a place in the list to change First.")
            Exit Sub
        End If
        Rub = BCaseF(InputBox(" Type in Serviceman's Name in < 14 characters ", "Change Serviceman", User0(H + 1).username0))
        ' An empty name leaves both name and email unchanged, and the combos are not rewritten.
        ' The record is still saved below.
        If Rub <> "" Then
            User0(H + 1).username0 = Rub
            Rub = BCaseF(InputBox(" Type in Serviceman's Email Address in < 50 characters ", "Change Sales person Email", User0(H + 1).userEmail0))
            If Rub <> "" Then User0(H + 1).userEmail0 = Rub
            ' Both combos show the same User0 list, so both must be relabelled to stay in step
            ' with the edit.
            salesCombo.Items.Item(H) = User0(H + 1).userNum0 & " - " & User0(H + 1).username0
            serviceCombo.Items.Item(H) = User0(H + 1).userNum0 & " - " & User0(H + 1).username0
        End If
        saveNoPath(memoPath & "UserName" & "6.fil", 0, H + 1, 4, Userln)
    End Sub

    Private Sub custlist_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles custlist.MouseDoubleClick
        If listPanel.Enabled Then Selectbut_Click(" ", e)
    End Sub

    Private Sub LNotPaid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LNotPaid.Click
        custlist.Select()
        If custlist.Items.Count < 1 Then Beep() : Exit Sub
        ' FocusedItem alone is not enough: the check below also requires that row to be selected
        ' and the only selection, so the record opened is the one the user highlighted.
        custlistindex = custlist.FocusedItem.Index
        If Not custlist.Items(custlistindex).Selected Or custlist.SelectedIndices.Count > 1 Then
            MsgBox("Record is not selected or More than one was selected", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' custtemparay0 is indexed from 1, so list row 0 maps to entry 1.
        custlistnum = custlistindex + 1
        custrecnum = Val(custtemparay0(custlistnum).custnum0)
        ' An account number of 0 means no usable record. custrecnum is put back to 1 and the
        ' action is dropped.
        If custrecnum = 0 Then custrecnum = 1 : Beep() : Exit Sub
        loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
        Call RecentListAadd()
        listreturn = 2
        listForm.Show()
        listForm.FindTopLabel.Text = "List Invoices For Account " & custrecnum.ToString
        toptext = "Found Invoices For Account " & custrecnum.ToString
        listForm.newIvListPanel.Visible = True
        ' These flags set listForm's filters to unpaid invoices only, across every form type and
        ' every staff member, before npaidBut_Click runs the search.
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
        ' The list prefix falls back to the invoice prefix, then to "A" if that is also blank. The
        ' Asc test catches a field whose first character is a null.
        If Trim(CompSetup0.ivprelist0) = "" OrElse Asc(CompSetup0.ivprelist0) = 0 Then CompSetup0.ivprelist0 = CompSetup0.ivprefix0
        If Trim(CompSetup0.ivprelist0) = "" OrElse Asc(CompSetup0.ivprelist0) = 0 Then
            CompSetup0.ivprelist0 = "A"
            CompSetup0.ivprefix0 = "A"
        End If
        listForm.npaidBut_Click(Nothing, Nothing)
        Me.Hide()
    End Sub

    Public Sub LastInvBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LastInvBut.Click
        custlist.Select()
        If custlist.Items.Count < 1 Then Beep() : Exit Sub
        custlistindex = custlist.FocusedItem.Index
        If Not custlist.Items(custlistindex).Selected Or custlist.SelectedIndices.Count > 1 Then
            MsgBox("Record is not selected or More than one was selected", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        custlistnum = custlistindex + 1
        custrecnum = Val(custtemparay0(custlistnum).custnum0)
        If custrecnum = 0 Then custrecnum = 1 : Beep() : Exit Sub
        loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
        ' lastinv0 holds a one-letter prefix followed by the number, so fewer than 2 characters
        ' means no invoice was recorded. The user is offered to switch on lastservice0 so later
        ' invoices are logged.
        If Len(Trim(custrec0.lastinv0)) < 2 Then
            If MsgBox("No last Invoice Number was found!" & vbCr &
                      "To fix this!  " & vbCr &
                      "Press Yes to turn on log last in setups (recommended) ",
                      MsgBoxStyle.YesNo Or vbCritical, " ") = MsgBoxResult.Yes Then
                CompSetup0.lastservice0 = "1"
                saveone("InvSetup" & computer & ".fil", 0, 1, 7, compsetupln)
            End If
            Exit Sub
        End If
        ' Example: "A1234" gives Pre = "A" and InvNumber = 1234, and then the "Ainvtop.iv3" file
        ' for that prefix is read.
        Pre = Mid(custrec0.lastinv0, 1, 1)
        InvNumber = CInt(Val(Mid(custrec0.lastinv0, 2, Len(custrec0.lastinv0) - 1)))
        loadone(Pre & "invtop.iv3", InvEndi, 1, 0, IvTopLn)
        ' After that load, InvEndi is the limit for the prefix. A larger number is rejected before
        ' loadInvoice is called.
        If InvNumber > InvEndi Then MsgBox("Invoice Number was not found!", vbCritical, " ") : Exit Sub
        Call RecentListAadd()
        loadInvoice(Pre, InvNumber)
        invreturn = 2
        InvTopForm.Show()
        Me.Hide()
    End Sub

    Private Sub lastContactCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lastContactCk.Click
        ' Like the two handlers below, a click on this option box saves the options straight away.
        savenewopt()
    End Sub

    Private Sub LastServiceCk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LastServiceCk.Click
        savenewopt()
    End Sub

    Private Sub PDACk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PDACk.Click
        savenewopt()
    End Sub

    Private Sub saveuserBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saveuserBut.Click
        H = salesCombo.SelectedIndex
        If H = -1 Then Beep() : Exit Sub
        ' The pin setup record is reloaded first, so the save changes only user0 and keeps the
        ' rest of the file's current values.
        loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        ' The number is stored as two digits, e.g. "7" becomes "07".
        pinSetup0.user0 = Format(Val(User0(H + 1).userNum0), "00")
        saveone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
    End Sub

    Private Sub jobbox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles jobbox.KeyDown, DatePicker.KeyDown, bookbox.KeyDown, OrderBox.KeyDown, code1Box.KeyDown, Spare1Box.KeyDown, CreditBox.KeyDown, hrBox.KeyDown, minBox.KeyDown
        ' Return and Down move forward in tab order, and Up moves back. SuppressKeyPress stops the
        ' key from also being handled by the control, such as a DatePicker changing its date.
        If e.KeyData = Keys.Return Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub


    Private Sub PhBox_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PhBox.MouseDoubleClick, mobbox.MouseDoubleClick, FaxBox.MouseDoubleClick
        ' The clicked box's own text is the number dialled, using the port and baud rate from
        ' pinSetup0.
        DialComPort(Trim(pinSetup0.PhComPort0), Trim(pinSetup0.PhBaudRate0), sender.Text)
    End Sub

    Private Sub salesCombo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles salesCombo.KeyDown
        If e.KeyData = Keys.Return Then
            Me.SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
            Exit Sub
        ElseIf e.KeyData = Keys.Space Then
            keysfind = ""
            helpbox.Text = ""
        ElseIf e.KeyValue >= 48 And e.KeyValue <= 57 + 48 Then
            Dim keyy As String
            If e.KeyValue > 95 Then keyy = Chr(e.KeyValue - 48) Else keyy = Chr(e.KeyCode)
            keysfind = keysfind & keyy
            e.SuppressKeyPress = True
            Dim MyRet As Integer = 0
again1:
            helpbox.Text = keysfind & " .. " & keyy
            H = -1
            For I = H + 1 To salesCombo.Items.Count - 1
                ' The first test matches typed text against the start of the item, which is the
                ' user number. The second matches from character 6, where the name begins after a
                ' two-character number and " - ". Space(30) pads the text so Left and Mid always
                ' have enough characters.
                If Microsoft.VisualBasic.Left(Trim(CStr(salesCombo.Items.Item(I))) & Space(30), Len(keysfind)) = keysfind Then H = I : Exit For
                If Mid(UCase(Trim(CStr(salesCombo.Items.Item(I)))) & Space(30), 6, Len(keysfind)) = keysfind Then H = I : Exit For
            Next I
            salesCombo.SelectedIndex = H
            ' If nothing matches, the search restarts once with only the last key typed. MyRet
            ' stops a second retry, and a selection of -1 clears the combo.
            If H = -1 And MyRet = 0 Then keysfind = keyy : MyRet = 1 : Beep() : GoTo again1
        End If
    End Sub

    Private Sub serviceCombo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles serviceCombo.KeyDown
        If e.KeyData = Keys.Return Then
            Me.SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
            Exit Sub
        ElseIf e.KeyData = Keys.Space Then
            keysfind = ""
            helpbox.Text = ""
        ElseIf e.KeyValue >= 48 And e.KeyValue <= 57 + 48 Then
            Dim keyy As String
            If e.KeyValue > 95 Then keyy = Chr(e.KeyValue - 48) Else keyy = Chr(e.KeyCode)
            keysfind = keysfind & keyy
            e.SuppressKeyPress = True
            Dim MyRet As Integer = 0
again1:
            helpbox.Text = keysfind & " .. " & keyy
            H = -1
            For I = H + 1 To serviceCombo.Items.Count - 1
                If Microsoft.VisualBasic.Left(Trim(CStr(serviceCombo.Items.Item(I))) & Space(30), Len(keysfind)) = keysfind Then H = I : Exit For
                If Mid(UCase(Trim(CStr(serviceCombo.Items.Item(I)))) & Space(30), 6, Len(keysfind)) = keysfind Then H = I : Exit For
            Next I
            serviceCombo.SelectedIndex = H
            If H = -1 And MyRet = 0 Then keysfind = keyy : MyRet = 1 : Beep() : GoTo again1
        End If
    End Sub


    Private Sub classEditBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles classEditBut.Click
        ' Unlike User0, jClass0 is zero-based here, so entry H is saved as record H + 1.
        H = jobclassCombo.SelectedIndex
        If H = -1 Then
            Beep()
            MsgBox("Select a place in the list to change First.")
            Exit Sub
        End If
        Rub = BCaseF(inputboxf(Me, "Change Job Type", " Type in Job type Name in Less than 10 characters ", jClass0(H).jobClass0))
        If Rub <> "" Then
            ' PadRight(10) keeps the name at the file's fixed width of 10 characters.
            jClass0(H).jobClass0 = Rub.PadRight(10)
            jobclassCombo.Items.Item(H) = H.ToString & " - " & jClass0(H).jobClass0
            saveone("jobClass.fil", 0, H + 1, 18, classln)
        End If
    End Sub

    Private Sub changBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles changBut.MouseEnter, salesCombo.MouseEnter, lockSalesManCk.MouseEnter, PDACk.MouseEnter, serviceCombo.MouseEnter, jobclassCombo.MouseEnter, classEditBut.MouseEnter, hrBox.MouseEnter, minBox.MouseEnter, DatePicker.MouseEnter, JobStatCombo.MouseEnter, findLabel.MouseEnter
        ' Each listed control keeps its help text in Tag, shown in helpbox while the pointer is
        ' over it.
        helpbox.Text = sender.Tag
    End Sub

    Private Sub bookbox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles bookbox.Leave
        agebooks = UCase(Trim(bookbox.Text))
        Dim rubb As String = ""
        ' Only A–Z and 0–9 are kept after upper-casing, e.g. "a-b 1" becomes "AB1".
        For I = 1 To Len(agebooks)
            If InStr("ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789", Mid(agebooks, I, 1)) > 0 Then rubb = rubb & Mid(agebooks, I, 1)
        Next I
        agebooks = rubb
        bookbox.Text = agebooks
        ' The cleaned text is stored with one trailing space and the invoice setup file is saved
        ' at once.
        CompSetup0.ivprelist0 = agebooks & " "
        saveone("InvSetup" & computer & ".fil", 0, 1, 7, compsetupln)
    End Sub

    Private Sub findtickBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles findtickBut.Click
        ' Ticks all 13 search-field boxes, and finduntickBut_Click below clears the same 13.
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

    Private Sub finduntickBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles finduntickBut.Click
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

    Private Sub memoMBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles memoMBut.Click
        If custlist.Items.Count < 1 Then Beep() : Exit Sub
        custlistindex = custlist.FocusedItem.Index
        ' This handler checks focus and selection separately with its own messages. A zero account
        ' falls back to record 1 and carries on, unlike the invoice handlers.
        If Not custlist.FocusedItem.Selected() Then MsgBox("The Last Customer Clicked was not Highlighted with Focus." & vbCr & "Please Click and Highlight the Last Customer Even if it looks ok.", MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "Invoice list ") : Exit Sub
        If custlist.SelectedIndices.Count > 1 Then
            MsgBox("More than one Customer was selected" & vbCr & "Use Phone book to bulk email more than one contact.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        custlistnum = custlistindex + 1
        custrecnum = Val(custtemparay0(custlistnum).custnum0) : If custrecnum = 0 Then custrecnum = 1
        loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
        Call RecentListAadd()
        If MemoNewForm.typeCombo.SelectedIndex = -1 Then MemoNewForm.typeCombo.SelectedIndex = 0
        If MemoNewForm.urgentCombo.SelectedIndex = -1 Then MemoNewForm.urgentCombo.SelectedIndex = 0
        ' Hours and minutes are zero-padded by prefixing "0" and keeping the right two characters:
        ' 9 gives "09", and 14 gives "014", then "14".
        MemoNewForm.TimeBox.Text = Microsoft.VisualBasic.Right("0" & Date.Now.TimeOfDay.Hours, 2) & ":" & Microsoft.VisualBasic.Right("0" & Date.Now.TimeOfDay.Minutes, 2)
        MemoNewForm.dayBox.Text = dateday0
        MemoNewForm.monthBox.Text = datemonth0
        MemoNewForm.yearBox.Text = dateyear0
        MemoNewForm.AccountBox.Text = custrecnum.ToString
        ' The memo text begins with two blank lines, followed by the customer's name, contact,
        ' phones, both address sets, email and last invoice details.
        Rub = vbLf & vbLf & custrec0.name0.Trim & " " & custrec0.first0.Trim & vbLf
        Rub = Rub & custrec0.contact0.Trim & vbLf
        Rub = Rub & "Ph: " & custrec0.ph0.Trim & "  Fax: " & custrec0.fax0.Trim & "   Mob: " & custrec0.MOB0.Trim & vbLf & vbLf
        Rub = Rub & custrec0.add0.Trim & " " & custrec0.city0.Trim & " " & custrec0.post0.Trim & vbLf & vbLf
        Rub = Rub & custrec0.Dadd0.Trim & " " & custrec0.Dcity0.Trim & " " & custrec0.Dpost0.Trim & vbLf & vbLf
        Rub = Rub & custrec0.email0.Trim & vbLf & vbLf
        Rub = Rub & "Last invoice: " & custrec0.lastinv0.Trim & vbLf & "Last Date: " & custrec0.lastdate0.Trim & vbLf
        MemoNewForm.memoBox.Text = Rub
        ' ShowDialog blocks until the memo form closes, and focus then returns to the customer
        ' list.
        MemoNewForm.ShowDialog()
        custlist.Select()
    End Sub

    Private Sub openSBarBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles openSBarBut.Click, openBut.Click
        ' openSBarBut is shown only while scrollPanel is hidden. The same handler serves both
        ' buttons to toggle the panel.
        If scrollPanel.Visible Then
            scrollPanel.Visible = False
            openSBarBut.Visible = True
        Else
            scrollPanel.Visible = True
            openSBarBut.Visible = False
        End If
    End Sub

    Private Sub PTopBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PTopBut.Click
        ' The list must have focus first so the sent key reaches it, and the True argument waits
        ' for the key to be processed.
        custlist.Focus()
        My.Computer.Keyboard.SendKeys("{HOME}", True)
    End Sub

    Private Sub PBotBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBotBut.Click
        custlist.Focus()
        My.Computer.Keyboard.SendKeys("{END}", True)
    End Sub

    Private Sub upBut_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles upBut.MouseDown
        ' keyRepeat drives Timer1 with the key while the button is held. The MouseUp and
        ' MouseLeave handlers below end it by zeroing keyrept.
        keyRepeat("{UP}", custlist, Timer1)
    End Sub

    Private Sub DnBut_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DnBut.MouseDown
        keyRepeat("{DOWN}", custlist, Timer1)
    End Sub

    Private Sub PUpBut_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles PUpBut.MouseDown
        keyRepeat("{PGUP}", custlist, Timer1)
    End Sub

    Private Sub PDnBut_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles PDnBut.MouseDown
        keyRepeat("{PGDN}", custlist, Timer1)
    End Sub

    Private Sub upBut_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DnBut.MouseUp, upBut.MouseUp, PDnBut.MouseUp, PUpBut.MouseUp, LeftBut.MouseUp, RighBut.MouseUp
        keyrept = 0
        custlist.Focus()
    End Sub

    Private Sub upBut_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DnBut.MouseLeave, upBut.MouseLeave, PDnBut.MouseLeave, PUpBut.MouseLeave, LeftBut.MouseLeave, RighBut.MouseLeave
        ' Stopping on leave as well as on release ends the repeat even if the pointer slides off
        ' the button before the mouse is released.
        keyrept = 0
        custlist.Focus()
    End Sub

    Private Sub LeftBut_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LeftBut.MouseDown
        keyRepeat("{LEFT}", custlist, Timer1)
    End Sub

    Private Sub RighBut_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RighBut.MouseDown
        keyRepeat("{RIGHT}", custlist, Timer1)
    End Sub

    Private Sub allactCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles allactCk.CheckedChanged
        ' checkstop = 1 makes the next change event be ignored once and then cleared.
        If checkstop = 1 Then checkstop = 0 : Exit Sub
        savenewopt()
        ' retotaltags is raised before Selectbut_Click reruns the selection under the new
        ' all-accounts setting.
        retotaltags = 1
        Selectbut_Click(sender, e)
    End Sub

    Public Sub refreshBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles refreshBut.Click
        Cursor = Cursors.WaitCursor
        ' custendi and subfind are zeroed and the timer stopped before the VisibleChanged handler
        ' runs, so the form reloads from its starting state.
        custendi = 0
        subfind = 0
        Timer1.Enabled = False
        custForm_VisibleChanged(sender, e)
        Cursor = Cursors.Default
    End Sub

    Private Sub recentList_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles recentList.Enter, recentBut.MouseEnter, recentList.MouseEnter
        ' The recent list drops open on focus or hover, so it can be picked without clicking the
        ' arrow.
        recentList.DroppedDown = True
        helpbox.Text = sender.Tag
    End Sub

    Private Sub recentList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles recentList.SelectedIndexChanged
        If recentList.SelectedIndex <= -1 Then Exit Sub
        ' The first 5 characters of an item are the account number, e.g. "  123 Smith" gives 123.
        ' Space(5) padding keeps Substring from failing on shorter items, and zero or negative
        ' numbers are ignored.
        If CInt(Val((recentList.SelectedItem.ToString & Space(5)).Substring(0, 5))) <= 0 Then Exit Sub
        custrecnum = Val((recentList.SelectedItem.ToString & Space(5)).Substring(0, 5))
        ' Any active find list is cleared so the refresh below opens the chosen account.
        If CUSTfindList > 0 Then CUSTfindList = 0 : subfind = 0
        refreshBut_Click(sender, e)
    End Sub

    Private Sub CreditBox_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreditBox.Enter
        ' A non-zero master pin makes the credit limit need the pin. password is set to 1 before
        ' the dialog, and if it is 0 afterwards, focus moves to ExitNewBut so the box cannot be
        ' edited.
        If Val(Trim(pinSetup0.pinMaster0)) <> 0 Then
            PasswordForm.Label2.Text = "Input Master Pin"
            password = 1
            PasswordForm.ShowDialog()
            Me.Activate()
            Me.BringToFront()
            If password = 0 Then
                ExitNewBut.Select()
                ExitNewBut.Focus()
                Exit Sub
            End If
        End If
    End Sub

    Private Sub CreditBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreditBox.Leave
        ' Only accounts above 1 are saved. The text is taken as a whole number, e.g. "1500.75" is
        ' saved as "1501" and non-numeric text as "0".
        If custrecnum > 1 Then
            custrec0.CredLimit0 = CInt(Val(CreditBox.Text)).ToString
            saveone("Anamedata.bw3", 0, custrecnum, 10, custln)
        End If
    End Sub

    Private Sub DeactivateCK_CheckedChanged(sender As Object, e As EventArgs) Handles DeactivateCK.CheckedChanged
    End Sub

    Private Sub HideCk_CheckedChanged(sender As Object, e As EventArgs) Handles HideCk.CheckedChanged
    End Sub

    Private Sub DeactivateCK_MouseUp(sender As Object, e As MouseEventArgs) Handles DeactivateCK.MouseUp
        ' By MouseUp, Checked already holds the new state. Magenta marks a ticked box.
        If DeactivateCK.Checked Then
            DeactivateCK.BackColor = Color.Magenta
        Else
            DeactivateCK.BackColor = Color.Transparent
        End If
        ' HideCk is made to follow DeactivateCK, and the list is then refreshed with the new
        ' state.
        HideCk.Checked = DeactivateCK.Checked
        If HideCk.Checked Then
            HideCk.BackColor = Color.Magenta
        Else
            HideCk.BackColor = Color.Transparent
        End If
        refreshBut_Click(Nothing, e)
    End Sub

    Private Sub HideCk_MouseUp(sender As Object, e As MouseEventArgs) Handles HideCk.MouseUp
        If HideCk.Checked Then
            HideCk.BackColor = Color.Magenta
        Else
            HideCk.BackColor = Color.Transparent
        End If

        ' The reverse link: DeactivateCK follows HideCk and gets the same highlight, but no
        ' refresh is run here.
        DeactivateCK.Checked = HideCk.Checked
        If DeactivateCK.Checked Then
            DeactivateCK.BackColor = Color.Magenta
        Else
            DeactivateCK.BackColor = Color.Transparent
        End If
    End Sub
End Class
