' Handles the customer list form's find text, keyboard moves, document access and the choice of a
' customer for a new invoice, monthly charge or name search. GetDataStringf turns one found
' customer, plus optional contacts and notes, into a space-separated string built from whichever
' field boxes are ticked. Selectbut_Click loads the chosen record into custrec0 and adds it to the
' recent list through RecentListAadd. Then, by custlisttype, it either opens the new invoice
' panel, fills IvTopRec0 and shows InvTopForm, or shows listForm. Due and overdue totals are
' summed in BackgroundWorker2 and written back to the panel on the UI thread.
Partial Class custForm
    Inherits System.Windows.Forms.Form


    Public Function GetDataStringf(ByVal I As Integer) As String
        Dim N As Integer

        Dim T1 As String = " "
        If FirstCk.Checked = True Then T1 = T1 & Trim(findaray0(I).first0) & " "
        If NameCk.Checked = True Then T1 = T1 & Trim(findaray0(I).name0) & " "
        If AddCk.Checked = True Then T1 = T1 & Trim(findaray0(I).add0) & " "
        If AddCk.Checked = True Then T1 = T1 & Trim(findaray0(I).Dadd0) & " "
        If cityCk.Checked = True Then T1 = T1 & Trim(findaray0(I).city0) & " "
        If cityCk.Checked = True Then T1 = T1 & Trim(findaray0(I).Dcity0) & " "
        If PostCk.Checked = True Then T1 = T1 & Trim(findaray0(I).post0) & " "
        If PostCk.Checked = True Then T1 = T1 & Trim(findaray0(I).Dpost0) & " "
        If PhCk.Checked = True Then T1 = T1 & Trim(findaray0(I).ph0) & " " & Trim(findaray0(I).fax0) & " "
        If ContactCk.Checked = True Then T1 = T1 & Trim(findaray0(I).contact0) & " "
        ' spare10 is added untrimmed and spare20 right-trimmed, with no space between them, so the
        ' two read as one value.
        If SpareCk.Checked = True Then T1 = T1 & findaray0(I).spare10 & RTrim(findaray0(I).spare20) & " "
        If CodeCk.Checked = True Then T1 = T1 & Trim(findaray0(I).code0) & " "
        If MobCk.Checked = True Then T1 = T1 & Trim(findaray0(I).MOB0) & " "
        If EmailCk.Checked = True Then T1 = T1 & Trim(findaray0(I).email0) & " "
        'dont search older than line 750 in contactform
        If otherCk.Checked = True Then
            ' The ReDim gives five fresh slots, indices 0 to 4, before loadone runs, matching the
            ' loop below that reads each of them.
            ReDim contactaray0.cLine0(4)
            Dim FC As String = "ANamecont.bw1"
            N = 0
            ' Val turns the stored customer number text into a number; text that doesn't start
            ' with digits gives 0.
            Dim cone As Integer = (Val(findaray0(I).custnum0))
            loadone(FC, N, cone, 13, 750)
            ' Each of the five contact slots adds its own phone, fax, name, mobile and email under
            ' the same boxes used for the main record, so a blank slot adds only spaces.
            For N = 0 To 4
                If PhCk.Checked = True Then T1 = T1 & Trim(contactaray0.cLine0(N).cph0) & " " & Trim(contactaray0.cLine0(N).cfax0) & " "
                If ContactCk.Checked = True Then T1 = T1 & Trim(contactaray0.cLine0(N).contactname0) & " "
                If MobCk.Checked = True Then T1 = T1 & Trim(contactaray0.cLine0(N).cMOB0) & " "
                If EmailCk.Checked = True Then T1 = T1 & Trim(contactaray0.cLine0(N).cemail0) & " "
            Next
        End If
        If noteCk.Checked = True Then
            Dim Fileloc As String = "ANameNote.bw1"
            Dim N1 As Integer = 0
            Dim Cone As Integer = (Val(findaray0(I).custnum0))
            loadone(Fileloc, N1, Cone, 12, 2000)
            T1 = T1 & Trim(notes0.TextNotes0) & " "
        End If
        Return T1
    End Function


    ''' <summary>
    ''' Enter runs the same search as the OK button, Down moves to findLetBox and Up goes to the
    ''' previous control in tab order; SuppressKeyPress stops each key from also reaching the text
    ''' box.
    ''' </summary>
    Private Sub findTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles findTextBox.KeyDown
        If e.KeyData = Keys.Enter Then
            Call findOkBut_Click(Nothing, Nothing)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Down Then
            Me.findLetBox.Focus()
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub
    ''' <summary>
    ''' Same keys as findTextBox, except that Down moves forward in tab order instead of to a fixed
    ''' box.
    ''' </summary>
    Private Sub findLetBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles findLetBox.KeyDown
        If e.KeyData = Keys.Enter Then
            Call findOkBut_Click(Nothing, Nothing)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Down Then
            Me.SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub
    Private Sub custForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' The new invoice panel is checked first and the sub exits, so one Escape closes only that
        ' panel and never also the find panel or the form.
        If e.KeyData = Keys.Escape And newIvPanel.Visible = True Then
            ExitNewBut_Click(0, e)
            e.SuppressKeyPress = True
            Exit Sub
        End If
        ' With no invoice panel open, Escape goes to the find panel's exit if it is showing,
        ' otherwise to the form's exit.
        If e.KeyData = Keys.Escape Then
            If findPanel.Visible = True Then
                FindExitBut_Click(0, e)
                e.SuppressKeyPress = True
            Else
                texitbut_Click(0, e)
                e.SuppressKeyPress = True
            End If
        End If
        If e.KeyData = Keys.F1 Then
            helpBut_Click(0, e)
            e.SuppressKeyPress = True
        End If

    End Sub
    Private Sub DocBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DocBut.Click
        custlist.Select()
        If custlist.Items.Count < 1 Then Beep() : Exit Sub
        Timer1.Enabled = False
        ' The list index is zero-based while custtemparay0 is read from 1, so list row 0 maps to
        ' custtemparay0(1).
        custlistindex = custlist.FocusedItem.Index
        If custlist.Items(custlistindex).Selected = False Or custlist.SelectedIndices.Count > 1 Then
            MsgBox("Record is not selected or More than one was selected", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        custlistnum = custlistindex + 1
        custrecnum = (Val(custtemparay0(custlistnum).custnum0))
        ' A blank or non-numeric custnum0 gives record 0 and stops here with a beep.
        If custrecnum = 0 Then Beep() : Exit Sub
        loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
        RecentListAadd()
        docmanform.listNameLabel.Text = "For " & custtemparay0(custlistnum).name0
        custlist.Focus()
        ' The form is hidden while docmanform runs modally, then shown and brought forward when
        ' the dialog closes.
        Me.Visible = False
        DocManType = 0
        docmanform.returnform = 0
        docmanform.ShowDialog()
        Me.Visible = True
        Me.Activate()
        Me.BringToFront()
        ' Once the modal dialog has closed, the row's doc0 is copied from custrec0.
        custtemparay0(custlistnum).doc0 = custrec0.doc0

        Timer1.Enabled = True

    End Sub
    ''' <summary>
    ''' Keeps up to 20 "00000 - name" entries, newest first, and writes every entry to the
    ''' per-computer recent file on each call with a record above 1.
    ''' </summary>
    Public Sub RecentListAadd()
        Dim I As Integer
        If custrecnum > 1 Then
            If recentList.Items.Count > 0 Then
                ' Only the top entry is compared. Its first five characters hold the zero-padded
                ' number, so picking customer 42 twice in a row gives one "00042 - ..." line,
                ' while an older 00042 further down stays.
                If custrecnum <> Val(Mid(recentList.Items(0).ToString, 1, 5)) Then
                    recentList.Items.Insert(0, Format(custrecnum, "00000") & " - " & custrec0.name0)
                End If
            Else
                recentList.Items.Insert(0, Format(custrecnum, "00000") & " - " & custrec0.name0)
            End If
            ' At most one entry is inserted per call, so removing index 20 once drops the oldest
            ' entry and keeps the count at 20.
            If recentList.Items.Count > 20 Then recentList.Items.RemoveAt(20)
            For I = 1 To recentList.Items.Count
                ' Padding with 35 spaces and taking 35 characters gives a fixed-width field;
                ' longer text is cut at 35.
                rcb0.recentcust0 = (recentList.Items(I - 1).ToString & Space(35)).Substring(0, 35)
                saveone("recentCust" & computer & ".bw1", 20, I, 32, 35)
            Next I
        End If
    End Sub
    Private Sub Selectbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Selectbut.Click
        If custlist.Items.Count < 1 Then Beep() : Exit Sub
        Timer1.Enabled = False
        custlistindex = custlist.FocusedItem.Index

        ' The focused row can differ from the highlighted one, so the user must click the last
        ' customer again before continuing.
        If custlist.FocusedItem.Selected = False Then
            MsgBox("The Last Customer Clicked was not Highlighted with Focus." & vbCr & "Please Click and Highlight the Last Customer Even if it looks ok.", MsgBoxStyle.Critical, "Invoice list ")
            Exit Sub
        End If
        If custlist.SelectedIndices.Count > 1 Then
            MsgBox("More than one Customer was selected", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        custlistnum = custlistindex + 1
        If CompSetup0.allacttotals0 = "1" Then checkstop = 1 : allactCk.Checked = True : checkstop = 0 Else checkstop = 1 : allactCk.Checked = False : checkstop = 0

        custrecnum = (Val(custtemparay0(custlistnum).custnum0))
        ' A zero record number puts custrecnum back to 1 and stops with a beep.
        If custrecnum = 0 Then custrecnum = 1 : Beep() : Exit Sub
        ' Record 1 is taken from custaray0 in memory rather than read from the file, and its
        ' contacts are simply cleared.
        If custrecnum = 1 Then
            custrec0 = custaray0(1)
            ReDim contactaray0.cLine0(4)
        Else
            Dim N As Integer
            Dim Fileloc As String = "Anamedata.bw3"
            N = 0
            loadone(Fileloc, N, custrecnum, 10, custln)
            ReDim contactaray0.cLine0(4)
            Fileloc = "ANamecont.bw1"
            N = 0
            loadone(Fileloc, N, custrecnum, 13, 750)
        End If
        RecentListAadd()
        ' custlisttype 1 or any value above 3 opens the new invoice panel. This branch ends in
        ' Exit Sub, so the name search check below is reached only for other values.
        If custlisttype = 1 Or custlisttype > 3 Then 'New invoice / delivery docket     0
            ' When retotaltags is 1, the flag is cleared and the panel setup is skipped once, but
            ' the totals below still reload.
            If retotaltags = 1 Then
                retotaltags = 0
            Else
                'internal link account
                If Val(custrec0.LINK0) > 1 Then
                    Dim Fileloc As String = "Anamedata.bw3"
                    Dim N As Integer = 0
                    Dim CONE As Integer = (Val(custrec0.LINK0))
                    loadone(Fileloc, N, CONE, 9, custln)
                    If UCase(Trim(CHECKcust0.name0)) = "* DELETED *" Or UCase(Trim(CHECKcust0.name0)) = "* NO NAME *" Or Trim(CHECKcust0.name0) = "" Then
                        MsgBox("The Customer you have linked to is not a valid Customer", MsgBoxStyle.Critical, "CUSTOMER LINK")
                        Exit Sub
                    Else
                        MsgBox("THIS ACCOUNT IS LINKED TO : " & Trim(custrec0.LINK0) & vbCr & Trim(CHECKcust0.name0) & " " & Trim(CHECKcust0.first0) & vbCr & Trim(CHECKcust0.contact0) & vbCr & Trim(CHECKcust0.add0) & vbCr & Trim(CHECKcust0.city0) & " " & Trim(CHECKcust0.post0), MsgBoxStyle.Information, "NOW LINKED")
                    End If
                End If
                Dim Fileloc2 As String = "ANameMemo.bw1"
                Dim N2 As Integer = 0
                loadone(Fileloc2, N2, custrecnum, 11, 256)
                ' Only a memo whose first character is "*" pops up.
                If Mid(memo0.TextMemo0, 1, 1) = "*" Then MsgBox(memo0.TextMemo0, , "Customers Memo")
                'newly added to new form
                DatePicker.Value = System.DateTime.Now
                newIvPanel.Visible = True
                listPanel.Enabled = False
                toppanel.Enabled = False
                custlist.Enabled = False
                jobLabel.Text = Trim(AllSetup0.InvjobName0)
                orderLabel.Text = Trim(AllSetup0.InvOrderName0)
                Code1Label.Text = Trim(AllSetup0.InvCodeName0)
                Spare1Label.Text = Trim(AllSetup0.InvSpareName0)
                bookbox.Text = CompSetup0.ivprelist0
                hrBox.Text = Format(Hour(Now()), "00")
                ' Minutes are rounded down to the ten, so 14:37 shows "14" and "30": Format gives
                ' "37", Mid keeps "3" and "0" is added.
                minBox.Text = Mid(Format(Minute(Now()), "00"), 1, 1) & "0"

                jobbox.Text = ""
                OrderBox.Text = ""
                Spare1Box.Text = Trim(custrec0.spare10) & RTrim(custrec0.spare20)
                code1Box.Text = Trim(custrec0.code0)
                If custrecnum > 1 Then
                    ' Customer 1 always shows a credit limit of 0.
                    CreditBox.Text = custrec0.CredLimit0 & " "
                Else
                    CreditBox.Text = "0 "
                End If

                ' When ActToPay0 is "1", the salesman is locked to the customer's one-based ccat0,
                ' so ccat0 "3" selects index 2. With no ccat0, or for unlocked accounts,
                ' pinSetup0.user0 picks the entry, raised to "01" (index 0) when it is below 1.
                If custrec0.ActToPay0 = "1" Then
                    lockSalesManCk.Checked = True
                    If Val(custrec0.ccat0) > 0 Then
                        salesCombo.SelectedIndex = Val(custrec0.ccat0) - 1
                    Else
                        If Val(pinSetup0.user0) < 1 Then pinSetup0.user0 = "01"
                        salesCombo.SelectedIndex = Val(pinSetup0.user0) - 1
                    End If
                Else
                    lockSalesManCk.Checked = False
                    If Val(pinSetup0.user0) < 1 Then pinSetup0.user0 = "01"
                    salesCombo.SelectedIndex = Val(pinSetup0.user0) - 1
                End If
                jobclassCombo.SelectedIndex = 0
                JobStatCombo.SelectedIndex = 0
                serviceCombo.SelectedIndex = Val(pinSetup0.user0) - 1

                If Val(CompSetup0.lastcontact0) = 1 Then lastContactCk.Checked = True Else lastContactCk.Checked = False
                If Val(CompSetup0.lastservice0) = 1 Then LastServiceCk.Checked = True Else LastServiceCk.Checked = False
                If Val(CompSetup0.AskPdaSend0) = 1 Then PDACk.Checked = True Else PDACk.Checked = False
            End If

            ' Ticking the totals or all-accounts box, or a new pick, while the last totals still
            ' load waits for them, as the worker can't start twice and would write over these boxes.
            Do While BackgroundWorker2.IsBusy : Application.DoEvents() : Loop
            ' Totals load only when the company shows due totals or the customer has a positive
            ' credit limit; otherwise the boxes read "Disabled".
            If Val(CompSetup0.ShowDueTotals0) = 1 Or Val(custrec0.CredLimit0) > 0 Then
                dueBox.BackColor = Color.Lime : odueBox.BackColor = Color.Lime : TotBox.BackColor = Color.Lime
                dueBox.Text = "Loading" : odueBox.Text = "Loading" : TotBox.Text = "Loading"
                ' OrElse keeps Asc from running on an empty string. A blank prefix list, or one
                ' starting with character 0, falls back to ivprefix0, and if that is also blank
                ' both become "A".
                If Trim(CompSetup0.ivprelist0) = "" OrElse Asc(CompSetup0.ivprelist0) = 0 Then CompSetup0.ivprelist0 = CompSetup0.ivprefix0
                If Trim(CompSetup0.ivprelist0) = "" OrElse Asc(CompSetup0.ivprelist0) = 0 Then CompSetup0.ivprelist0 = "A" : CompSetup0.ivprefix0 = "A"

                Cursor = Cursors.Hand
                checkstop = 1 : TotalsCk.Checked = True : checkstop = 0
                ' DoWork passes its writes to dueBox, TotBox and the other controls to the UI
                ' thread through Invoke. The cross-thread check is left turned off as before.
                CheckForIllegalCrossThreadCalls = False
                ' The boxes keep "Loading" until DoWork's Invoke block replaces them.
                BackgroundWorker2.RunWorkerAsync(2000) ' Start the asynchronous operation.
            Else
                checkstop = 1 : TotalsCk.Checked = False : checkstop = 0
                dueBox.BackColor = RGB(245, 225, 165) : odueBox.BackColor = RGB(245, 225, 165) : TotBox.BackColor = RGB(245, 225, 165)
                dueBox.Text = "Disabled" : odueBox.Text = "Disabled" : TotBox.Text = "Disabled"

            End If
            jobbox.Select()
            Exit Sub

        ElseIf custlisttype = 2 Then  'Montly Charges  1
            ' Credit is checked only for a header status found in "NLBJ" and a positive limit.
            ' InStr also returns 1 for an empty status, so a blank status passes too.
            If InStr("NLBJ", IvTopRec0.Stat0) > 0 And Val(custrec0.CredLimit0) > 0 Then
                TotBox.Text = "Loading"
                CheckForIllegalCrossThreadCalls = False
                BackgroundWorker2.RunWorkerAsync(2000) ' Start the asynchronous operation.
                ' Each MsgBox runs its own message loop, which lets DoWork's Invoke block update
                ' TotBox; the prompt repeats until TotBox no longer reads "Loading".
                While TotBox.Text = "Loading"
                    MsgBox("Credit Limit checking is being done ! ", MsgBoxStyle.Information, "Please Wait")
                End While
                ' Due 300 plus overdue 250 is 550, above a limit of 500, so the user must type yes
                ' in any letter case. Any other answer closes the new invoice through
                ' ExitNewBut_Click.
                If CDec(Due(0) + overDue(0)) > Val(custrec0.CredLimit0) And Val(custrec0.CredLimit0) > 0 Then
                    If UCase(InputBox("This Customer has gone over their Credit Limit !" & vbCr & "If you have Permission to Exceed Limit!" & vbCr & "Type the word Yes ", "Danger", "")) <> "YES" Then ExitNewBut_Click(sender, e) : Exit Sub
                    ' A non-zero pincredlimit0 also requires the pin on PasswordForm, and password
                    ' coming back as 0 closes the invoice.
                    If Val(Trim(pinSetup0.pincredlimit0)) <> 0 Then
                        PasswordForm.Label2.Text = "Credit Limit Bypass Pin"
                        password = 13
                        PasswordForm.ShowDialog()
                        Me.Activate()
                        Me.BringToFront()
                        If password = 0 Then ExitNewBut_Click(sender, e) : Exit Sub
                    End If
                End If
            End If
            IvTopRec0.printStat0 = "0"
            ' The creation date question appears only when the header belongs to another account;
            ' the date is stored as year, month and day run together.
            If Val(IvTopRec0.Actnum0) <> custrecnum Then
                If MsgBox(" Do You wish to set the Creation Date to todays date?" & vbCr & vbCr & "ALSO: Please Check " & Trim(AllSetup0.InvOrderName0) & " and " & Trim(AllSetup0.InvjobName0) & " Fields", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Change Creation Date") = MsgBoxResult.Yes Then
                    IvTopRec0.crdate0 = dateyear0 & datemonth0 & dateday0
                End If
            End If
            IvTopRec0.Actnum0 = custrecnum.ToString
            IvTopRec0.LinkedActnum0 = custrec0.LINK0
            IvTopRec0.name0 = custrec0.name0
            IvTopRec0.first0 = custrec0.first0
            IvTopRec0.add0 = custrec0.add0
            IvTopRec0.city0 = custrec0.city0
            IvTopRec0.post0 = custrec0.post0
            IvTopRec0.Dadd0 = custrec0.Dadd0
            IvTopRec0.Dcity0 = custrec0.Dcity0
            IvTopRec0.Dpost0 = custrec0.Dpost0
            IvTopRec0.add2tag0 = custrec0.add2Tag0
            IvTopRec0.spare10 = custrec0.spare10
            IvTopRec0.spare20 = custrec0.spare20
            IvTopRec0.code0 = custrec0.code0
            IvTopRec0.sentEmail0 = "0"
            getInvoiceContactF(0)
            ' The term is zero-padded to two digits, so "7" becomes "07".
            IvTopRec0.term0 = Format(Val(custrec0.term0), "00")
            IvTopRec0.rate0 = custrec0.rate0
            IvTopRec0.md0 = custrec0.md0
            IvTopRec0.taxnum0 = custrec0.taxnum0
            Dim Fileloc As String = "Anamedata.bw3" 'save date only
            Dim N As Integer = 0
            loadone(Fileloc, N, custrecnum, 10, custln)
            ' Last contact and last service are stamped as day-month-year with dashes, unlike the
            ' creation date; last service also records Pre followed by InvNumber.
            If lastContactCk.Checked = True Then custrec0.credact0 = dateday0 & "-" & datemonth0 & "-" & dateyear0
            If LastServiceCk.Checked = True Then custrec0.lastinv0 = Pre & InvNumber.ToString : custrec0.lastdate0 = dateday0 & "-" & datemonth0 & "-" & dateyear0
            Fileloc = "Anamedata.bw3" 'save date only
            N = 0
            saveone(Fileloc, N, custrecnum, 10, custln)
            ' Hide keeps this form and its state for the return from InvTopForm.
            InvTopForm.Show()
            Me.Hide()
        End If
        If custlisttype = 3 Then  'Name search  2
            listForm.Show()
            Me.Hide()
        End If

    End Sub
    ''' <summary>
    ''' Runs on a worker thread. It clears the totals, picks the account, sums each existing prefix
    ''' file through LOADInvDueTotals and then passes every control update to the UI thread.
    ''' </summary>
    Private Sub BackgroundWorker2_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        Dim worker As System.ComponentModel.BackgroundWorker = CType(sender, System.ComponentModel.BackgroundWorker)
        overDue(0) = Nothing
        Due(0) = Nothing
        Ovduecnt = Nothing
        Duecnt = Nothing
        Dim N As Integer
        Dim CONE As Integer
        ' The linked account is used only when allacttotals0 is non-zero and the row has a link.
        ' With allacttotals0 "1" and LINK0 "57", account 57 is totalled; otherwise the row's own
        ' number is used.
        If Val(CompSetup0.allacttotals0) = 0 Or Val(custtemparay0(custlistnum).LINK0) = 0 Then
            CONE = (Val(custtemparay0(custlistnum).custnum0))
        Else
            CONE = (Val(custtemparay0(custlistnum).LINK0))
        End If
        custrecnum = (Val(custtemparay0(custlistnum).custnum0))
        ' Each character of ivprelist0 is a file prefix, so "AB" reads Ainvtop.iv3 and Binvtop.iv3
        ' under NetPath and skips any that don't exist.
        For N = 1 To Len(Trim(CompSetup0.ivprelist0))
            If New System.IO.FileInfo(NetPath & Mid(Trim(CompSetup0.ivprelist0), N, 1) & "invtop.iv3").Exists Then
                LOADInvDueTotals(Mid(Trim(CompSetup0.ivprelist0), N, 1) & "invtop.iv3", 0, CONE, IvTopLn)
            End If
        Next N
        ' Invoke runs the block on the UI thread and waits for it, so the texts and colours are
        ' set before DoWork ends.
        Me.Invoke(New MethodInvoker(Sub()
        odueBox.BackColor = RGB(245, 225, 165) : dueBox.BackColor = RGB(245, 225, 165) : TotBox.BackColor = RGB(245, 225, 165)
        dueBox.Text = Format(Due(0), "c") & " " : odueBox.Text = Format(overDue(0), "c") & " " : TotBox.Text = Format(Due(0) + overDue(0), "c") & " "
        ovDueLb.Text = Ovduecnt.ToString : duecntLab.Text = Duecnt.ToString : totLb.Text = (Duecnt + Ovduecnt).ToString

        ' Later lines override earlier colours. Due above 0 makes due and total gold, overdue
        ' above 0 turns overdue and total orange-red, a negative net total turns the total green,
        ' and going over a positive credit limit turns all four boxes orange-red.
        If Due(0) > 0 Then dueBox.BackColor = Color.Gold : TotBox.BackColor = Color.Gold
        If overDue(0) > 0 Then odueBox.BackColor = Color.OrangeRed : TotBox.BackColor = Color.OrangeRed
        ' Due 100 and overdue -150 give -50, so dueBox stays gold but TotBox ends green.
        If (Due(0) + overDue(0)) < 0 Then TotBox.BackColor = Color.SpringGreen
        If CDec(Due(0) + overDue(0)) > Val(custrec0.CredLimit0) And Val(custrec0.CredLimit0) > 0 Then
            CreditBox.BackColor = Color.OrangeRed : odueBox.BackColor = Color.OrangeRed : TotBox.BackColor = Color.OrangeRed : dueBox.BackColor = Color.OrangeRed
        Else
            CreditBox.BackColor = Color.White
        End If
        ' Restores the cursor that was set to Hand when loading began.
        Cursor = Cursors.Default
        newIvPanel.BringToFront()
        End Sub))
    End Sub
End Class
