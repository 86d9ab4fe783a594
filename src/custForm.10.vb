' Runs the customer screen's actions on the selected row of custlist: listing that customer's
' invoices on listForm, emailing them through EmailForm, and starting a new invoice, quote, job or
' other document from the new-invoice panel. Each row action maps the focused list row to a
' 1-based slot in custtemparay0 to get the account number custrecnum, and the list and email
' actions then load that customer record through rwmod before acting. Starting a document fills
' the shared IvTopRec0 header from the customer record and panel controls, reserves an invoice
' number, saves, updates the customer record and hands over to InvTopForm. Option checkboxes are
' written to the per-computer setup file by savenewopt, and hover help comes from each control's
' Tag.
Partial Public Class custForm
    Inherits System.Windows.Forms.Form

    Private Sub listbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles listbut.Click
        ' Focus moves to the list first so the focused and selected state checked below reflects
        ' this list.
        custlist.Select()
        If custlist.Items.Count < 1 Then Beep() : Exit Sub

        ' The focused row, not just a highlighted one, picks the customer; the next line then
        ' requires that row to be selected and to be the only selection.
        custlistindex = custlist.FocusedItem.Index
        If custlist.Items.Item(custlistindex).Selected = False Or custlist.SelectedIndices.Count > 1 Then MsgBox("Record is not selected or More than one was selected", MsgBoxStyle.Exclamation) : Exit Sub

        ' custtemparay0 is indexed from 1 while list rows start at 0, so the third row (index 2)
        ' reads slot 3.
        custlistnum = custlistindex + 1
        custrecnum = Val(custtemparay0(custlistnum).custnum0)
        ' A zero account number stops the action here, before any record is loaded or listForm is
        ' opened.
        If custrecnum = 0 Then custrecnum = 1 : Beep() : Exit Sub

        ' Loads record custrecnum of the customer file, 10 being the file's own parameter passed
        ' to rwmod, before the recent list and listForm use it.
        Call rwmod.loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
        Call RecentListAadd()

        ' listreturn is set to 2 before listForm is shown; the filter checkboxes start with all
        ' payments, forms and staff included and the search box empty.
        listreturn = 2 : listForm.Show()
        listForm.FindTopLabel.Text = "List Invoices For Account " & (custrecnum).ToString
        toptext = "Found Invoices For Account " & (custrecnum).ToString
        listForm.newIvListPanel.Visible = True
        listForm.PayAllCk.Checked = True : listForm.FormAllCk.Checked = True : listForm.StaffAllCk.Checked = True
        listForm.findBox.Text = ""
        ' The list, totals and top panels and the list-all button start disabled, leaving the
        ' search box as the entry point.
        listForm.listPanel.Enabled = False
        listForm.totalPanel.Enabled = False
        listForm.toppanel.Enabled = False
        listForm.Listall.Enabled = False
        listForm.LoadingLabel.Visible = False

        ' OrElse matters here: Asc is only reached on a non-blank prefix, and it also catches a
        ' field whose first character is a null. A blank list prefix first falls back to the
        ' invoice prefix.
        If Trim(CompSetup0.ivprelist0) = "" OrElse Asc(CompSetup0.ivprelist0) = 0 Then CompSetup0.ivprelist0 = CompSetup0.ivprefix0
        ' If both prefixes are still blank, both are set to "A".
        If Trim(CompSetup0.ivprelist0) = "" OrElse Asc(CompSetup0.ivprelist0) = 0 Then CompSetup0.ivprelist0 = "A" : CompSetup0.ivprefix0 = "A"
        listForm.findBox.Select()
        Me.Hide()
    End Sub

    Private Sub Emailbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Emailbut.Click
        ' Unlike the list action, this checks for a missing focused item separately, since there
        ' may be rows but nothing focused yet.
        If custlist.Items.Count < 1 Then Beep() : Exit Sub

        If custlist.FocusedItem Is Nothing Then Beep() : Exit Sub
        custlistindex = custlist.FocusedItem.Index
        If custlist.FocusedItem.Selected = False Then MsgBox("The Last Customer Clicked was not Highlighted with Focus.".ToString + Chr(13) + "Please Click and Highlight the Last Customer Even if it looks ok.", 16, "Invoice list ") : Exit Sub
        ' Only single-customer email is handled here; multiple selections are refused with a
        ' pointer to the phone book.
        If custlist.SelectedIndices.Count > 1 Then MsgBox("More than one Customer was selected" & Chr(13) & "Use Phone book to bulk email more than one contact.", MsgBoxStyle.Exclamation) : Exit Sub

        custlistnum = custlistindex + 1
        custrecnum = Val(custtemparay0(custlistnum).custnum0)
        ' Here a zero account number falls back to record 1 and the email still goes ahead.
        If custrecnum = 0 Then custrecnum = 1
        Call rwmod.loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
        Call RecentListAadd()

        ' EmailCust reads the customer record loaded just above, so the load and this call must
        ' stay in this order.
        Call EmailCust()
        custlist.Select()
    End Sub

    Public Sub EmailCust()
        '======================================================================
        EmailForm.lheadCk.Visible = True : EmailForm.lheadCk.Checked = True : EmailForm.defaultbut.Visible = True
        ' Host and From get a trailing space appended; when no sender address is set up, HEAD0(6)
        ' supplies the From address.
        EmailForm.Host = Trim(pinSetup0.EmailSMTP0) & " "
        EmailForm.From = Trim(pinSetup0.EmailAdd0) & " "
        If Trim(pinSetup0.EmailAdd0) = "" Then EmailForm.From = Trim(HEAD0(6).textdata0)
        EmailForm.To = Trim(custrec0.email0)
        Dim toaddress As String = ""
        Dim ccaddress As String = ""
        '>--------------------------------------------------------------------------
        EmailForm.Subject = "Mail From " & Trim(HEAD0(1).textdata0)
        ' The message body starts as six blank lines.
        EmailForm.Message = vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf
