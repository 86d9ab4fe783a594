' Sends email to the current customer, shows hover help for the customer fields, and creates a new
' invoice-type document for the selected customer. EmailCust fills the shared EmailForm from the
' setup and customer records. It then either shows the form and sends by SMTP, retrying until the
' send succeeds or the user cancels, or passes the letterhead message to Outlook. newinvBut_Click
' checks credit limits and builds the shared IvTopRec0 header from custrec0 and this form's
' controls. It then takes a free invoice number, saves the invoice, updates the customer record
' and opens InvTopForm. savenewopt writes the option checkboxes into CompSetup0; it runs when the
' new-invoice panel closes and before each new document.
Partial Public Class custForm
    Inherits System.Windows.Forms.Form

    '***** Email REPORT VIA user EMAIL FORM
    Public Sub EmailCust()
        EmailForm.lheadCk.Visible = True
        EmailForm.lheadCk.Checked = True
        EmailForm.defaultbut.Visible = True
        ' Host gets a trailing space, but the SMTP sends below trim pinSetup0.EmailSMTP0
        ' themselves rather than reading Host.
        EmailForm.Host = Trim(pinSetup0.EmailSMTP0) + " "

        EmailForm.From = Trim(pinSetup0.EmailAdd0) + " " ' send to your self
        ' This re-trims the setup value rather than testing From, which already has a space added;
        ' with no setup address, From falls back to HEAD0(6).
        If Trim(pinSetup0.EmailAdd0) = "" Then EmailForm.From = Trim(HEAD0(6).textdata0)

        EmailForm.To = Trim(custrec0.email0)
        ' E2 will hold the first address and E1 the remaining copy addresses; E1 stays empty when
        ' only one address is typed.
        Dim E1 As String = ""
        Dim E2 As String = ""
        EmailForm.Subject = "Mail From " & Trim(HEAD0(1).textdata0)

        EmailForm.Message = vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbNewLine
' Mstart is the re-entry point after a failed SMTP send, so HTMLMessage is reset on every pass.
Mstart:
        EmailForm.HTMLMessage = " "
        ' Any nonzero useOutlook0 skips the dialog and the SMTP path and jumps straight to the
        ' Outlook block.
        If Val(pinSetup0.useOutlook0) <> 0 Then GoTo EmailOutlook
        DocManType = 0
        EmailForm.ShowDialog()
        Me.Visible = True ' Show and activate Back ground form Now Email form is working
        Activate()
        Me.BringToFront() ' Show and activate Back ground form Now Email form is working

        ' Cancel or Ignore ends without sending; Attachments is cleared so the next email does not
        ' carry these files again.
        If EmailForm.DialogResult = Windows.Forms.DialogResult.Cancel Or EmailForm.DialogResult = Windows.Forms.DialogResult.Ignore Then
            notePanel.Visible = False
            EmailForm.Attachments = Nothing ' empty attachment string for June 2020 release  - stops re-attaching files;
            Me.Cursor = Cursors.Default
            Return
        End If

        notePanel.Visible = True
        Me.Cursor = Cursors.WaitCursor
        ' DoEvents lets the note panel and wait cursor paint before the blocking send starts.
        Application.DoEvents()
        I = EmailForm.ToTxt.Text.IndexOf(",") ' look for more than one mail address
        If I > 0 Then
            E2 = EmailForm.ToTxt.Text.Substring(0, I) ' to address
            E1 = Trim(EmailForm.ToTxt.Text.Substring(I + 1))  ' copy mail addresses
            E1 = Replace(E1, ",", ", ")
        Else
            E2 = EmailForm.ToTxt.Text
        End If


        ' Only EmailModError.None counts as success; the from, subject and attachments come from
        ' what the user left in the dialog.
        If EmailForm.SendSMTPEmail(Trim(pinSetup0.EmailSMTP0), EmailForm.Message, EmailForm.HTMLMessage, EmailForm.FromTxt.Text, _
               E2, E1, EmailForm.SubjectTxt.Text, EmailForm.Attachments) = EmailForm.EmailModError.None Then
            ' The copy goes to the sender's own address with "(COPY)", the customer name and the
            ' first To address in the subject. A failed copy only warns and is not retried.
            If EmailForm.copyCk.Checked Then
                If EmailForm.SendSMTPEmail(Trim(pinSetup0.EmailSMTP0), EmailForm.Message, EmailForm.HTMLMessage, EmailForm.FromTxt.Text, _
               EmailForm.FromTxt.Text, " ", "(COPY) " & "Sent: " & Trim(custrec0.name0) + " / " + E2 + " / " + EmailForm.SubjectTxt.Text, EmailForm.Attachments) <> EmailForm.EmailModError.None Then
                    MsgBox("ERROR in sending email 'COPY' please check " & Rub & " settings", MsgBoxStyle.Critical, "EMAIL ERROR")
                End If
            End If

        Else
            MsgBox("ERROR in sending mail please check the " & Rub, MsgBoxStyle.Critical, "EMAIL ERROR")
            notePanel.Visible = False
            Me.Cursor = Cursors.Default
            ' The typed text is kept as the new Message, so the dialog reopens with the user's
            ' words when control returns to Mstart.
            EmailForm.Message = EmailForm.MessageTxt.Text
            GoTo Mstart ' if error try again until canceled in Emailform
        End If
        notePanel.Visible = False
        Me.Cursor = Cursors.Default
        ' The SMTP path skips the Outlook block and joins the shared cleanup.
        GoTo EmailDone

        ' ************************ Check and SEND Email with OUTLOOK *********************
