' Emails, exports and prints the invoices selected in the Listall list, driving utilform and
' EmailForm and writing send or print status back to each saved invoice. The email handler
' validates the selection and shows utilform modally. It then walks IvAray0 in array order, loads
' each selected invoice into IvTopRec0 and, depending on K, exports, sends, collects attachments
' or writes XML. emailsSend reads IvTopRec0, the contact records and emlcnt, and reports success
' through eSentOkTag, which the caller checks before saving. The print handler follows the same
' loop with PrintDocument1.
Imports RareFind.IO
Imports RareFind.VB
Imports C1.Win.C1Spell
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Listall rows are zero-based while IvAray0 is one-based, so list row n always maps to
    ''' IvAray0(n + 1).
    ''' </summary>
    Private Sub emailSelBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles emailSelBut.Click
        PriEmlPanel.Visible = False
        Listall.Focus()
        If Listall.Items.Count = 0 Then MsgBox("No Items In List ") : Exit Sub
        If Listall.SelectedIndices.Count = 0 Then MsgBox("A Invoice Was Not Selected") : Exit Sub
        CNT = 0
        ' The focused row is the reference, so the focused item of row 0 reads IvAray0(1).
        listallindex = Listall.FocusedItem.Index
        listallnum = listallindex + 1
        Dim compare1 As Object = Val(IvAray0(listallnum).Actnum0)
        ' BulkPDFBut stays enabled only when every selected invoice has the same account number as
        ' the focused one; selections with accounts 12, 12 and 15 disable it.
        utilform.BulkPDFBut.Enabled = True
        For Each I In Listall.SelectedIndices
            If Val(IvAray0(I + 1).Actnum0) <> compare1 Then utilform.BulkPDFBut.Enabled = False
        Next
        If Listall.SelectedIndices.Count > 1 Then
            ' MsgBox returns 1 for OK and 2 for Cancel, so anything but 1 ends the handler.
            CNT = MsgBox("Press OK to Email Selected Invoices Only" + vbCr + "Press Cancel to Exit ",
                         MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "More than one Item was selected")
            If CNT <> 1 Then Exit Sub
        End If
        ' The two branches differ only in ShowCk, which is hidden when several invoices are
        ' selected.
        If Listall.SelectedIndices.Count > 1 Then
            utilform.PickPanel.Visible = True
            utilform.defBut.Visible = False
            utilform.defConBut.Visible = False
            utilform.BulkPDFBut.Visible = True
            utilform.MakePdfBut.Visible = True
            utilform.ShowCk.Visible = False
            utilform.xmlBut.Visible = True
        Else
            utilform.PickPanel.Visible = True
            utilform.defBut.Visible = False
            utilform.defConBut.Visible = False
            utilform.BulkPDFBut.Visible = True
            utilform.MakePdfBut.Visible = True
            utilform.ShowCk.Visible = True
            utilform.xmlBut.Visible = True
        End If
        utilform.Width = 239
        utilform.ShowDialog()
        ' ShowCk is made visible again so the next opening of utilform does not inherit the hidden
        ' state.
        utilform.ShowCk.Visible = True
        Activate() : BringToFront()
        ' A K of 0 after the dialog closes means nothing is sent.
        If K = 0 Then Cursor = Cursors.Default : Exit Sub
        emailType = K
        emailsendlable.Visible = True
        ' sec stays 1 unless the questions below run; it is the pause emailsSend waits after each
        ' message.
        sec = 1
        ' The delay, read receipt and copy questions are asked only for a multi-selection when K
        ' is not 6, 7 or 10.
        If Listall.SelectedIndices.Count > 1 And K <> 6 Then
            If K <> 7 And K <> 10 Then
                sec = Val(InputBox("Set time delay between emails default is 3 sec." + vbCr + "( 1 to 60 )", "Send Timer", "3"))
                ' Val of non-numeric input gives 0, so blank text or a value such as 90 both fall
                ' back to 3 seconds.
                If sec < 1 Or sec > 60 Then sec = 3
                If MsgBox("Do you wish to have a Email 'Read Receipt' Returned for emailed Invoices?",
                          MsgBoxStyle.YesNo + MsgBoxStyle.Question, " Read Receipt ") = MsgBoxResult.No Then
                    EmailForm.ReadreceiptCk.Checked = False
                Else
                    EmailForm.ReadreceiptCk.Checked = True
                End If
                If MsgBox("Do you wish to have a Email COPY Sent to Your Default Email Program?",
                          MsgBoxStyle.YesNo + MsgBoxStyle.Question, " COPY TO YOU ") = MsgBoxResult.No Then
                    EmailForm.copyCk.Checked = False
                Else
                    EmailForm.copyCk.Checked = True
                End If
            End If
        End If
        loaddate()
        Dim Act, copyNum As Integer
        Dim invRow As Integer = 1
        ' 6 is MsgBoxResult.Yes, so prices are shown unless setup asks and the user answers No.
        printToT = 6
        If CompSetup0.AskAmounts0 = "1" Then printToT = MsgBox("Do you wish to show item Prices on Invoice?" + vbCr + vbCr +
                                                "NOTE: This message can be turned off in setup", MsgBoxStyle.YesNo +
                                                MsgBoxStyle.Question, "Email Invoice")
        eSentOkTag = 0
        ' Selected rows are processed in array order, not in the order they were clicked.
        Do While invRow <= IvArayEndi
            If Listall.Items(invRow - 1).Selected Then
                Dim invPrefix As String = IvAray0(invRow).IPre0
                Act = Val(IvAray0(invRow).recordnum0)
                ' Everything below reads the invoice from IvTopRec0 rather than IvAray0, so this
                ' load must come first.
                loadInvoice(invPrefix, Act)
                loadone("ANamecont.bw1", 0, Val(IvTopRec0.Actnum0), 13, 750)
                emailsendlable.Visible = True
                emailsendlable.Text = " Sending Email Invoice " + IvTopRec0.IPre0 + IvTopRec0.recordnum0 + "  " + IvTopRec0.name0
                emailsendlable.Refresh()
                copys = 1
                ' The layout follows the status letter: P, N, H or L use the invoice layout, E or
                ' Q the quote layout, J the job layout; any other status keeps the previous
                ' doctype.
                If InStr("PNHL", IvTopRec0.Stat0) > 0 Then doctype = Val(CompSetup0.InvLayout0)
                If InStr("EQ", IvTopRec0.Stat0) > 0 Then doctype = Val(CompSetup0.QutLayout0)
                If IvTopRec0.Stat0 = "J" Then doctype = Val(CompSetup0.JobLayout0)
                For copyNum = 1 To copys
                    J = 0 : I = 0 : pageNum = 1
                    temptot = 0 : tot = 0 : subtot = 0 : Gtot = 0
                    Enabled = False
                    ' With a single selection emlcnt is 1, which makes emailsSend show EmailForm
                    ' for review; with several it is 0, so messages go out without the dialog when
                    ' the address contains "@".
                    If K = 4 Or K = 2 Then  'send as pdf
                        exportToEmail()
                        If Listall.SelectedIndices.Count = 1 Then
                            emlcnt = 1
                        Else
                            emlcnt = 0
                        End If
                        emailsSend() : emlcnt = 0
                    End If
                    If K = 1 Or K = 3 Then
                        If Listall.SelectedIndices.Count = 1 Then
                            emlcnt = 1
                        Else
                            emlcnt = 0
                        End If
                        emailsSend() : emlcnt = 0
                    End If
                    ' Mode 7 only exports and queues each PDF; the path matches the one emailsSend
                    ' builds, and Val drops leading zeros, so record "0042" with prefix "IN" gives
                    ' "...-IN42.PDF".
                    If K = 7 Then
                        Dim InvStatus As String
                        InvoiceStatus(InvStatus)
                        exportToEmail()
                        EmailForm.Attachlst.Items.Add(NetPath + "documents\" + "computer" + computer + "\" + _
                                                                InvStatus + "-" + IvTopRec0.IPre0 + Val(IvTopRec0.recordnum0).ToString + ".PDF")
                        ' Attachments must be as long as Attachlst before emailsSend copies the
                        ' list into it.
                        ReDim Preserve EmailForm.Attachments(EmailForm.Attachlst.Items.Count - 1)
                        eSentOkTag = 1
                    End If
                    If K = 10 Then
                        Enabled = False
                        exportToEmail()
                        eSentOkTag = 1
                        Enabled = True
                        ' Mode 10 exports without sending and clears folderCk afterwards.
                        utilform.folderCk.Checked = False
                    End If
                    If K = 6 Then
                        Enabled = False
                        ' When useXML20 is 1, xml1 and xml2 run in that order instead of xml.
                        If Val(CompSetup0.useXML20) = 1 Then
                            xml1()
                            xml2()
                        Else
                            xml()
                        End If
                        eSentOkTag = 1 : Enabled = True
                    End If
                    Enabled = True
                Next
                copyNum = 0
                ' Only a successful send is saved; the invoice date is moved to today only if the
                ' invoice was never printed or emailed before.
                If eSentOkTag = 1 Then
                    If Val(IvTopRec0.printStat0) = 0 And Val(IvTopRec0.sentEmail0) = 0 Then
                        IvTopRec0.IDay0 = dateday0
                        IvTopRec0.IMonth0 = datemonth0
                        IvTopRec0.IYear0 = dateyear0
                    End If
                    IvTopRec0.sentEmail0 = "2"
                    saveInvoice(IvTopRec0.IPre0, Val(IvTopRec0.recordnum0))
                    eSentOkTag = 0
                End If
                ' Writing the record back keeps the list array in step with what was saved.
                IvAray0(invRow) = IvTopRec0
            End If
            invRow += 1
        Loop
        ' For mode 7 one email carries every queued PDF; both emailType 4 and 2 take the PDF
        ' branch in emailsSend, and emlcnt 1 forces the dialog.
        If K = 7 Then
            emlcnt = 1
            If Val(CompSetup0.condPrn0) = 1 Then emailType = 4 Else emailType = 2
            emailsSend() : emlcnt = 0
        End If
        Cursor = Cursors.Default : emailsendlable.Visible = False
        Activate() : BringToFront() : Listall.Focus() : Listall.Select()
    End Sub

    ''' <summary>
    ''' Builds one message for the invoice in IvTopRec0 and sends it by SMTP or Outlook, setting
    ''' eSentOkTag to 1 on SMTP success.
    ''' </summary>
    Sub emailsSend()
        Dim toIt As String = ""
        emailCleantag = 1
        EmailForm.lheadCk.Visible = False : EmailForm.lheadCk.Checked = False

        EmailForm.Host = Trim(pinSetup0.EmailSMTP0) + " "
        EmailForm.From = Trim(pinSetup0.EmailAdd0) + " "
        ' When setup holds no sender address, HEAD0(6) is used instead.
        If Trim(pinSetup0.EmailAdd0) = "" Then EmailForm.From = Trim(HEAD0(6).textdata0)
        ' A contact number below 1 is forced to 1 so the zero-based contact index is never
        ' negative.
        If Val(IvTopRec0.contactnum0) < 1 Then IvTopRec0.contactnum0 = "1"
        ivemailto = Trim(contactaray0.cLine0(Val(IvTopRec0.contactnum0) - 1).cemail0)
        Dim WT As Integer
        WT = 1
        Dim LinkNum As Integer
        Do
            LinkNum = Val(Mid(contactaray0.cLine0(Val(IvTopRec0.contactnum0) - 1).cemaillink0, WT, 1))
            If LinkNum > 0 Then
                ' A linked address is added only if "@" appears after its first character.
                If InStr(Trim(contactaray0.cLine0(LinkNum - 1).cemail0), "@") > 1 Then ivemailto = ivemailto + "," + Trim(contactaray0.cLine0(LinkNum - 1).cemail0)
            End If
            WT += 1
        Loop Until WT > 3
        EmailForm.To = ivemailto
        Dim ftemp As String = ""
        Dim stemp As String = ""
        ' toIt is filled by InvoiceStatus and then used as the status word in the subject and the
        ' PDF file name.
        InvoiceStatus(toIt)
        EmailForm.Subject = toIt + " " + IvTopRec0.IPre0 + IvTopRec0.recordnum0 + " From " + Trim(HEAD0(1).textdata0)
        If Trim(IvTopRec0.order0) <> "" Then
            EmailForm.Subject = EmailForm.Subject + " For " + Trim(AllSetup0.InvOrderName0) + " " + Trim(IvTopRec0.order0)
        End If
        EmailForm.Message = " TO " + Trim(IvTopRec0.first0) + " " + Trim(IvTopRec0.name0) + " ... Account No. " + (IvTopRec0.Actnum0) +
                            "... FROM " + Trim(HEAD0(1).textdata0) + " .. " + Trim(HEAD0(2).textdata0) + " .. " + Trim(HEAD0(3).textdata0)
        ' emailType 2 or 4 gets the PDF body text, 1 or 3 the HTML body.
        If emailType = 2 Or emailType = 4 Then EmailForm.HTMLMessage = GetPdfMessage()
        If emailType = 1 Or emailType = 3 Then EmailForm.HTMLMessage = GetHTMLMessage()
        EmailForm.attachLHeadFile = True
        ' Mode 7 keeps the attachments queued by the caller; every other mode starts from an empty
        ' list.
        If K <> 7 Then EmailForm.Attachlst.Items.Clear() : EmailForm.Attachments = Nothing
        If emailType = 2 Or emailType = 4 Then
            If K <> 7 Then
                EmailForm.Attachlst.Items.Add(NetPath + "documents\" + "computer" + computer + "\" + toIt + "-" +
                                                                    IvTopRec0.IPre0 + Val(IvTopRec0.recordnum0).ToString + ".PDF")
                ReDim Preserve EmailForm.Attachments(EmailForm.Attachlst.Items.Count - 1)
            End If
            ' CopyTo needs Attachments already sized to the list count, which the ReDim calls
            ' ensure.
            EmailForm.Attachlst.Items.CopyTo(EmailForm.Attachments, 0) 'now we have to convert from System.Object[] to String[]
            EmailForm.defaultbut.Visible = True
        Else
            EmailForm.defaultbut.Visible = False
        End If
        ' Outlook is used only when it is enabled in setup and emlcnt is 1; otherwise the message
        ' goes by SMTP.
        If Val(pinSetup0.useOutlook0) = 0 Or emlcnt = 0 Then
            Cursor = Cursors.WaitCursor : DocManType = 0
            ' The dialog opens when the address lacks "@" or a review was requested; Cancel or
            ' Ignore returns without sending.
            If InStr(EmailForm.To, "@") = 0 Or emlcnt = 1 Then
                EmailForm.ShowDialog()
                BringToFront() : Activate()
                If EmailForm.DialogResult = System.Windows.Forms.DialogResult.Cancel Or
                   EmailForm.DialogResult = System.Windows.Forms.DialogResult.Ignore Then
                    EmailForm.Attachments = Nothing
                    emailsendlable.Visible = False : Cursor = Cursors.Default : Exit Sub
                End If
            Else
                ' Without the dialog the text boxes are filled directly, because the send below
                ' reads them.
                EmailForm.FromTxt.Text = EmailForm.From
                EmailForm.ToTxt.Text = EmailForm.To
                EmailForm.HostnameTxt.Text = EmailForm.Host
                EmailForm.SubjectTxt.Text = EmailForm.Subject
                EmailForm.MessageTxt.Text = EmailForm.Message
            End If 'finally send it off
            Cursor = Cursors.WaitCursor
            Application.DoEvents()
            EmailForm.Refresh() : Application.DoEvents()          ' ...possibly this may resolve the Outlook Security Warning
            ' The first address becomes the main recipient and the rest a list joined by ", ":
            ' "a@x,b@y,c@z" gives "a@x" and "b@y, c@z". A comma at index 0 is not split.
            I = EmailForm.ToTxt.Text.IndexOf(",")
            If (I > 0) Then
                stemp = EmailForm.ToTxt.Text.Substring(0, I)
                ftemp = Trim(EmailForm.ToTxt.Text.Substring(I + 1))
                ftemp = Replace(ftemp, ",", ", ")
            Else
                stemp = EmailForm.ToTxt.Text
                ftemp = ""
            End If
            eSentOkTag = 0