' A failed SMTP send jumps back here and shows the dialog again with the text the user had typed.
SendOnceMoreTag:
        EmailForm.HTMLMessage = " "
        ' A nonzero useOutlook0 skips the dialog and SMTP path entirely and sends through Outlook
        ' with the letterhead HTML as the message.
        If Val(pinSetup0.useOutlook0) Then GoTo OutlookEM

        DocManType = 0 'NOT Invoice or PO or statement or Remittance Transaction Just Letter - Normal Email Portion
        ' ShowDialog blocks until the user sends or cancels, so everything below runs only after
        ' the dialog closes.
        EmailForm.ShowDialog()  ''''------hold on right here till you send or cancel email !!-----------'''

        '' ------------------------------ Now Send Email  -----------------------------------------
        Me.Visible = True : Activate() : Me.BringToFront()
        ' Cancel and Ignore both abort: attachments are dropped and the wait panel and cursor are
        ' reset.
        If EmailForm.DialogResult = Windows.Forms.DialogResult.Cancel Or EmailForm.DialogResult = Windows.Forms.DialogResult.Ignore Then notePanel.Visible = False : EmailForm.Attachments = Nothing : Me.Cursor = Cursors.Default : Exit Sub
        notePanel.Visible = True : Me.Cursor = Cursors.WaitCursor : Application.DoEvents()
        ' The first comma splits the To box: text before it is the To address and the rest goes to
        ' CC. "a@x,b@y,c@z" gives To "a@x" and CC "b@y, c@z". A comma in the first position leaves
        ' the whole text as To.
        I = EmailForm.ToTxt.Text.IndexOf(",")
        If I > 0 Then
            toaddress = EmailForm.ToTxt.Text.Substring(0, I)
            ccaddress = Trim(EmailForm.ToTxt.Text.Substring(I + 1))
            ccaddress = Replace(ccaddress, ",", ", ")
        Else
            toaddress = EmailForm.ToTxt.Text
        End If

        ' SendSMTPEmail returning True is treated as a failed send.
        If EmailForm.SendSMTPEmail(Trim(pinSetup0.EmailSMTP0), EmailForm.Message, EmailForm.HTMLMessage, EmailForm.FromTxt.Text, toaddress, ccaddress, EmailForm.SubjectTxt.Text, EmailForm.Attachments) Then
            MsgBox("ERROR in sending mail please check the " & Rub, MsgBoxStyle.Critical, "EMAIL ERROR")
            notePanel.Visible = False : Me.Cursor = Cursors.Default
            ' The typed body is kept in Message so the retry dialog opens with it.
            EmailForm.Message = EmailForm.MessageTxt.Text
            GoTo SendOnceMoreTag ' try again
        End If

        If EmailForm.copyCk.Checked Then '---COPY MESSAGE BACK TO ADDRESS-----------------------------------------------------
            Application.DoEvents() : Dim CopyHeader As String = "Sent: " & Trim(custrec0.name0)
            ' The copy goes to the sender's own address with a subject such as "(COPY) Sent: name
            ' / to-address / subject", using the same body and attachments.
            If EmailForm.SendSMTPEmail(Trim(pinSetup0.EmailSMTP0), EmailForm.Message, EmailForm.HTMLMessage, EmailForm.FromTxt.Text, EmailForm.FromTxt.Text, " ", "(COPY) " & CopyHeader & " / " & toaddress & " / " & EmailForm.SubjectTxt.Text, EmailForm.Attachments) Then
                MsgBox("ERROR in sending email ** COPY ** please check " & Rub & " settings", MsgBoxStyle.Critical, "EMAIL ERROR")
            End If
        End If 'end copy mesage back to from address

        ' The SMTP path jumps over the Outlook block to the shared cleanup.
        notePanel.Visible = False : Me.Cursor = Cursors.Default : GoTo EndEmail
        '================================================================================================================================  / 
        '   Outlook outlook outlook outlook Outlook outlook outlook outlook Outlook outlook outlook outlook Outlook outlook outlook 
        '================================================================================================================================
