' Handles the customer list's action buttons. Each one checks that exactly one row is focused and
' highlighted, maps the row to a 1-based index into custtemparay0, and loads that customer's
' record before it branches. Each path that gets that far goes through RecentListAadd, which keeps
' the recent-customer list and its per-computer file in step. Selectbut_Click opens the
' new-invoice panel for custlisttype 1 or above 3, puts the customer onto the invoice held in
' IvTopRec0 for type 2, and opens the list form for type 3. BackgroundWorker2 sums due and overdue
' totals over every invoice prefix, and it shares custlistnum, custrecnum, Due and overDue with
' the select handler.
Partial Public Class custForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the document manager for one highlighted customer as a modal dialog with this form
    ''' hidden, then copies the customer's doc0 back into the list row.
    ''' </summary>
    Private Sub DocBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocBut.Click
        custlist.Select()
        If custlist.Items.Count < 1 Then
            Beep()
            Exit Sub
        End If
        ' Timer1 is off for the whole modal visit and is turned back on only after the dialog
        ' returns.
        Timer1.Enabled = False
        custlistindex = custlist.FocusedItem.Index
        If Not custlist.Items.Item(custlistindex).Selected Or custlist.SelectedIndices.Count > 1 Then
            MsgBox("Record is not selected or More than one was selected", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' List rows are 0-based but custtemparay0 is read from index 1, so row 0 maps to entry 1.
        custlistnum = custlistindex + 1
        custrecnum = Val(custtemparay0(custlistnum).custnum0)
        ' A row whose customer number doesn't parse gives 0 from Val and has no record to open.
        If custrecnum = 0 Then
            Beep()
            Exit Sub
        End If
        loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
        RecentListAadd()
        docmanform.listNameLabel.Text = "For " & custtemparay0(custlistnum).name0
        custlist.Focus()
        Me.Visible = False
        DocManType = 0
        docmanform.returnform = 0
        docmanform.ShowDialog()
        Me.Visible = True
        Activate()
        BringToFront()
        ' The dialog works on custrec0, so its doc0 value after the dialog is written back to this
        ' row.
        custtemparay0(custlistnum).doc0 = custrec0.doc0
        Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Puts the current customer at the top of the recent list and rewrites the list file. Record 1
    ''' is never added, because only numbers above 1 pass. Only the top entry is compared, so a
    ''' customer already lower in the list is inserted again. For example, customer 42 becomes
    ''' "00042 - " plus the name, and those first five characters are what Val reads back.
    ''' </summary>
    Public Sub RecentListAadd()
        If custrecnum > 1 Then
            If recentList.Items.Count > 0 Then
                If custrecnum <> Val(Mid(recentList.Items. _
                    Item(0).ToString, 1, 5)) Then
                    recentList.Items.Insert(0, Format(custrecnum, _
                        "00000") & " - " & custrec0.name0)
                End If
            Else
                recentList.Items.Insert(0, Format(custrecnum, _
                          "00000") & " - " & custrec0.name0)
            End If
            ' At most one entry is inserted per call, so removing index 20 keeps the list at 20
            ' entries.
            If recentList.Items.Count > 20 Then
                recentList.Items.RemoveAt(20)
            End If
            Dim lp As Integer
            For lp = 1 To recentList.Items.Count
                ' Each entry is padded with spaces, then cut to exactly 35 characters to fit the
                ' fixed record. Records are numbered from 1, so entry 0 goes to record 1.
                rcb0.recentcust0 = (recentList.Items.Item(lp - 1).ToString & Space(35)).Substring(0, 35)
                saveone("recentCust" & computer & ".bw1", 20, lp, 32, 35)
            Next lp
        End If
    End Sub


    ''' <summary>
    ''' Entry point for picking a customer; what follows depends on custlisttype.
    ''' </summary>
    Private Sub Selectbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Selectbut.Click
        If custlist.Items.Count < 1 Then
            Beep()
            Exit Sub
        End If
        Timer1.Enabled = False
        custlistindex = custlist.FocusedItem.Index
        If Not custlist.FocusedItem.Selected Then
            MsgBox("The Last Customer Clicked was not Highlighted with Focus." & Chr(13) & "Please Click and Highlight the Last Customer Even if it looks ok.", MsgBoxStyle.Critical, "Invoice list ")
            Exit Sub
        End If
        If custlist.SelectedIndices.Count > 1 Then
            MsgBox("More than one Customer was selected", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        custlistnum = custlistindex + 1

        ' allactCk follows the company setting on every pick, so a tick made for an earlier
        ' customer doesn't carry over.
        If CompSetup0.allacttotals0 = "1" Then
            checkstop = 1
            allactCk.Checked = True
            checkstop = 0
        Else
            checkstop = 1
            allactCk.Checked = False
            checkstop = 0
        End If

        custrecnum = Val(custtemparay0(custlistnum).custnum0)
        ' An unreadable number falls back to record 1 before exiting, so custrecnum is never left
        ' at 0.
        If custrecnum = 0 Then
            custrecnum = 1
            Beep()
            Exit Sub
        End If
        ' Record 1 comes from the in-memory custaray0 rather than the file. It still gets a blank
        ' contact array; New contactline(4) holds five entries, 0 to 4.
        If custrecnum = 1 Then
            custrec0 = custaray0(1)
            contactaray0.cLine0 = New contactline(4) {}
        Else
            loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
            contactaray0.cLine0 = New contactline(4) {}
            ' Contacts are read as one record of length 25 * 30 = 750 for this customer.
            loadone("ANamecont.bw1", 0, custrecnum, 13, 25 * 30)
        End If
        RecentListAadd()
        ' Types 1 and above 3 open the new-invoice panel on this form.
        If custlisttype = 1 Or custlisttype > 3 Then
            ' A retotaltags of 1 skips the panel setup for this one pass and clears itself, so
            ' only the totals below are redone.
            If retotaltags = 1 Then
                retotaltags = 0
            Else
                ' A LINK0 above 1 names another account. That record is read into the check slot
                ' and refused if it is deleted, unnamed or blank; exiting here leaves the panel
                ' closed.
                If Val(custrec0.LINK0) > 1 Then
                    loadone("Anamedata.bw3", 0, Val(custrec0.LINK0), 9, custln)
                    If UCase(Trim(CHECKcust0.name0)) = "* DELETED *" Or UCase(Trim(CHECKcust0.name0)) = "* NO NAME *" Or Trim(CHECKcust0.name0) = "" Then
                        MsgBox("The Customer you have linked to is not a valid Customer", MsgBoxStyle.Critical, "CUSTOMER LINK")
                        Exit Sub
                    End If
                    MsgBox("THIS ACCOUNT IS LINKED TO : " & Trim(custrec0.LINK0) & Chr(13) & Trim(CHECKcust0.name0) & " " & Trim(CHECKcust0.first0) & Chr(13) & Trim(CHECKcust0.contact0) & Chr(13) & Trim(CHECKcust0.add0) & Chr(13) & Trim(CHECKcust0.city0) & " " & Trim(CHECKcust0.post0), MsgBoxStyle.Information, "NOW LINKED")
                End If
                loadone("ANameMemo.bw1", 0, custrecnum, 11, 256)
                ' Only memos that begin with "*" pop up on selection.
                If Mid(memo0.TextMemo0, 1, 1) = "*" Then MsgBox(memo0.TextMemo0, MsgBoxStyle.OkOnly, "Customers Memo")
                DatePicker.Value = Date.Now
                newIvPanel.Visible = True
                listPanel.Enabled = False
                toppanel.Enabled = False
                custlist.Enabled = False
                jobLabel.Text = Trim(AllSetup0.InvjobName0)
                orderLabel.Text = Trim(AllSetup0.InvOrderName0)
                Code1Label.Text = Trim(AllSetup0.InvCodeName0)
                Spare1Label.Text = Trim(AllSetup0.InvSpareName0)
                bookbox.Text = CompSetup0.ivprelist0
                hrBox.Text = Format(Hour(Now), "00")
                ' Minutes are rounded down to the ten; for example, 14:47 gives "14" and "40".
                minBox.Text = Mid(Format(Minute(Now), "00"), 1, 1) & "0"
                jobbox.Text = ""
                OrderBox.Text = ""
                Spare1Box.Text = Trim(custrec0.spare10) & RTrim(custrec0.spare20)
                code1Box.Text = Trim(custrec0.code0)
                ' Record 1 always shows a credit limit of 0.
                If custrecnum > 1 Then
                    CreditBox.Text = custrec0.CredLimit0 & " "
                Else
                    CreditBox.Text = "0 "
                End If
                ' An ActToPay0 of "1" locks the salesman to the customer's ccat0, a 1-based
                ' choice, so "3" selects index 2. Without a ccat0, or when not locked, the user's
                ' own number is used, forced to "01" if below 1.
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

                If Val(CompSetup0.lastcontact0) = 1 Then
                    lastContactCk.Checked = True
                Else
                    lastContactCk.Checked = False
                End If

                If Val(CompSetup0.lastservice0) = 1 Then
                    LastServiceCk.Checked = True
                Else
                    LastServiceCk.Checked = False
                End If

                If Val(CompSetup0.AskPdaSend0) = 1 Then
                    PDACk.Checked = True
                Else
                    PDACk.Checked = False
                End If

            End If
            ' Ticking the totals or all-accounts box, or a new pick, while the last totals still
            ' load waits for them, as the worker can't start twice and would write over these boxes.
            Do While BackgroundWorker2.IsBusy
                Application.DoEvents()
            Loop
            ' Totals load only when the company shows them or the customer has a credit limit;
            ' otherwise the boxes read "Disabled".
            If Val(CompSetup0.ShowDueTotals0) = 1 Or Val(custrec0.CredLimit0) > 0 Then
                dueBox.BackColor = Color.Lime
                odueBox.BackColor = Color.Lime
                TotBox.BackColor = Color.Lime
                dueBox.Text = "Loading"
                odueBox.Text = "Loading"
                TotBox.Text = "Loading"
                ' Trim removes only spaces, so a field filled with Chr(0) passes the first test
                ' and is caught by Asc. OrElse keeps Asc from running on an empty string. The
                ' prefix list falls back to the single prefix, then to "A".
                If Trim(CompSetup0.ivprelist0) = "" OrElse Asc(CompSetup0.ivprelist0) = 0 Then
                    CompSetup0.ivprelist0 = CompSetup0.ivprefix0
                End If
                If Trim(CompSetup0.ivprelist0) = "" OrElse Asc(CompSetup0.ivprelist0) = 0 Then
                    CompSetup0.ivprelist0 = "A"
                    CompSetup0.ivprefix0 = "A"
                End If
                Me.Cursor = Cursors.Hand
                checkstop = 1
                TotalsCk.Checked = True
                checkstop = 0
                CheckForIllegalCrossThreadCalls = False
                ' The boxes stay at "Loading" until the worker's results are written on the UI
                ' thread.
                BackgroundWorker2.RunWorkerAsync(2000)
            Else
                checkstop = 1
                TotalsCk.Checked = False
                checkstop = 0
                dueBox.BackColor = RGB(245, 225, 165)
                odueBox.BackColor = RGB(245, 225, 165)
                TotBox.BackColor = RGB(245, 225, 165)
                dueBox.Text = "Disabled"
                odueBox.Text = "Disabled"
                TotBox.Text = "Disabled"
            End If
            jobbox.Select()
            Exit Sub
        End If

        ' Type 2 puts the chosen customer onto the invoice already held in IvTopRec0 and then
        ' opens InvTopForm.
        If custlisttype = 2 Then
            Dim resp As String
            ' Credit is checked only for statuses N, L, B or J with a positive limit. An empty
            ' Stat0 also matches, because InStr with an empty search string returns 1.
            If InStr("NLBJ", IvTopRec0.Stat0) > 0 And Val(custrec0.CredLimit0) > 0 Then
                TotBox.Text = "Loading"
                CheckForIllegalCrossThreadCalls = False
                BackgroundWorker2.RunWorkerAsync(2000)
                ' The worker sets TotBox through Invoke on this thread, which can run only while a
                ' message loop turns. Each modal MsgBox provides one, and the text is checked
                ' again after it closes.
                Do While TotBox.Text = "Loading"
                    MsgBox("Credit Limit checking is being done ! ", MsgBoxStyle.Information, "Please Wait")
                Loop
                ' For example, a limit of 1000 with 600 due and 500 overdue gives 1100, which
                ' needs the typed YES. The input is upper-cased, so any case works.
                If (Due(0) + overDue(0)) > Val(custrec0.CredLimit0) And Val(custrec0.CredLimit0) > 0 Then
                    resp = UCase(InputBox("This Customer has gone over their Credit Limit !" & Chr(13) & "If you have Permission to Exceed Limit!" & Chr(13) & "Type the word Yes ", "Danger"))
                    If resp <> "YES" Then
                        Call ExitNewBut_Click(sender, e)
                        Exit Sub
                    End If
                    ' A nonzero pincredlimit0 also asks for the bypass pin. PasswordForm opens
                    ' with password = 13, and a value of 0 afterwards counts as refusal and backs
                    ' out through ExitNewBut_Click.
                    If Val(Trim(pinSetup0.pincredlimit0)) <> 0 Then
                        PasswordForm.Label2.Text = "Credit Limit Bypass Pin"
                        password = 13
                        PasswordForm.ShowDialog()
                        Activate()
                        BringToFront()
                        If password = 0 Then
                            Call ExitNewBut_Click(sender, e)
                            Exit Sub
                        End If
                    End If
                End If
            End If
            IvTopRec0.printStat0 = "0"
            ' The date change is offered only when the account changes, with No as the default
            ' button. The date is stored as year, month and day run together.
            If Val(IvTopRec0.Actnum0) <> custrecnum Then
                If MsgBox(" Do You wish to set the Creation Date to todays date?" & Chr(13) & Chr(13) _
                      & "ALSO: Please Check " & Trim(AllSetup0.InvOrderName0) & " and " & Trim(AllSetup0.InvjobName0) & " Fields", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Change Creation Date") = MsgBoxResult.Yes Then
                    IvTopRec0.crdate0 = dateyear0 & datemonth0 & dateday0
                End If
            End If
            ' Customer fields are copied onto the invoice header; term0 is forced to two digits,
            ' so a term of 7 becomes "07".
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
            IvTopRec0.term0 = Format(Val(custrec0.term0), "00")
            IvTopRec0.rate0 = custrec0.rate0
            IvTopRec0.md0 = custrec0.md0
            IvTopRec0.taxnum0 = custrec0.taxnum0
            ' The customer record is read again just before it is stamped and saved, so the save
            ' writes the file's current record plus the last contact and service fields.
            loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
            If lastContactCk.Checked = True Then custrec0.credact0 = dateday0 & "-" & datemonth0 & "-" & dateyear0
            If LastServiceCk.Checked = True Then
                ' Last service records the invoice as Pre followed by InvNumber, dated
                ' day-month-year.
                custrec0.lastinv0 = Pre & InvNumber.ToString
                custrec0.lastdate0 = dateday0 & "-" & datemonth0 & "-" & dateyear0
            End If
            saveone("Anamedata.bw3", 0, custrecnum, 10, custln)
            InvTopForm.Show()
            Me.Hide()
        End If
        If custlisttype = 3 Then
            listForm.Show()
            Me.Hide()
        End If


    End Sub

    ''' <summary>
    ''' Runs on the worker thread and passes its writes to the form's controls to the UI thread
    ''' through Invoke.
    ''' </summary>
    Private Sub BackgroundWorker2_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        Dim lp As Integer
        Dim anum As Integer
        Dim worker As System.ComponentModel.BackgroundWorker = CType(sender, System.ComponentModel.BackgroundWorker)
        ' Totals and counts are zeroed before any file is read, so each run starts from nothing.
        overDue(0) = 0
        Due(0) = 0
        Ovduecnt = 0
        Duecnt = 0
        ' With all-account totals on and a link present, the linked account is totalled instead of
        ' this one. If either value is zero, the row's own number is used.
        If Val(CompSetup0.allacttotals0) = 0 Or Val(custtemparay0(custlistnum).LINK0) = 0 Then
            anum = Val(custtemparay0(custlistnum).custnum0)
        Else
            anum = Val(custtemparay0(custlistnum).LINK0)
        End If
        custrecnum = Val(custtemparay0(custlistnum).custnum0)
        ' Each character of ivprelist0 is one invoice prefix; "AB" reads Ainvtop.iv3 and then
        ' Binvtop.iv3 under NetPath. A missing file is skipped.
        For lp = 1 To Len(Trim(CompSetup0.ivprelist0))
            Dim fi As New System.IO.FileInfo(NetPath & Mid(Trim(CompSetup0.ivprelist0), lp, 1) & "invtop.iv3")
            If fi.Exists Then
                fi = Nothing
                LOADInvDueTotals(Mid(Trim(CompSetup0.ivprelist0), lp, 1) & "invtop.iv3", 0, anum, IvTopLn)
            Else
                fi = Nothing
            End If
        Next lp
        Me.Invoke(New MethodInvoker(Sub()
        ' Colours start from tan and are overridden in order: gold for anything due, orange-red
        ' for anything overdue, spring green for a negative total, and orange-red everywhere when
        ' the sum passes a positive credit limit. For example, 300 due with nothing overdue and no
        ' limit gives gold due and total boxes, while 300 plus 800 against a 1000 limit turns all
        ' four boxes red.
        odueBox.BackColor = RGB(245, 225, 165)
        dueBox.BackColor = RGB(245, 225, 165)
        TotBox.BackColor = RGB(245, 225, 165)
        dueBox.Text = Format(Due(0), "c") & " "
        odueBox.Text = Format(overDue(0), "c") & " "
        TotBox.Text = Format((Due(0) + overDue(0)), "c") & " "
        Me.ovDueLb.Text = Ovduecnt.ToString       'Label for totals over due
        Me.duecntLab.Text = Duecnt.ToString       'Label for totals due
        Me.totLb.Text = (Duecnt + Ovduecnt).ToString      'Label for totals 
        If Due(0) > 0 Then
            dueBox.BackColor = Color.Gold
            TotBox.BackColor = Color.Gold
        End If
        If overDue(0) > 0 Then
            odueBox.BackColor = Color.OrangeRed
            TotBox.BackColor = Color.OrangeRed
        End If
        If (Due(0) + overDue(0)) < 0 Then
            TotBox.BackColor = Color.SpringGreen
        End If
        If (Due(0) + overDue(0)) > Val(custrec0.CredLimit0) And Val(custrec0.CredLimit0) > 0 Then
            CreditBox.BackColor = Color.OrangeRed
            odueBox.BackColor = Color.OrangeRed
            TotBox.BackColor = Color.OrangeRed
            dueBox.BackColor = Color.OrangeRed
        Else
            CreditBox.BackColor = Color.White
        End If
        Me.Cursor = Cursors.Default
        newIvPanel.BringToFront()
        End Sub))
    End Sub

    ''' <summary>
    ''' Opens the invoice list for this account with every filter ticked and the other panels
    ''' disabled, leaving the find box to drive the search.
    ''' </summary>
    Private Sub listbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listbut.Click
        custlist.Select()
        If custlist.Items.Count < 1 Then
            Beep()
            Exit Sub
        End If
        custlistindex = custlist.FocusedItem.Index
        If Not custlist.Items.Item(custlistindex).Selected Or custlist.SelectedIndices.Count > 1 Then
            MsgBox("Record is not selected or More than one was selected", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        custlistnum = custlistindex + 1
        custrecnum = Val(custtemparay0(custlistnum).custnum0)
        If custrecnum = 0 Then
            custrecnum = 1
            Beep()
            Exit Sub
        End If
        loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
        RecentListAadd()
        listreturn = 2
        listForm.Show()
        listForm.FindTopLabel.Text = "List Invoices For Account " & custrecnum.ToString
        toptext = "Found Invoices For Account " & custrecnum.ToString
        listForm.newIvListPanel.Visible = True
        listForm.PayAllCk.Checked = True
        listForm.FormAllCk.Checked = True
        listForm.StaffAllCk.Checked = True
        listForm.findBox.Text = ""
        listForm.listPanel.Enabled = False
        listForm.totalPanel.Enabled = False
        listForm.toppanel.Enabled = False
        listForm.Listall.Enabled = False
        listForm.LoadingLabel.Visible = False
        ' Uses the same prefix fallback as the select path, so the list form has at least one
        ' prefix to read.
        If Trim(CompSetup0.ivprelist0) = "" OrElse Asc(CompSetup0.ivprelist0) = 0 Then
            CompSetup0.ivprelist0 = CompSetup0.ivprefix0
        End If
        If Trim(CompSetup0.ivprelist0) = "" OrElse Asc(CompSetup0.ivprelist0) = 0 Then
            CompSetup0.ivprelist0 = "A"
            CompSetup0.ivprefix0 = "A"
        End If
        listForm.findBox.Select()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Unlike the other buttons, this one checks first for a missing focused item.
    ''' </summary>
    Private Sub Emailbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Emailbut.Click
        If custlist.Items.Count < 1 Then
            Beep()
            Exit Sub
        End If
        If custlist.FocusedItem Is Nothing Then
            Beep()
            Exit Sub
        End If
        custlistindex = custlist.FocusedItem.Index
        If Not custlist.FocusedItem.Selected Then
            MsgBox("The Last Customer Clicked was not Highlighted with Focus." & Chr(13) & "Please Click and Highlight the Last Customer Even if it looks ok.", MsgBoxStyle.Critical, "Invoice list ")
            Exit Sub
        End If
        If custlist.SelectedIndices.Count > 1 Then
            MsgBox("More than one Customer was selected" & Chr(13) & "Use Phone book to bulk email more than one contact.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        custlistnum = custlistindex + 1
        custrecnum = Val(custtemparay0(custlistnum).custnum0)
        ' An unreadable customer number falls back to record 1 and carries on instead of exiting;
        ' record 1 then stays out of the recent list.
        If custrecnum = 0 Then
            custrecnum = 1
        End If
        loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
        RecentListAadd()
        EmailCust()
        custlist.Select()
    End Sub


End Class