EmailOutlook:
        ' The Outlook path shows no dialog: the message becomes the letterhead HTML and goes to
        ' the customer address held in EmailForm.To.
        EmailForm.Message = EmailForm.letterheadhtml()
        EmailForm.attachLHeadFile = True ' always add letterhead header file we have new HTML format added so use HTML letter Head guide
        EmailForm.SendOutlookEmail(Trim(EmailForm.Message) + "<BR>", EmailForm.HTMLMessage, EmailForm.To, EmailForm.Subject, EmailForm.Attachments)
EmailDone:
        ' Both the SMTP and the Outlook paths finish here, clearing attachments and restoring the
        ' panel and cursor.
        EmailForm.Attachments = Nothing ' empty string
        notePanel.Visible = False
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub FirstCk_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NameCk.Enter, NameCk.MouseEnter, AddCk.Enter, AddCk.MouseEnter, CodeCk.Enter, CodeCk.MouseEnter, SpareCk.Enter, SpareCk.MouseEnter, ContactCk.Enter, ContactCk.MouseEnter, PhCk.Enter, PhCk.MouseEnter, PostCk.Enter, PostCk.MouseEnter, cityCk.Enter, cityCk.MouseEnter, FirstCk.MouseEnter, FirstCk.Enter, EmailCk.Enter, EmailCk.MouseEnter, MobCk.Enter, MobCk.MouseEnter, otherCk.MouseEnter, otherCk.Enter, noteCk.MouseEnter, noteCk.Enter
        ' sender is an Object, so Tag is read late-bound at run time; each listed control shows
        ' its own Tag text as help.
        helpbox.Text = sender.tag
    End Sub
    Private Sub PhBox_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PhBox.MouseClick, mobbox.MouseClick, FaxBox.MouseClick
        ' Clicking a phone, mobile or fax box copies its trimmed text, plus one trailing space, to
        ' the clipboard.
        Clipboard.Clear()
        Clipboard.SetText(Trim(sender.text.ToString) + " ")
    End Sub
    Private Sub PhBox_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PhBox.MouseEnter, mobbox.MouseEnter, FaxBox.MouseEnter
        helpbox.Text = sender.tag
    End Sub
    Private Sub ExitNewBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitNewBut.Click
        ' Closes the new-invoice panel, re-enables the list controls and persists the options.
        ' newinvBut_Click also calls it on each abort path after the credit-limit checks and just
        ' before saving.
        newIvPanel.Visible = False
        listPanel.Enabled = True
        toppanel.Enabled = True
        custlist.Enabled = True
        savenewopt()
    End Sub
    ''' <summary>
    ''' Each checkbox is stored as "1" or "0" in CompSetup0 before the whole setup record is
    ''' written.
    ''' </summary>
    Sub savenewopt()
        If PDACk.Checked Then
            CompSetup0.AskPdaSend0 = "1"
        Else
            CompSetup0.AskPdaSend0 = "0"
        End If
        If lastContactCk.Checked Then
            CompSetup0.lastcontact0 = "1"
        Else
            CompSetup0.lastcontact0 = "0"
        End If
        If LastServiceCk.Checked Then
            CompSetup0.lastservice0 = "1"
        Else
            CompSetup0.lastservice0 = "0"
        End If
        If TotalsCk.Checked Then
            CompSetup0.ShowDueTotals0 = "1"
        Else
            CompSetup0.ShowDueTotals0 = "0"
        End If
        If allactCk.Checked Then
            CompSetup0.allacttotals0 = "1"
        Else
            CompSetup0.allacttotals0 = "0"
        End If
        ' The variable computer is appended to the file name, so each computer value has its own
        ' options file.
        saveone("InvSetup" + computer + ".fil", 0, 1, 7, compsetupln)
    End Sub
    Private Sub newinvBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles newinvBut.Click, laybuyNewBut.Click, jobNewBut.Click, HirenewBut.Click, QuoteNewBut.Click, EstNewBut.Click, BackordNewBut.Click
        ' loaddate is called again until TotBox no longer reads "Loading", so Due and overDue hold
        ' loaded totals before the credit check. Each pass that still reads "Loading" shows a wait
        ' message.
        Do
            loaddate()
            If TotBox.Text <> "Loading" Then Exit Do
            MsgBox("Still loading totals! ", MsgBoxStyle.Information, "Please Wait")
        Loop

        savenewopt()
        cleanInvTop(IvTopRec0)

        ' The clicked button's Name picks the document type: N, Q, L, J, H, E or B.
        If sender.name.ToString = "newinvBut" Then IvTopRec0.Stat0 = "N"
        If sender.name.ToString = "QuoteNewBut" Then IvTopRec0.Stat0 = "Q"
        If sender.name.ToString = "laybuyNewBut" Then IvTopRec0.Stat0 = "L"
        If sender.name.ToString = "jobNewBut" Then IvTopRec0.Stat0 = "J"
        If sender.name.ToString = "HirenewBut" Then IvTopRec0.Stat0 = "H"
        If sender.name.ToString = "EstNewBut" Then IvTopRec0.Stat0 = "E" 'May 08
        If sender.name.ToString = "BackordNewBut" Then IvTopRec0.Stat0 = "B" 'May 08
        ' check if going over credit limit
        If InStr("NLBJ", IvTopRec0.Stat0) > 0 Then
            ' Only N, L, B and J reach this hard check. Example: CredLimit0 "1000", Due 800,
            ' overDue 300 gives 1100 > 1000, so the user is asked. A zero or blank limit disables
            ' the check.
            If (Due(0) + overDue(0)) > Val(custrec0.CredLimit0) And Val(custrec0.CredLimit0) > 0 Then
                ' Hold Customer's credit stoppers
                If UCase(InputBox("This Customer has gone over their Credit Limit !" & Chr(13) + "If you have Permission to Exceed Limit!" + Chr(13) + "Type the word Yes ", "Danger")) <> "YES" Then
                    ExitNewBut_Click(sender, e)
                    Exit Sub
                End If
                'check for code and put up if code set**************************************************************************
                If Val(Trim(pinSetup0.pincredlimit0)) <> 0 Then
                    PasswordForm.Label2.Text = "Credit Limit Bypass Pin"
                    ' password is set to 13 before the PIN dialog; a value of 0 after it closes
                    ' abandons the document.
                    password = 13
                    PasswordForm.ShowDialog()
                    Activate()
                    Me.BringToFront()
                    If password = 0 Then
                        ExitNewBut_Click(sender, e) : Exit Sub
                    End If
                End If
            End If
        End If  ' end of credit check
        ' Quotes and estimates only get an OK/Cancel warning, and Cancel abandons. Hire documents
        ' go through no credit check.
        If (IvTopRec0.Stat0 = "Q" Or IvTopRec0.Stat0 = "E") And (Due(0) + overDue(0)) > Val(custrec0.CredLimit0) And Val(custrec0.CredLimit0) > 0 Then
            If MsgBox("This Customer has gone over their Credit Limit !", MsgBoxStyle.OkCancel + MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, " Warning Only! ") = MsgBoxResult.Cancel Then
                ExitNewBut_Click(sender, e)
                Exit Sub
            End If
        End If
        Pre = Trim(CompSetup0.ivprefix0)
        ' A numeric nonzero prefix blocks L, B and J; this exit leaves the panel open and saves
        ' nothing.
        If Val(Pre) > 0 And InStr("LBJ", IvTopRec0.Stat0) > 0 Then
            Beep()
            MsgBox("Not used in Repetitive Invoicing (Numbered Book Prefix's)", MsgBoxStyle.Critical, " ")
            Exit Sub
        End If
        IvTopRec0.IPre0 = Pre
        IvTopRec0.job0 = jobbox.Text
        IvTopRec0.order0 = OrderBox.Text
        ' Spare1Box is padded with 26 spaces and split. Example: "ABC" gives spare10 = "ABC" plus
        ' 13 spaces, and spare20 = 10 spaces.
        IvTopRec0.spare10 = Mid(Spare1Box.Text + Space(26), 1, 16)
        IvTopRec0.spare20 = Mid(Spare1Box.Text + Space(26), 17, 10)

        IvTopRec0.code0 = code1Box.Text
        IvTopRec0.recordnum0 = Space(5) ' used to hold record no in list

        IvTopRec0.printStat0 = "0"
        IvTopRec0.PageLen0 = Space(2) ' # of lines on page form to use 
        IvTopRec0.Page2recnum0 = Space(5) ' record number of page 2
        IvTopRec0.Actnum0 = custrecnum.ToString
        IvTopRec0.LinkedActnum0 = custrec0.LINK0
        IvTopRec0.name0 = custrec0.name0
        IvTopRec0.first0 = custrec0.first0
        getInvoiceContactF(0)

        IvTopRec0.add0 = custrec0.add0
        IvTopRec0.city0 = custrec0.city0
        IvTopRec0.post0 = custrec0.post0
        'Aug 28, 2018 **************************************************************************
        IvTopRec0.Dadd0 = custrec0.Dadd0 ' add delivery address 
        IvTopRec0.Dcity0 = custrec0.Dcity0
        IvTopRec0.Dpost0 = custrec0.Dpost0
        'Aug 28, 2018 ***************************************************************************
        IvTopRec0.add2tag0 = custrec0.add2Tag0 ' delivery address use flag
        IvTopRec0.sentEmail0 = "0"
        ' A term of "7" becomes "07"; a blank term becomes "00".
        IvTopRec0.term0 = Format(Val(custrec0.term0), "00")
        IvTopRec0.rate0 = custrec0.rate0
        IvTopRec0.md0 = custrec0.md0
        IvTopRec0.IDay0 = dateday0
        IvTopRec0.IMonth0 = datemonth0
        IvTopRec0.IYear0 = dateyear0
        IvTopRec0.taxnum0 = custrec0.taxnum0
        ' The date is built as year, two-digit month and two-digit day; month 3 and day 9 give the
        ' year followed by "0309".
        IvTopRec0.crdate0 = Year(DatePicker.Value) & Format(Month(DatePicker.Value), "00") & Microsoft.VisualBasic.Format(Day(DatePicker.Value), "00")
        IvTopRec0.time0 = hrBox.Text + ":" + minBox.Text
        IvTopRec0.invTotal0 = "0"
        IvTopRec0.PartPaid0 = "0"
        IvTopRec0.LabourTot0 = "0"
        IvTopRec0.invtaxtot0 = "0"
        IvTopRec0.ProfitXTaxTot0 = "0"
        IvTopRec0.pointBAL0 = "0" 'Oct 2007 bug fix
        ' Combo indexes start at 0 while User0 is read at H + 1, so list item k maps to
        ' User0(k+1). No selection (-1) reads User0(0).
        H = salesCombo.SelectedIndex ' find person in Index of list
        IvTopRec0.Staff0 = User0(H + 1).userNum0
        IvTopRec0.PaymentType0 = Space(10)
        IvTopRec0.locktag0 = "0" ' flag to lock by data entry person
        IvTopRec0.doctag0 = "0"

        H = serviceCombo.SelectedIndex ' find person in Index of list
        IvTopRec0.ServiceMan0 = Format(Val(User0(H + 1).userNum0), "00")
        IvTopRec0.JobStat0 = JobStatCombo.SelectedIndex.ToString
        IvTopRec0.Jobclass0 = jobclassCombo.SelectedIndex.ToString
        IvTopRec0.JobHours0 = JobLenBox.Text
        ' All 80 invoice lines are blanked, and IvListOrig0 gets the same blank values.
        For LineNo As Integer = 1 To 80
            cleanInvline(ivlist0(LineNo)) : IvListOrig0(LineNo) = ivlist0(LineNo)
        Next LineNo
        If PDACk.Checked Then
            If MsgBox("Sync this Invoice to a Mobile Computer for Service Person" & Chr(13) & "When next connected.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "New Invoice") = MsgBoxResult.Yes Then
                ' A non-empty job box stops the whole creation here, with the panel open and
                ' nothing saved; five spaces in pda0 means no sync.
                If Trim(IvTopRec0.job0) <> "" Then
                    MsgBox("The " & Trim(AllSetup0.InvjobName0) & " Field must be left empty to Sync to mobile devices to hold Job Number." & vbCr & _
                           "NOTE: If the Mobile Job No. is in the box this is OK ", MsgBoxStyle.Exclamation, " Error Please Fix ") : Exit Sub
                End If
                IvTopRec0.pda0 = "Sync"
            Else
                IvTopRec0.pda0 = "     "
            End If
        Else
            IvTopRec0.pda0 = "     "
        End If

        ' Closing the panel here also saves the options again; after this point only a failed
        ' invoice-number lookup can stop the document.
        ExitNewBut_Click(sender, e) 'HERE end if not exit


        ' FindEmptyInvoice looks in the prefix's invtop.iv3 file and sets InvNumber; a result of 0
        ' stops here before anything is saved.
        FindEmptyInvoice(Pre + "invtop.iv3", 0, InvNumber, IvTopLn) 'find one
        If InvNumber = 0 Then
            MsgBox("Can not open Invoice book (User Cancelled)" + vbCr + " OR " + vbCr + "Invoice number max size is set to " + AllSetup0.InvPerBook0 + vbCr + "And Invoice book " + Pre + " is Full!" + vbCr + "Please change Book Prefix first.", MsgBoxStyle.Critical, Nothing)
            Exit Sub
        End If
        saveInvoice(Pre, InvNumber) 'save this one off
        ' ********** Now fix up the customer file for new INVOICE LAST DATE and LAST NUMBER ******************************
        loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
        If lockSalesManCk.Checked Then
            custrec0.ActToPay0 = "1"
            ' With the sales person locked, ccat0 stores the selected sales index + 1 plus a
            ' space; otherwise it stores "  0".
            custrec0.ccat0 = (salesCombo.SelectedIndex + 1).ToString + " "
        Else
            custrec0.ActToPay0 = "0"
            custrec0.ccat0 = "  0"
        End If
        If lastContactCk.Checked Then custrec0.credact0 = dateday0 & "-" & datemonth0 & "-" & dateyear0
        If LastServiceCk.Checked Then
            ' lastinv0 joins prefix and number; prefix "A" with number 125 gives "A125".
            custrec0.lastinv0 = Pre + InvNumber.ToString : custrec0.lastdate0 = dateday0 & "-" & datemonth0 & "-" & dateyear0
        End If
        saveone("Anamedata.bw3", 0, custrecnum, 10, custln)
        ' end of change to dat here **********************************
        newinvtag = 1 'flag to add new lines
        ' newinvtag and invreturn are set before InvTopForm is shown, and this form is then
        ' hidden.
        invreturn = 3 : InvTopForm.Show() ' blank invoice
        Me.Hide()
    End Sub
    Private Sub TotalsCk_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TotalsCk.CheckedChanged
        ' checkstop = 1 swallows a single change event and resets itself, so only the next user
        ' toggle re-saves and re-totals.
        If checkstop = 1 Then checkstop = 0 : Exit Sub
        savenewopt()
        retotaltags = 1
        ' retotaltags is set before Selectbut_Click so the list reloads with the new totals
        ' option.
        Selectbut_Click(sender, e)
    End Sub
    Private Sub jobbox_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles jobbox.Enter, jobbox.MouseEnter, Spare1Box.MouseEnter, Spare1Box.Enter, code1Box.MouseEnter, code1Box.Enter, OrderBox.MouseEnter, OrderBox.Enter, LastServiceCk.MouseEnter, TotalsCk.MouseEnter, lastContactCk.MouseEnter, allactCk.MouseEnter, UserChangeBut.MouseEnter, saveuserBut.MouseEnter
        helpbox.Text = sender.tag
    End Sub
    Private Sub ExitNewBut_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitNewBut.Enter, EstNewBut.MouseEnter, EstNewBut.Enter, laybuyNewBut.Enter, laybuyNewBut.MouseEnter, jobNewBut.Enter, jobNewBut.MouseEnter, HirenewBut.Enter, HirenewBut.MouseEnter, BackordNewBut.Enter, BackordNewBut.MouseEnter, ExitNewBut.MouseEnter, QuoteNewBut.MouseEnter, QuoteNewBut.Enter, newinvBut.MouseEnter, newinvBut.Enter
        helpbox.Text = sender.tag
    End Sub
    Private Sub UserChangeBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserChangeBut.Click
        H = salesCombo.SelectedIndex
        ' A selection is required. An empty reply from either prompt, including Cancel, leaves
        ' that value unchanged, but the record is still saved below.
        If H = -1 Then Beep() : MsgBox("Select a place in the list to change First.") : Exit Sub
        Rub = BCaseF(InputBox(" Type in Sales Person's Name in < 14 characters ", "Change Sales person", User0(H + 1).username0), 0, 0)
        If Rub <> "" Then
            User0(H + 1).username0 = Rub
            Rub = BCaseF(InputBox(" Type in Sales Person's Email Address in < 50 characters ", "Change Sales person Email", User0(H + 1).userEmail0), 0, 0)
            If Rub <> "" Then User0(H + 1).userEmail0 = Rub
            ' Both combos get the same text at index H because they hold the same user list.
            salesCombo.Items.Item(H) = User0(H + 1).userNum0 + " - " + User0(H + 1).username0
            serviceCombo.Items.Item(H) = User0(H + 1).userNum0 + " - " + User0(H + 1).username0
        End If
        ' Only record H + 1 of UserName6.fil under memoPath is written.
        saveNoPath(memoPath + "UserName6.fil", 0, H + 1, 4, Userln)
    End Sub
    Private Sub changBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles changBut.Click
        ' Works like UserChangeBut_Click but takes the index from serviceCombo.
        H = serviceCombo.SelectedIndex
        If H = -1 Then Beep() : MsgBox("Select a place in the list to change First.") : Exit Sub
        Rub = BCaseF(InputBox(" Type in Serviceman's Name in < 14 characters ", "Change Serviceman", User0(H + 1).username0), 0, 0)
        If Rub <> "" Then
            User0(H + 1).username0 = Rub
            Rub = BCaseF(InputBox(" Type in Serviceman's Email Address in < 50 characters ", "Change Sales person Email", User0(H + 1).userEmail0), 0, 0)
            If Rub <> "" Then User0(H + 1).userEmail0 = Rub
            salesCombo.Items.Item(H) = User0(H + 1).userNum0 + " - " + User0(H + 1).username0
            serviceCombo.Items.Item(H) = User0(H + 1).userNum0 + " - " + User0(H + 1).username0
        End If
        saveNoPath(memoPath + "UserName6.fil", 0, H + 1, 4, Userln)
    End Sub
    Private Sub custlist_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles custlist.MouseDoubleClick
        ' listPanel is disabled while the new-invoice panel is open, so double-clicks are ignored
        ' until ExitNewBut_Click re-enables it.
        If listPanel.Enabled Then
            Selectbut_Click(" ", e)
        End If
    End Sub
End Class