OutlookEM:
        EmailForm.Message = EmailForm.letterheadhtml
        ' attachLHeadFile is set before the Outlook send so the letterhead file goes with the
        ' message.
        EmailForm.attachLHeadFile = True
        EmailForm.SendOutlookEmail(Trim(EmailForm.Message) & "<BR>", EmailForm.HTMLMessage, EmailForm.To, EmailForm.Subject, EmailForm.Attachments)

' Both send paths end here, clearing attachments so they are not carried into the next email.
EndEmail:
        EmailForm.Attachments = Nothing
        notePanel.Visible = False
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub custlist_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles custlist.Click
        ' Errors are ignored, so a click that leaves no focused item does not raise.
        On Error Resume Next
        Dim I As Integer
        I = custlist.FocusedItem.Index
        ' Only custrecnum is updated here; the customer record itself is loaded later by the
        ' actions.
        custrecnum = Val(custtemparay0(I + 1).custnum0)
    End Sub

    ' ==============================================================
    '   KEEP HELP UPDATED FOR USER PLEASE ============================
    ' ==============================================================

    Private Sub FirstCk_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles NameCk.Enter, AddCk.Enter, cityCk.Enter, PostCk.Enter, PhCk.Enter, ContactCk.Enter, EmailCk.Enter, CodeCk.Enter, SpareCk.Enter, MobCk.Enter, noteCk.MouseEnter, noteCk.Enter, otherCk.Enter, MobCk.MouseEnter, FirstCk.MouseEnter, FirstCk.Enter, NameCk.MouseEnter, AddCk.MouseEnter, cityCk.MouseEnter, PostCk.MouseEnter, PhCk.MouseEnter, ContactCk.MouseEnter, EmailCk.MouseEnter, CodeCk.MouseEnter, SpareCk.MouseEnter, otherCk.MouseEnter
        ' Each listed control's Tag holds its help text, read late-bound and shown in helpbox on
        ' focus or hover.
        helpbox.Text = (sender.tag)
    End Sub

    Private Sub PhBox_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PhBox.MouseClick, FaxBox.MouseClick, mobbox.MouseClick
        Clipboard.Clear()
        ' The trimmed number is copied with one trailing space.
        Clipboard.SetText(Trim(sender.text.ToString) & " ")
    End Sub

    Private Sub PhBox_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles mobbox.MouseEnter, FaxBox.MouseEnter, PhBox.MouseEnter
        helpbox.Text = (sender.tag)
    End Sub

    Private Sub ExitNewBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitNewBut.Click
        newIvPanel.Visible = False
        listPanel.Enabled = True : toppanel.Enabled = True : custlist.Enabled = True
        ' Closing the panel also saves the option checkboxes.
        savenewopt()
        Return
    End Sub

    '>==============================================================================================================
    Public Sub savenewopt()
        '>==============================================================================================================

        If PDACk.Checked Then
            ' Each checkbox is stored as "1" or "0" in the shared CompSetup0 record.
            CompSetup0.AskPdaSend0 = "1"
        Else
            CompSetup0.AskPdaSend0 = "0"
        End If
        If lastContactCk.Checked Then CompSetup0.lastcontact0 = "1" Else CompSetup0.lastcontact0 = "0"
        If LastServiceCk.Checked Then CompSetup0.lastservice0 = "1" Else CompSetup0.lastservice0 = "0"
        If TotalsCk.Checked Then CompSetup0.ShowDueTotals0 = "1" Else CompSetup0.ShowDueTotals0 = "0"
        If allactCk.Checked Then CompSetup0.allacttotals0 = "1" Else CompSetup0.allacttotals0 = "0"

        ' The whole setup record is written as record 1 of a file whose name includes the computer
        ' value, so each computer keeps its own options.
        Call rwmod.saveone("InvSetup" & computer & ".fil", 0, 1, 7, compsetupln)
    End Sub

    Private Sub newinvBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles jobNewBut.Click, BackordNewBut.Click, QuoteNewBut.Click, newinvBut.Click, laybuyNewBut.Click, HirenewBut.Click, EstNewBut.Click