redoit:
            redone = 0
            ' A return value of 0 means the message was accepted.
            Dim EJ As Integer = EmailForm.SendSMTPEmail(Trim(pinSetup0.EmailSMTP0), EmailForm.Message, EmailForm.HTMLMessage, EmailForm.FromTxt.Text, stemp,
                              ftemp, EmailForm.SubjectTxt.Text, EmailForm.Attachments)

            If Not EJ = 0 Then
                ' On failure the user may resend, which waits 10 seconds and jumps back to redoit,
                ' or skip, leaving eSentOkTag at 0.
                Dim reTry As Integer = MsgBox("ERROR in sending email please check the " + Rub + vbCr +
                                              EmailForm.ToTxt.Text + vbCr + custrec0.custnum0.ToString + " " + Trim(custrec0.name0) + vbCr +
                                              "Please wait 2 minutes for host buffer to clear" + vbCr +
                                              "Press YES to Resend or NO to Skip", MsgBoxStyle.YesNo + MsgBoxStyle.Critical +
                                              MsgBoxStyle.Question, "EMAIL ERROR EMAIL NOT SENT")
                If reTry = MsgBoxResult.Yes Then
                    'wait 10 sec resend the email
                    timedelay(10) : mailSent = True
                    GoTo redoit
                Else
                    timedelay(sec) : Cursor = Cursors.Default : mailSent = True
                End If
            Else
                eSentOkTag = 1
            End If 'send ok
            'wait a few seconds
            timedelay(sec) : Cursor = Cursors.Default

            ' Both error branches set mailSent to True before this loop, which keeps the form
            ' responsive while it waits.
            Do Until mailSent = True
                Application.DoEvents()
            Loop

            ' redone is cleared at redoit, so only a 1 set during the wait triggers another send.
            If redone = 1 Then GoTo redoit

            ' The copy goes to the sender's own address, with a subject starting "(COPY) Sent: "
            ' plus the customer name, the subject and the main recipient.
            If EmailForm.copyCk.Checked = True Then
                Dim xi As String
                Application.DoEvents()
                xi = "Sent: " + Trim(custrec0.name0)
                If EmailForm.SendSMTPEmail(Trim(pinSetup0.EmailSMTP0), EmailForm.Message, EmailForm.HTMLMessage, EmailForm.FromTxt.Text,
                                  EmailForm.FromTxt.Text, " ", "(COPY) " + xi + " / " + EmailForm.SubjectTxt.Text + " / " + stemp, EmailForm.Attachments) <> 0 Then
                    MsgBox("ERROR in sending email ** COPY ** please check " + Rub + " settings",
                           MsgBoxStyle.Critical, "EMAIL ERROR")
                End If
            End If
            ' This fixed 2 second pause follows every SMTP send, on top of the sec delay.
            timedelay(2)      'wait 2 seconds
        Else
            EmailForm.attachLHeadFile = True
            ' Only the OtherError result is reported; it also clears eSentOkTag so the caller does
            ' not save the invoice as sent.
            If EmailForm.SendOutlookEmail(Trim(EmailForm.Message) + "<BR>", EmailForm.HTMLMessage, EmailForm.To, EmailForm.Subject, EmailForm.Attachments) = EmailForm.EmailModError.OtherError Then MsgBox("Outlook could not create the email") : eSentOkTag = 0
        End If
        ' Clearing the attachments leaves the next call starting empty.
        EmailForm.Attachments = Nothing
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Prints each selected invoice, marking it printed and saving it before its copies print.
    ''' </summary>
    Private Sub printSelbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printSelbut.Click
        PriEmlPanel.Visible = False
        Listall.Focus()
        If Listall.Items.Count = 0 Then MsgBox("No Items In List ") : Exit Sub
        If Listall.SelectedIndices.Count = 0 Then MsgBox("A Invoice Was Not Selected") : Exit Sub
        CNT = 0
        If Listall.SelectedIndices.Count > 1 Then
            CNT = MsgBox("Press OK to print Selected Invoices Only" + vbCr +
                        "Press Cancel to Exit print." + vbCr + "NOTE: If print 2 times is set in setups" +
                        vbCr + "then you will get 2 Printouts of each.", MsgBoxStyle.OkCancel + MsgBoxStyle.Question,
                        "More than one Item was selected")
            If CNT <> 1 Then Exit Sub
        End If
        loaddate()
        Dim Act, copyNum As Integer
        Dim invRow As Integer = 1
        printToT = 6
        If CompSetup0.AskAmounts0 = "1" Then printToT = MsgBox("Do you wish to show item Prices on Invoice?" + vbCr + vbCr +
                                                "NOTE: This message can be turned off in setup",
                                                MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Print Invoice")
        Do While invRow <= IvArayEndi
            If Listall.Items(invRow - 1).Selected Then
                Dim invPrefix As String = IvAray0(invRow).IPre0
                Act = Val(IvAray0(invRow).recordnum0)
                loadInvoice(invPrefix, Act)
                ' The same date rule as email applies: today's date is used only if the invoice
                ' was never printed or emailed.
                If Val(IvTopRec0.printStat0) = 0 And Val(IvTopRec0.sentEmail0) = 0 Then
                    IvTopRec0.IDay0 = dateday0
                    IvTopRec0.IMonth0 = datemonth0
                    IvTopRec0.IYear0 = dateyear0
                End If
                IvTopRec0.printStat0 = "1"
                saveInvoice(IvTopRec0.IPre0, Val(IvTopRec0.recordnum0))
                copys = 1
                If InStr("PNHL", IvTopRec0.Stat0) > 0 Then
                    doctype = Val(CompSetup0.InvLayout0)
                    ' Each document type prints twice when its own twice-printing setup value is
                    ' 1.
                    If Val(CompSetup0.IxTwo0) = 1 Then copys = 2 Else copys = 1
                End If
                If InStr("EQ", IvTopRec0.Stat0) > 0 Then
                    doctype = Val(CompSetup0.QutLayout0)
                    If Val(CompSetup0.QxTwo0) = 1 Then copys = 2 Else copys = 1
                End If
                If IvTopRec0.Stat0 = "J" Then
                    doctype = Val(CompSetup0.JobLayout0)
                    If Val(CompSetup0.JxTwo0) = 1 Then copys = 2 Else copys = 1
                End If
                P = 0
                emailType = 0
                ' A paper source chosen earlier is applied before printing; otherwise the default
                ' stays.
                If paperbin IsNot Nothing Then PrintDocument1.DefaultPageSettings.PaperSource = paperbin
                For copyNum = 1 To copys
                    ' Counters are reset before each copy so every copy starts at page 1 with zero
                    ' totals.
                    J = 0 : I = 0 : pageNum = 1
                    temptot = 0 : tot = 0 : subtot = 0 : Gtot = 0
                    PrintDocument1.Print()
                Next
                copyNum = 0
                IvAray0(invRow) = IvTopRec0
            End If
            invRow += 1
        Loop
        Activate() : BringToFront() : Listall.Focus() : Listall.Select()
    End Sub

    Private Sub printEmailSelbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printEmailSelbut.Click
        ' Clicking toggles PriEmlPanel, showing it when hidden and hiding it when shown.
        If PriEmlPanel.Visible = False Then PriEmlPanel.Visible = True : Exit Sub
        PriEmlPanel.Visible = False
    End Sub
End Class
