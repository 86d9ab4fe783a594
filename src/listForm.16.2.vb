' Runs the invoice list window. Each row of the Listall list view maps to the shared array IvAray0
' at row index plus one, and every action reads the focused or selected rows through that offset.
' Single-invoice actions load the chosen record, hand off to the invoice or pay forms, then hide
' this form. Paying marks the focused invoice's header as locked on disk and builds ivpayaray0
' with a combined summary in slot 0 before showing Payform. After Payform closes it clears the
' lock and reloads the rows. The quick-filter buttons set the check boxes and then call the other
' filter handlers in a fixed order to rebuild the list.
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    Private Sub EnteredBkCk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EnteredBkCk.Click
        ' A blank list prefix, or one whose first character is code 0, falls back to the invoice
        ' prefix. The Trim test runs first, so Asc is never given an empty string.
        If Trim(CompSetup0.ivprelist0) = "" OrElse Asc(CompSetup0.ivprelist0) = 0 Then CompSetup0.ivprelist0 = CompSetup0.ivprefix0
        ' If the invoice prefix is empty too, both prefixes become "A", so the book box always has
        ' a value.
        If Trim(CompSetup0.ivprelist0) = "" OrElse Asc(CompSetup0.ivprelist0) = 0 Then CompSetup0.ivprelist0 = "A" : CompSetup0.ivprefix0 = "A"

        bookBox.Text = CompSetup0.ivprelist0
        BookAllCk.Checked = False
        CurrentBkCk.Checked = False
        EnteredBkCk.Checked = True
        bookBox.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer acts as a one-shot delay after a key release. Disabling it first means each
        ' key-up produces a single refresh of the contact boxes.
        Timer1.Enabled = False
        ' Rows are 0-based and IvAray0 entries are 1-based, so row 0 reads IvAray0(1).
        If IvArayEndi > 0 AndAlso Listall.FocusedItem IsNot Nothing Then
            listallindex = Listall.FocusedItem.Index
            Mobbox.Text = Trim(IvAray0(listallindex + 1).MOB0)
            PHBox.Text = Trim(IvAray0(listallindex + 1).ph0)
        End If

    End Sub

    Private Sub Listall_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Listall.KeyUp

        Timer1.Enabled = True
    End Sub

    Private Sub showbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles showbut.Click

        Listall.Select()
        ' The checks run in order: empty list, nothing selected, several rows selected, then focus
        ' on an unselected row. Only a single focused and selected row reaches the load.
        If Listall.Items.Count = 0 Then
            MsgBox("No Items In List ", vbCritical, "Invoice list ")
            Exit Sub
        ElseIf Listall.SelectedIndices.Count = 0 Then
            MsgBox("A Record Was Not Selected", vbCritical, "Invoice list ")
            Exit Sub
        ElseIf Listall.SelectedIndices.Count > 1 Then
            MsgBox("More then one Invoice was Highlighted please reselect!", vbCritical, "Invoice list ")
            Exit Sub
        ElseIf Listall.FocusedItem.Selected = False Then
            MsgBox("The Last Invoice clicked was not Highlighted with focus." + vbCr + "Please Click and Highlight the Last Invoice Even if it looks ok.", vbCritical, "Invoice list ")
        Else
            listallindex = Listall.FocusedItem.Index
            listallnum = listallindex + 1

            ' The record number is stored as text, so Val turns it into the invoice number. It and
            ' the book prefix together identify the invoice on disk.
            InvNumber = Val(IvAray0(listallnum).recordnum0)
            Pre = IvAray0(listallnum).IPre0

            loadInvoice(Pre, InvNumber)

            ' invreturn = 1 is set before InvTopForm is shown, so that form can tell it was opened
            ' from this list.
            invreturn = 1
            InvTopForm.Show()
            Me.Hide()

        End If

    End Sub

    Private Sub bookBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles findBox.KeyDown, bookBox.KeyDown
        ' Enter and Down move focus forward, and Up moves it back. Suppressing the key press keeps
        ' the key from reaching the text box.
        If e.KeyData = Windows.Forms.Keys.Enter Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If

        If e.KeyData = Windows.Forms.Keys.Up Then
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If

    End Sub

    Private Sub findBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles findBox.Leave
        ' Only searches longer than one non-blank character are remembered for autocomplete.
        If Len(Trim(findBox.Text)) > 1 Then
            findBox.AutoCompleteCustomSource.Add(findBox.Text)
        End If


    End Sub

    Private Sub newIvBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles newIvBut.Click
        Listall.Select()

        ' A new invoice always goes into the current book prefix, not the book of the selected
        ' row.
        Pre = Trim(CompSetup0.ivprefix0)
        ' Calls the invoice form's add handler directly, as if its button had been clicked.
        InvForm.addbut_Click(sender, e)
        Me.Hide()

    End Sub

    Private Sub copyIvBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles copyIvBut.Click

        Listall.Select()
        ' Pre holds the current book prefix. The copy is written into this book, while the source
        ' is read from its own book via Pre0.
        Pre = CompSetup0.ivprefix0

        If Listall.Items.Count = 0 Then
            MsgBox("No Items In List ", vbCritical, "Invoice list ")
            Exit Sub
        ElseIf Listall.SelectedIndices.Count = 0 Then
            MsgBox("A Reccord Was Not Selected", vbCritical, "Invoice list ")
            Exit Sub
        ElseIf Listall.SelectedIndices.Count > 1 Then
            MsgBox("More then one Invoice was Highlighted please reselect!", vbCritical, "Invoice list ")
            Exit Sub
        ElseIf Listall.FocusedItem.Selected = False Then
            MsgBox("The Last Invoice clicked was not Highlighted with focus." + vbCr + "Please Click and Highlight the Last Invoice Even if it looks ok.", vbCritical, "Invoice list ")
        Else
            listallindex = Listall.FocusedItem.Index
            listallnum = listallindex + 1

            Dim I10 As Integer = Val(IvAray0(listallnum).recordnum0)
            Dim Pre0 As String = IvAray0(listallnum).IPre0
            loadInvoice(Pre0, I10)

            ' Looks for a free slot in the current book's header file and returns it in InvNumber.
            ' An InvNumber of 0 means no free slot was found.
            rwmod.FindEmptyInvoice(Pre & "invtop.iv3", 0, InvNumber, IvTopLn)
            If InvNumber = 0 Then
                MsgBox("Invoice max size is set to " + AllSetup0.InvPerBook0 + vbCr + "And Invoice book " + Pre + " is Full!" + vbCr + "Please change Book Prefix first.", MsgBoxStyle.Critical)
                Exit Sub
            End If

            ' Resets the loaded header so the copy starts as a new, unsent, unprinted, unpaid and
            ' unlocked quote dated today, with no second page.
            IvTopRec0.Page2recnum0 = "0"
            IvTopRec0.Stat0 = "Q" 'by default new copied invoice are a quote
            IvTopRec0.IPre0 = Pre
            IvTopRec0.IDay0 = dateday0
            IvTopRec0.IMonth0 = datemonth0
            IvTopRec0.IYear0 = dateyear0
            ' The creation date is the year, month and day strings joined in that order.
            IvTopRec0.crdate0 = dateyear0 + datemonth0 + dateday0
            IvTopRec0.sentEmail0 = "0"
            IvTopRec0.printStat0 = "0"
            IvTopRec0.PartPaid0 = "0"
            IvTopRec0.locktag0 = "0"
            ' Saved under the newly found number, so the source invoice stays unchanged.
            saveInvoice(Pre, InvNumber)
            ' newinvtag and invreturn tell InvTopForm it is showing a freshly created invoice
            ' reached from the list.
            newinvtag = 1
            invreturn = 1
            InvTopForm.Show()
            Me.Hide()

        End If


    End Sub

    Private Sub PayAllCk_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles salesCombo.MouseEnter, IvCk.MouseEnter, PayAllCk.MouseEnter, FormAllCk.MouseEnter, PaidCk.MouseEnter, NotPaidCk.MouseEnter, EstCk.MouseEnter, QuoteCk.MouseEnter, BorderCk.MouseEnter, JobCk.MouseEnter, HireCk.MouseEnter, LaybuyCk.MouseEnter, BookAllCk.MouseEnter, StaffAllCk.MouseEnter, EnteredBkCk.MouseEnter, CurrentBkCk.MouseEnter, Paidchk.MouseEnter
        ' Each hovered control's Tag text doubles as its help line.
        helpbox.Text = sender.tag
    End Sub

    Private Sub PayBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PayBut.Click
        Dim LinkAccount As Integer
        Dim Linked As Integer
        Linked = 0

        Listall.Select()
        ' There is no check for more than one selection, because several invoices may be paid
        ' together.
        If Listall.Items.Count = 0 Then
            MsgBox("No Items In List ", vbCritical, "Invoice list ")
            Exit Sub
        ElseIf Listall.SelectedIndices.Count = 0 Then
            MsgBox("A Reccord Was Not Selected", vbCritical, "Invoice list ")
            Exit Sub
        ElseIf Listall.FocusedItem.Selected = False Then
            MsgBox("The Last Invoice clicked was not Highlighted." + vbCr + "Please Click and Highlight the Last Invoice Even if it looks ok.", vbCritical, "Invoice list ")
        Else
            listallindex = Listall.FocusedItem.Index
            listallnum = listallindex + 1

            InvNumber = Val(IvAray0(listallnum).recordnum0)
            Pre = IvAray0(listallnum).IPre0
            ' The focused row sets the customer. Its account number and, if non-zero, its linked
            ' account are the only accounts allowed in this payment.
            LinkAccount = Val(IvAray0(listallnum).LinkedActnum0)
            If LinkAccount > 0 Then Linked = LinkAccount
            custrecnum = Val(IvAray0(listallnum).Actnum0)


            ' A row passes if either its account or its linked account equals the focused account.
            ' Otherwise it passes only on a match with a non-zero linked account. For example,
            ' with focused account 12 and linked 0, a row with accounts 30 and 0 matches Linked =
            ' 0 and is rejected.
            For Each J In Listall.SelectedIndices
                If Val(IvAray0(J + 1).Actnum0) = custrecnum Or Val(IvAray0(J + 1).LinkedActnum0) = custrecnum Then
                ElseIf Val(IvAray0(J + 1).Actnum0) = Linked Or Val(IvAray0(J + 1).LinkedActnum0) = Linked Then
                    If Linked = 0 Then
                        MsgBox("Not All Invoices Selected have the same Account or Linked Account Number." + vbCr + "Please Reselect for One Customer Only.", vbCritical, "Pay Invoice")
                        Exit Sub
                    End If
                Else
                    MsgBox("Not All Invoices Selected have the same Account or Linked Account Number." + vbCr + "Please Reselect for One Customer Only.", vbCritical, "Pay Invoice")
                    Exit Sub
                End If

                ' Statuses P, E, Q, B and J cannot be paid. InStr also returns a match for an
                ' empty status, so a blank status is rejected too.
                If InStr("PEQBJ", IvAray0(J + 1).Stat0) > 0 Then
                    MsgBox("Invoice Status must be [Invoice] [Lay By] or [Hire] to Pay or Part Pay." + vbCr + "Note: to Part Pay a Job Card change to Invoice then back to Job Card.", vbCritical, "Pay Invoice")
                    Exit Sub
                End If

                ' The outstanding amount is total minus part paid. A row with total 50 and part
                ' paid 50 gives 0 and stops the payment.
                If Val(IvAray0(J + 1).invTotal0) - Val(IvAray0(J + 1).PartPaid0) = 0 Then
                    MsgBox("Zero Total Invoices can not be paid to ledger. " + vbCr + "If Need be Manually change to Paid", vbCritical, "Pay Invoice")
                    Exit Sub
                End If

                If IvAray0(J + 1).locktag0 = "1" Then
                    If MsgBox("Invoice is open please check no one has it open?", MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, "Pay Invoice") = MsgBoxResult.Cancel Then Exit Sub
                End If

            Next

            ' Reloads the focused invoice's header from disk, because the lock flag in the array
            ' may be stale.
            rwmod.loadone(Pre + "invtop.iv3", InvEndi, InvNumber, 20, IvTopLn)

            If IvTopRec0.locktag0 = "1" Then
                If MsgBox("This Invoice is tagged as being edited by another user." + vbCr + "Please check, if not press Yes to override tag.", MsgBoxStyle.Exclamation _
                          + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Networking Warning") = MsgBoxResult.No Then Exit Sub

                ' Overriding another user's lock needs both a Yes and typing OK in any letter
                ' case.
                If UCase(InputBox("Type in the Word 'OK' to Enter Network Locked Invoice", " Network Locked Invoice")) <> "OK" Then Exit Sub

                rwmod.loadone(Pre + "invtop.iv3", InvEndi, InvNumber, 20, IvTopLn)

            End If


            ' A hire invoice in a numeric book prefix gets its hire tag set before it is saved.
            If Val(Pre) > 0 And IvTopRec0.Stat0 = "H" Then IvTopRec0.hiretag0 = "H"
            ' The focused header is saved with the lock flag set. The list and the timer are
            ' disabled so the selection cannot change while paying.
            IvTopRec0.locktag0 = "1"
            rwmod.saveone(Pre + "invtop.iv3", InvEndi, InvNumber, 20, IvTopLn)
            Listall.Enabled = False
            Timer1.Enabled = False


            'pay not paid get started from here

            ReDim ivpayaray0(Listall.SelectedIndices.Count + 1)
            ' Slot 0 holds the combined record. Slots 1 to Paycount receive each selected
            ' invoice's header, read fresh from disk.
            Paycount = 0
            resync = 0

            ivpayaray0(0) = IvTopRec0
            Dim tAccum As Decimal
            Dim tPaid As Decimal
            Dim tGST As Decimal
            Dim StgPre As String
            Dim StgI10 As Integer

            tAccum = 0
            tPaid = 0
            tGST = 0

            For Each J In Listall.SelectedIndices
                Paycount = Paycount + 1

                StgPre = IvAray0(J + 1).IPre0
                StgI10 = Val(IvAray0(J + 1).recordnum0)

                rwmod.loadone(StgPre + "invtop.iv3", InvEndi, StgI10, 20, IvTopLn)

                ivpayaray0(Paycount) = IvTopRec0

                ' tAccum sums the outstanding amounts, tPaid sums the tax totals, and tGST sums
                ' the gross totals. For totals 100 and 50 with part paid 20 and 0, tAccum = 130
                ' and tGST = 150.
                tAccum = tAccum + CDec(Val(IvAray0(J + 1).invTotal0) - Val(IvAray0(J + 1).PartPaid0))
                tPaid = tPaid + CDec(Val(IvAray0(J + 1).invtaxtot0))
                tGST = tGST + CDec(Val(IvAray0(J + 1).invTotal0))

                ' If any selected row has a mobile status of Done, the user is asked once whether
                ' to re-sync.
                If Trim(IvAray0(J + 1).pda0) = "Done" Then resync = 2
            Next

            If resync = 2 Then
                If MsgBox("Do you wish to Re-Sync all the mobile Paid Invoice to the Mobile Device", vbYesNo, "Re-Sync") = vbYes Then
                    resync = 1
                Else
                    resync = 0
                End If
            End If

            'put the last loaded invoice back in the system so as to have backstop if
            'loaded when paying.
            rwmod.loadone(Pre + "invtop.iv3", InvEndi, InvNumber, 20, IvTopLn)

            ' Slot 0 becomes the combined invoice. Its total is the sum of outstanding amounts,
            ' its part paid is reset, and its tax comes from GettaxonsubF applied to the three
            ' sums.
            ivpayaray0(0).invTotal0 = Format(tAccum, "0.00##")
            ivpayaray0(0).PartPaid0 = "0 "
            ivpayaray0(0).invtaxtot0 = Trim(Format(GettaxonsubF(tAccum, tGST, tPaid), "#0000000.00##"))
            Payform.multbut.Enabled = True
            Payform.accrualLabel.Visible = False
            Payform.okbut.Enabled = True

            ' In accrual mode the single OK button is disabled. The check on Paycount = 1 runs
            ' after it, so one invoice always gets OK back and loses the multiple-pay button.
            If AllSetup0.gstaccrual0 = "1" Then
                Payform.okbut.Enabled = False
                Payform.multbut.Enabled = True
                Payform.accrualLabel.Visible = True
            End If

            If Paycount = 1 Then
                Payform.multbut.Enabled = False
                Payform.okbut.Enabled = True
                Payform.accrualLabel.Visible = False
            End If

            If Paycount > 1 Then
                I = 0
                For I = 1 To Paycount
                    ' Builds a space-separated list of prefix-plus-number labels for the selected
                    ' invoices, such as "A12 A15".
                    invoicenums = Trim(invoicenums) + " " + ivpayaray0(I).IPre0 + Val(ivpayaray0(I).recordnum0).ToString
                Next
            End If

            Payform.ShowDialog()
            ' Payform's controls are restored to their default state, so the next opening starts
            ' from the same settings.
            Payform.okbut.Enabled = True
            Payform.accrualLabel.Visible = False
            Payform.multbut.Enabled = True

            ' Reloads the focused header and saves it with the lock cleared, whatever happened in
            ' Payform.
            rwmod.loadone(Pre + "invtop.iv3", InvEndi, InvNumber, 20, IvTopLn)
            IvTopRec0.locktag0 = "0"
            rwmod.saveone(Pre + "invtop.iv3", InvEndi, InvNumber, 20, IvTopLn)
            For Each J In Listall.SelectedIndices

                ' Refreshes each selected row from disk but keeps its array record number. This
                ' loop leaves Pre and InvNumber pointing at the last selected invoice.
                InvNumber = Val(IvAray0(J + 1).recordnum0)
                Pre = IvAray0(J + 1).IPre0
                rwmod.loadone(Pre + "invtop.iv3", InvEndi, InvNumber, 20, IvTopLn)
                Rub = IvAray0(J + 1).ArayRecNum0
                IvAray0(J + 1) = IvTopRec0
                IvAray0(J + 1).ArayRecNum0 = Rub

            Next

            Listall.Enabled = True
            resetlistall()
            Activate()
            BringToFront()
        End If


    End Sub

    ''' <summary>
    ''' Keeps only characters with codes 48 to 57. For example, "(09) 123-45" becomes "0912345", and
    ''' an empty input gives "".
    ''' </summary>
    Function xmlnumber(ByVal rubtext As String) As String 'removes all none numeric characters from a string
        Dim temptext As String = ""
        For d = 1 To Len(rubtext)
            If Asc(Mid(rubtext, d, 1)) < 48 Or Asc(Mid(rubtext, d, 1)) > 57 Then Continue For
            temptext = temptext + Mid(rubtext, d, 1)
        Next
        xmlnumber = temptext
    End Function

    Function xmlclean(rubtext As String) As String 'removes all control characters from a string that would corrupt XML data file
        ' The scan runs only if one of the five characters is present. Each character is swapped
        ' in place, so the length never changes. For example, "A&B<1>" becomes "A+B 1 ".
        If InStr(rubtext, "&") > 0 Or InStr(rubtext, "<") > 0 Or InStr(rubtext, ">") > 0 Or InStr(rubtext, Chr(34)) > 0 Or InStr(rubtext, "*") > 0 Then
            For k = 1 To Len(rubtext)
                If Mid(rubtext, k, 1) = "*" Then Mid(rubtext, k, 1) = " "
                If Mid(rubtext, k, 1) = "&" Then Mid(rubtext, k, 1) = "+"
                If Mid(rubtext, k, 1) = ">" Then Mid(rubtext, k, 1) = " "
                If Mid(rubtext, k, 1) = "<" Then Mid(rubtext, k, 1) = " "
                If Mid(rubtext, k, 1) = Chr(34) Then Mid(rubtext, k, 1) = " "
            Next
        End If

        xmlclean = rubtext
    End Function

    Private Sub PHBox_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PHBox.MouseDoubleClick, Mobbox.MouseDoubleClick

        ' Dials the text of whichever box was double-clicked, phone or mobile, using the
        ' configured port and baud rate.
        DialComPort(Trim(pinSetup0.PhComPort0), Trim(pinSetup0.PhBaudRate0), sender.text)

    End Sub

    Private Sub bookBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles bookBox.Leave
        ' Upper-cases the entry and keeps only A to Z and 0 to 9. For example, " ab-1 " becomes
        ' "AB1", which is also stored in agebooks.
        agebooks = UCase(Trim(bookBox.Text))
        Dim NewPre0 As String = ""
        For I = 1 To Len(agebooks)
            If InStr("ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789", Mid(agebooks, I, 1)) > 0 Then NewPre0 = NewPre0 + Mid(agebooks, I, 1)
        Next
        agebooks = NewPre0
        bookBox.Text = agebooks

        ' The prefix is stored with a trailing space, and record 1 of this computer's setup file
        ' is written straight away.
        CompSetup0.ivprelist0 = agebooks & " "
        rwmod.saveone("InvSetup" + computer + ".fil", 0, 1, 7, compsetupln)

    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        findBox.Text = "" 'resets the search box to blank so it will not conflict with other filters.

    End Sub

    Private Sub savebookBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles savebookBut.Click
        ' Maps the book filter choice to the codes "0", "1" and "2". If none is checked, the
        ' stored code stays as it was.
        If BookAllCk.Checked = True Then CompSetup0.listbooktype0 = "0"
        If CurrentBkCk.Checked = True Then CompSetup0.listbooktype0 = "1"
        If EnteredBkCk.Checked = True Then CompSetup0.listbooktype0 = "2"

        rwmod.saveone("InvSetup" + computer + ".fil", 0, 1, 7, compsetupln)
    End Sub

    Private Sub QHireBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles QHireBut.Click

        ' The heading text gets the filter name appended.
        toptext = toptext + " As Hire"
        findBox.Text = ""
        StaffAllCk.Checked = True
        ' Setting the all-forms box checked and then unchecked makes it always pass through a real
        ' change to unchecked, so only the type box checked next stays selected.
        FormAllCk.CheckState = CheckState.Checked
        FormAllCk.Checked = False
        HireCk.Checked = True
        ' The paid filter is applied before OkTopBut_Click rebuilds the list. The all-forms and
        ' all-payments boxes are restored only after that rebuild, with DoEvents letting pending
        ' messages run first.
        NotPaidCk_Click(Nothing, Nothing)
        OkTopBut_Click(Nothing, Nothing)
        Application.DoEvents()
        FormAllCk.CheckState = CheckState.Checked
        PayAllCk_Click(Nothing, Nothing)


    End Sub

    Private Sub QBackordBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles QBackordBut.Click
        toptext = toptext + " As Backorder"
        findBox.Text = ""
        StaffAllCk.Checked = True
        FormAllCk.CheckState = CheckState.Checked
        FormAllCk.Checked = False
        BorderCk.Checked = True
        NotPaidCk_Click(Nothing, Nothing)
        OkTopBut_Click(Nothing, Nothing)
        Application.DoEvents()
        FormAllCk.CheckState = CheckState.Checked
        PayAllCk_Click(Nothing, Nothing)
    End Sub

    Private Sub QQuoteBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles QQuoteBut.Click
        toptext = toptext + " As Quote or Estimate"
        findBox.Text = ""
        StaffAllCk.Checked = True
        FormAllCk.CheckState = CheckState.Checked
        FormAllCk.Checked = False
        QuoteCk.Checked = True
        EstCk.Checked = True
        NotPaidCk_Click(Nothing, Nothing)
        OkTopBut_Click(Nothing, Nothing)
        Application.DoEvents()
        FormAllCk.CheckState = CheckState.Checked
        PayAllCk_Click(Nothing, Nothing)
    End Sub

    Private Sub QJobsBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles QJobsBut.Click
        toptext = toptext + " As Job Cards"
        findBox.Text = ""
        StaffAllCk.Checked = True
        FormAllCk.CheckState = CheckState.Checked
        FormAllCk.Checked = False
        JobCk.Checked = True
        NotPaidCk_Click(Nothing, Nothing)
        OkTopBut_Click(Nothing, Nothing)
        Application.DoEvents()
        FormAllCk.CheckState = CheckState.Checked
        PayAllCk_Click(Nothing, Nothing)
    End Sub

    Private Sub qkLaybuyBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles qkLaybuyBut.Click
        toptext = toptext + " As Layby"
        findBox.Text = ""
        StaffAllCk.Checked = True
        FormAllCk.CheckState = CheckState.Checked
        FormAllCk.Checked = False
        LaybuyCk.Checked = True
        NotPaidCk_Click(Nothing, Nothing)
        OkTopBut_Click(Nothing, Nothing)
        Application.DoEvents()
        FormAllCk.CheckState = CheckState.Checked
        PayAllCk_Click(Nothing, Nothing)

    End Sub

    Sub npaidBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles npaidBut.Click
        ' Clears InvNumber and shows unpaid invoices of every form type and staff member, with the
        ' search text cleared.
        InvNumber = 0
        StaffAllCk.Checked = True
        FormAllCk.CheckState = CheckState.Checked
        findBox.Text = ""
        NotPaidCk_Click(Nothing, Nothing)
        OkTopBut_Click(Nothing, Nothing)
        Application.DoEvents()
        FormAllCk.CheckState = CheckState.Checked
        PayAllCk_Click(Nothing, Nothing)


    End Sub

    Private Sub paidBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles paidBut.Click
        ' Same as the unpaid button but applies the paid filter, and it does not call DoEvents
        ' before restoring the all boxes.
        InvNumber = 0
        StaffAllCk.Checked = True
        FormAllCk.CheckState = CheckState.Checked
        findBox.Text = ""
        PaidCk_Click(Nothing, Nothing)
        OkTopBut_Click(Nothing, Nothing)
        FormAllCk.CheckState = CheckState.Checked
        PayAllCk_Click(Nothing, Nothing)


    End Sub

End Class