WaitNow:
        ' While the totals box still shows "Loading", the user is told to wait and the method
        ' loops back here, reloading the date each time.
        Call loaddate()
        If TotBox.Text = "Loading" Then MsgBox("Still loading totals! ", MsgBoxStyle.Information, "Please Wait") : GoTo WaitNow
        savenewopt()
        ' The header record is cleared first so no values from a previous document carry over.
        Call cleanInvTop(IvTopRec0)
        ' The button name chooses the document status letter: N new invoice, Q quote, L laybuy, J
        ' job, H hire, E estimate, B backorder.
        If sender.name.ToString = "newinvBut" Then IvTopRec0.Stat0 = "N"
        If sender.name.ToString = "QuoteNewBut" Then IvTopRec0.Stat0 = "Q"
        If sender.name.ToString = "laybuyNewBut" Then IvTopRec0.Stat0 = "L"
        If sender.name.ToString = "jobNewBut" Then IvTopRec0.Stat0 = "J"
        If sender.name.ToString = "HirenewBut" Then IvTopRec0.Stat0 = "H"
        If sender.name.ToString = "EstNewBut" Then IvTopRec0.Stat0 = "E"
        If sender.name.ToString = "BackordNewBut" Then IvTopRec0.Stat0 = "B"

        ' N, L, B and J get the hard credit check. With a limit of 500, due 300 and overdue 250,
        ' 550 exceeds 500 and the user must type YES in any case; a limit of 0 means no check.
        If InStr("NLBJ", IvTopRec0.Stat0) > 0 Then ' no credit existpr
            If (Due(0) + overDue(0)) > Val(custrec0.CredLimit0) And Val(custrec0.CredLimit0) > 0 Then
                If UCase(InputBox("This Customer has gone over their Credit Limit !" & Chr(13) & "If you have Permission to Exceed Limit!" & Chr(13) & "Type the word Yes ", "Danger", "")) <> "YES" Then ExitNewBut_Click(sender, e) : Exit Sub
                ' When a credit-limit pin is set up, the password dialog is shown with password
                ' code 13, and a password of 0 afterwards counts as refused.
                If Val(Trim(pinSetup0.pincredlimit0)) Then
                    PasswordForm.Label2.Text = "Credit Limit Bypass Pin" : password = 13 : PasswordForm.ShowDialog() : Activate() : Me.BringToFront()
                    If password = 0 Then ExitNewBut_Click(sender, e) : Exit Sub
                End If
            End If
        End If
        ' Quotes and estimates only warn, and Cancel closes the panel. Hire documents get neither
        ' check.
        If IvTopRec0.Stat0 = "Q" Or IvTopRec0.Stat0 = "E" Then
            If (Due(0) + overDue(0)) > Val(custrec0.CredLimit0) And Val(custrec0.CredLimit0) > 0 Then
                If MsgBox("This Customer has gone over their Credit Limit !", MsgBoxStyle.Critical + MsgBoxStyle.OkCancel + MsgBoxStyle.MsgBoxSetForeground, " Warning Only! ") = MsgBoxResult.Cancel Then ExitNewBut_Click(sender, e) : Exit Sub
            End If
        End If

        Pre = Trim(CompSetup0.ivprefix0)
        ' A numeric book prefix refuses laybuy, backorder and job documents; this exit leaves the
        ' panel open.
        If Val(Pre) > 0 And InStr("LBJ", IvTopRec0.Stat0) > 0 Then
            Beep()
            MsgBox("Not used in Repetitive Invoicing (Numbered Book Prefix's)", MsgBoxStyle.Critical, " ")
            Exit Sub
        End If
        IvTopRec0.IPre0 = Pre

        IvTopRec0.job0 = jobbox.Text
        IvTopRec0.order0 = OrderBox.Text
        ' The spare box text is padded with 26 spaces and split into a 16-character and a
        ' 10-character field, so a 20-character entry gives its first 16 characters and then 4
        ' characters plus 6 spaces.
        IvTopRec0.spare10 = Mid(Spare1Box.Text & Space(26), 1, 16)
        IvTopRec0.spare20 = Mid(Spare1Box.Text & Space(26), 17, 10)
        IvTopRec0.code0 = code1Box.Text
        ' Record number and page fields are filled with spaces of their field widths.
        IvTopRec0.recordnum0 = Space(5)
        IvTopRec0.printStat0 = "0"
        IvTopRec0.PageLen0 = Space(2)
        IvTopRec0.Page2recnum0 = Space(5)

        ' ==============================================================================
        '   INVOICE AND CUSTOMER CONNECTION
        '>==============================================================================
        IvTopRec0.Actnum0 = custrecnum.ToString
        IvTopRec0.LinkedActnum0 = custrec0.LINK0
        IvTopRec0.name0 = custrec0.name0
        IvTopRec0.first0 = custrec0.first0
        ' Argument 0 is passed to getInvoiceContactF between the name and address fields.
        getInvoiceContactF(0)
        IvTopRec0.add0 = custrec0.add0
        IvTopRec0.city0 = custrec0.city0
        IvTopRec0.post0 = custrec0.post0
        IvTopRec0.Dadd0 = custrec0.Dadd0
        IvTopRec0.Dcity0 = custrec0.Dcity0
        IvTopRec0.Dpost0 = custrec0.Dpost0
        IvTopRec0.add2tag0 = custrec0.add2Tag0
        IvTopRec0.sentEmail0 = "0"
        ' The term is stored as two digits, so 7 becomes "07".
        IvTopRec0.term0 = Format(Val(custrec0.term0), "00")
        IvTopRec0.rate0 = custrec0.rate0
        IvTopRec0.md0 = custrec0.md0
        '///////////////////////////////////////////////////////////////
        IvTopRec0.IDay0 = dateday0
        IvTopRec0.IMonth0 = datemonth0
        IvTopRec0.IYear0 = dateyear0
        IvTopRec0.taxnum0 = custrec0.taxnum0
        '///////////////////////////////////////////////////////////////
        IvTopRec0.crdate0 = Year(DatePicker.Value) & Format(Month(DatePicker.Value), "00") & Format(DatePicker.Value.Day, "00")
        IvTopRec0.time0 = hrBox.Text & ":" & minBox.Text
        IvTopRec0.invTotal0 = "0"
        IvTopRec0.PartPaid0 = "0"
        IvTopRec0.LabourTot0 = "0"
        IvTopRec0.invtaxtot0 = "0"
        IvTopRec0.ProfitXTaxTot0 = "0"
        IvTopRec0.pointBAL0 = "0"
        H = salesCombo.SelectedIndex
        ' Combo position 0 maps to User0(1), so the staff number is taken from the user slot one
        ' above the selected index.
        IvTopRec0.Staff0 = User0(H + 1).userNum0
        IvTopRec0.PaymentType0 = Space(10)
        IvTopRec0.locktag0 = "0" : IvTopRec0.doctag0 = "0"

        H = serviceCombo.SelectedIndex
        ' The service person's number is formatted to two digits.
        IvTopRec0.ServiceMan0 = Format(Val(User0(H + 1).userNum0), "00")
        IvTopRec0.JobStat0 = JobStatCombo.SelectedIndex.ToString
        IvTopRec0.Jobclass0 = jobclassCombo.SelectedIndex.ToString
        IvTopRec0.JobHours0 = JobLenBox.Text
        '---------------------clean new invoice --------------------------------------
        Dim lineNum As Integer
        ' All 80 line slots are cleared and copied into IvListOrig0 so both start out empty.
        For lineNum = 1 To 80
            Call cleanInvline(ivlist0(lineNum))
            IvListOrig0(lineNum) = ivlist0(lineNum)
        Next
        '---------------------------------------------------------------------------

        ' mobile sync == Pocket PC / Palm pilot application marked for upload / Service machine  .
        If PDACk.Checked = True Then
            If MsgBox("Sync this Invoice to a Mobile Computer for Service Person" & Chr(13) & "When next connected.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "New Invoice") = MsgBoxResult.Yes Then
                ' Mobile sync needs the job field empty; this exit comes before any number is
                ' reserved or anything is saved.
                If Trim(IvTopRec0.job0) <> "" Then MsgBox("The " & Trim(AllSetup0.InvjobName0) & " Field must be left empty to Sync to mobile devices to hold Job Number." & Chr(13) & "NOTE: If the Mobile Job No. is in the box this is OK ", MsgBoxStyle.Exclamation, " Error Please Fix ") : Exit Sub
                IvTopRec0.pda0 = "Sync"
            Else
                IvTopRec0.pda0 = "     "
            End If
        Else
            IvTopRec0.pda0 = "     "
        End If

        ' *******************************************************************************************************************************
        ' Sveup to disk and Read back Iv First Record  (Prevent other Modules / Users Attempting to Work on the same Invoice Number) *
        ' *******************************************************************************************************************************
        Call ExitNewBut_Click(sender, e)
        ' InvNumber comes back 0 when the user cancels or the book for this prefix has no free
        ' number up to the configured maximum.
        Call rwmod.FindEmptyInvoice(Pre & "invtop.iv3", 0, InvNumber, IvTopLn)
        If InvNumber = 0 Then MsgBox("Can not open Invoice book (User Cancelled)" & Chr(13) & " OR " & Chr(13) & "Invoice number max size is set to " & AllSetup0.InvPerBook0 & Chr(13) & "And Invoice book " & Pre & " is Full!" & Chr(13) & "Please change Book Prefix first.", MsgBoxStyle.Critical) : Exit Sub

        ' --------------------------------------------------------------------------------------
        Call rwmod.saveInvoice(Pre, InvNumber)
        ' Now Resave Customer to place points "Link Value" Credits and levels "Rates inside Customer Record
        ' --------------------------------------------------------------------------------------
        Call rwmod.loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
        If lockSalesManCk.Checked = True Then
            custrec0.ActToPay0 = "1"
            ' A locked salesperson stores its 1-based number followed by a space; unlocked stores
            ' "  0".
            custrec0.ccat0 = (salesCombo.SelectedIndex + 1).ToString + " "
        Else
            custrec0.ActToPay0 = "0"
            custrec0.ccat0 = "  0"
        End If ' lock salesman
        If lastContactCk.Checked = True Then custrec0.credact0 = dateday0 & "-" & datemonth0 & "-" & dateyear0
        ' The last invoice is stored as prefix plus number, so prefix "A" and number 123 give
        ' "A123".
        If LastServiceCk.Checked = True Then custrec0.lastinv0 = Pre & (InvNumber).ToString : custrec0.lastdate0 = dateday0 & "-" & datemonth0 & "-" & dateyear0
        Call rwmod.saveone("Anamedata.bw3", 0, custrecnum, 10, custln)

        ' End customer effects

        ' *********************************************************************************************
        ' NOW break current entry info (custform) and open New Invoice And data screens
        ' *********************************************************************************************
        newinvtag = 1 : invreturn = 3
        InvTopForm.Show()
        Me.Hide()
    End Sub

    Private Sub TotalsCk_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TotalsCk.CheckedChanged
        ' A checkstop of 1 takes one change event without saving or re-listing, then clears
        ' itself.
        If checkstop = 1 Then checkstop = 0 : Exit Sub
        Call savenewopt()
        ' retotaltags is set before the list is rebuilt through the select button handler.
        retotaltags = 1
        Call Selectbut_Click(sender, e)
    End Sub

    Private Sub jobbox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles jobbox.Enter, Spare1Box.Enter, code1Box.Enter, OrderBox.Enter, jobbox.MouseEnter, Spare1Box.MouseEnter, code1Box.MouseEnter, OrderBox.MouseEnter, LastServiceCk.MouseEnter, TotalsCk.MouseEnter, lastContactCk.MouseEnter, UserChangeBut.MouseEnter, allactCk.MouseEnter, saveuserBut.MouseEnter
        helpbox.Text = (sender.tag)
    End Sub

    Private Sub ExitNewBut_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitNewBut.Enter, QuoteNewBut.Enter, newinvBut.Enter, laybuyNewBut.Enter, EstNewBut.Enter, BackordNewBut.Enter, jobNewBut.Enter, HirenewBut.Enter, ExitNewBut.MouseEnter, QuoteNewBut.MouseEnter, newinvBut.MouseEnter, laybuyNewBut.MouseEnter, EstNewBut.MouseEnter, BackordNewBut.MouseEnter, jobNewBut.MouseEnter, HirenewBut.MouseEnter
        helpbox.Text = (sender.tag)
    End Sub

    Private Sub UserChangeBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserChangeBut.Click
        H = salesCombo.SelectedIndex
        ' A SelectedIndex of -1 means no entry is chosen.
        If H = -1 Then Beep() : MsgBox("Select a place in the list to change First.", MsgBoxStyle.OkOnly) : Exit Sub
        ' The current name is offered as the default answer and the entry is passed through
        ' BCaseF.
        Rub = BCaseF(InputBox(" Type in Sales Person's Name in < 14 characters ", "Change Sales person", User0(H + 1).username0), 0, 0)
        ' An empty name or email (or Cancel) leaves that entry unchanged.
        If Rub <> "" Then
            User0(H + 1).username0 = Rub
            Rub = BCaseF(InputBox(" Type in Sales Person's Email Address in < 50 characters ", "Change Sales person Email", User0(H + 1).userEmail0), 0, 0)
            If Rub <> "" Then User0(H + 1).userEmail0 = Rub
            ' Both combos are updated at the same index H with "number - name", as they list the
            ' same users in the same order.
            salesCombo.Items.Item(H) = User0(H + 1).userNum0 & " - " & User0(H + 1).username0
            serviceCombo.Items.Item(H) = User0(H + 1).userNum0 & " - " & User0(H + 1).username0
        End If
        ' The user entry is written to record H+1 of the user file under memoPath.
        Call rwmod.saveNoPath(memoPath & "UserName6.fil", 0, H + 1, 4, Userln)
    End Sub

End Class
