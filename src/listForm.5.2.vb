' Prints or emails the invoices selected in the Listall view, and shows or hides the panel that
' offers those two actions. Both paths walk the 1-based IvAray0 array in step with the 0-based
' list rows. For each selected row they load the invoice into IvTopRec0, pick a layout from its
' status letter, and write the updated record back to both the file and the array. Emailing first
' asks utilform for a mode in K, then either sends each invoice through emailsSend, or for K = 7
' gathers every exported PDF and sends them together once the loop ends. emailsSend picks SMTP or
' Outlook and records success in eSentOkTag, which the caller reads to mark the invoice as
' emailed.
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    Private Sub emailSelBut_Click(sender As Object, e As EventArgs) Handles emailSelBut.Click

        Dim recN As Integer
        Dim preN As String
        Dim temp As Object
        Dim N As Integer

        ' Hides the print/email panel opened by printEmailSelbut and checks that the list has rows
        ' and at least one selected before anything else runs.
        PriEmlPanel.Visible = False
        Listall.Focus()
        If Listall.Items.Count = 0 Then
            MsgBox("No Items In List ")
            Return
        End If
        If Listall.SelectedIndices.Count = 0 Then
            MsgBox("A Invoice Was Not Selected")
            Return
        End If
        CNT = 0

        ' IvAray0 is 1-based while list indices start at 0, so row index 0 maps to IvAray0(1).
        listallindex = Listall.FocusedItem.Index
        listallnum = listallindex + 1
        temp = Val(IvAray0(listallnum).Actnum0)
        ' Bulk PDF stays enabled only if every selected invoice has the same account number as the
        ' focused row. For example, accounts 15, 15 and 22 disable it.
        utilform.BulkPDFBut.Enabled = True
        For Each I In Listall.SelectedIndices
            If Val(IvAray0(I + 1).Actnum0) <> temp Then utilform.BulkPDFBut.Enabled = False
        Next
        If Listall.SelectedIndices.Count > 1 Then
            ' MsgBox returns 1 (vbOK) for OK, so any other answer abandons the action.
            CNT = MsgBox("Press OK to Email Selected Invoices Only" & vbCr & "Press Cancel to Exit ", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "More than one Item was selected")
            If CNT <> 1 Then Return
        End If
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
        utilform.ShowCk.Visible = True
        Activate()
        Me.BringToFront()
        ' K is read after utilform closes; zero means nothing was chosen and the action ends here.
        If K = 0 Then
            Me.Cursor = Cursors.Default

            Return
        End If

        ' emailsSend reads emailType to choose between the PDF and HTML message bodies.
        emailType = K
        emailsendlable.Visible = True

        ' The delay defaults to 1 second and is only asked for when several invoices go out in
        ' modes other than 6, 7 and 10. An entry outside 1 to 60, such as 90 or a blank (Val gives
        ' 0), becomes 3.
        sec = 1
        If Listall.SelectedIndices.Count > 1 And K <> 6 Then
            If K = 7 Or K = 10 Then GoTo lab0
            sec = Val(InputBox("Set time delay between emails default is 3 sec." & vbCr & "( 1 to 60 )", "Send Timer", "3"))
            If sec < 1 Or sec > 60 Then sec = 3

            If MsgBox("Do you wish to have a Email 'Read Receipt' Returned for emailed Invoices?", vbQuestion + vbYesNo, " Read Receipt ") = vbNo Then
                EmailForm.ReadreceiptCk.Checked = False
            Else
                EmailForm.ReadreceiptCk.Checked = True
            End If
            If MsgBox("Do you wish to have a Email COPY Sent to Your Default Email Program?", vbQuestion + vbYesNo, " COPY TO YOU ") = vbNo Then
                EmailForm.copyCk.Checked = False
            Else
                EmailForm.copyCk.Checked = True
            End If

lab0:
        End If
        ' A printToT of 6 equals vbYes, so prices are shown unless setup asks and the user answers
        ' No.
        loaddate()
        Dim idx As Integer
        idx = 1
        printToT = 6
        If CompSetup0.AskAmounts0 = "1" Then
            printToT = MsgBox("Do you wish to show item Prices on Invoice?" + vbCr + vbCr + "NOTE: This message can be turned off in setup", vbQuestion + vbYesNo, "Email Invoice")
        End If
        eSentOkTag = 0
        ' Loops over every array entry, acting only on the rows the user selected in the list.
        Do While idx <= IvArayEndi

            If Listall.Items(idx - 1).Selected = True Then

                preN = IvAray0(idx).IPre0
                recN = Val(IvAray0(idx).recordnum0)

                loadInvoice(preN, recN)

                emailsendlable.Visible = True
                emailsendlable.Text = " Sending Email Invoice " + IvTopRec0.IPre0 + IvTopRec0.recordnum0 + "  " + IvTopRec0.name0
                emailsendlable.Refresh()
                ' Emailing always produces a single copy. Only printing doubles copies.
                copys = 1

                ' The status letter picks the layout: P, N, H or L use the invoice layout, E or Q
                ' the quote layout, and J the job layout.
                If InStr("PNHL", IvTopRec0.Stat0) > 0 Then
                    doctype = Val(CompSetup0.InvLayout0)

                End If
                If InStr("EQ", IvTopRec0.Stat0) > 0 Then
                    doctype = Val(CompSetup0.QutLayout0)

                End If

                If IvTopRec0.Stat0 = "J" Then
                    doctype = Val(CompSetup0.JobLayout0)

                End If

                For N = 1 To copys
                    ' These counters and totals are reset so each document starts at page 1 with
                    ' zero totals.
                    J = 0
                    I = 0
                    pageNum = 1
                    temptot = 0
                    tot = 0

                    subtot = 0

                    Gtot = 0
                    Enabled = False

                    ' For modes 2 and 4 the PDF is exported before sending so emailsSend can
                    ' attach it.
                    If K = 4 Or K = 2 Then ' to generate email attachment file

                        exportToEmail()

                        ' emlcnt = 1 for a single invoice lets emailsSend show the email dialog or
                        ' use Outlook. With several invoices it is 0, so they go by SMTP without a
                        ' dialog.
                        If Listall.SelectedIndices.Count = 1 Then
                            emlcnt = 1
                        Else
                            emlcnt = 0

                        End If
                        emailsSend()
                        emlcnt = 0
                    End If

                    If K = 1 Or K = 3 Then

                        If Listall.SelectedIndices.Count = 1 Then
                            emlcnt = 1
                        Else
                            emlcnt = 0

                        End If
                        emailsSend()
                        emlcnt = 0
                    End If

                    ' Mode 7 only exports the PDF and appends its path to the shared attachment
                    ' list. Nothing is sent inside the loop, and the invoice is flagged as sent
                    ' now.
                    If K = 7 Then ' to generate email attachment file

                        Dim sts As String
                        InvoiceStatus(sts)
                        exportToEmail()
                        EmailForm.Attachlst.Items.Add(NetPath + "documents\computer" + computer + "\" + sts + "-" + IvTopRec0.IPre0 + Val(IvTopRec0.recordnum0).ToString + ".PDF")
                        ' Grows the Attachments array to match the list so the CopyTo in
                        ' emailsSend has room for every path.
                        ReDim Preserve EmailForm.Attachments(EmailForm.Attachlst.Items.Count - 1)

                        eSentOkTag = 1
                    End If

                    If K = 10 Then ' to generate email attachment file
                        Enabled = False
                        exportToEmail()

                        eSentOkTag = 1
                        Enabled = True
                        utilform.folderCk.Checked = False
                    End If

                    If K = 6 Then ' to generate XML file

                        Enabled = False
                        ' When useXML20 is 1, XML output comes from xml1 and xml2 together;
                        ' otherwise xml runs alone.
                        If Val(CompSetup0.useXML20) = 1 Then
                            xml1()
                            xml2()
                        Else
                            xml()
                        End If

                        eSentOkTag = 1
                        Enabled = True

                    End If

                    Me.Enabled = True

                Next N

                N = 0

                ' An invoice never printed or emailed has its date set to today on the first
                ' successful send. sentEmail0 becomes "2" and the record is saved, then the flag
                ' is cleared for the next invoice.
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
                ' Copies the updated record back into the list array so the array matches the
                ' saved file.
                IvAray0(idx) = IvTopRec0


            End If

            idx += 1

        Loop

        ' Mode 7 sends all collected PDFs as one email. emlcnt = 1 allows the dialog or Outlook,
        ' and condPrn0 chooses email type 4 or 2, both of which take the PDF message body.
        If K = 7 Then
            emlcnt = 1
            If Val(CompSetup0.condPrn0) = 1 Then

                emailType = 4
            Else
                emailType = 2
            End If
            emailsSend()
            emlcnt = 0
        End If


        Me.Cursor = Cursors.Default
        emailsendlable.Visible = False
        Activate()
        Me.BringToFront()
        Listall.Focus()
        Listall.Select()


    End Sub
    Sub emailsSend()

        Dim emailTo, emailTo1 As String


        Dim tmp0 As Integer

        ' Builds the recipients, subject, body and attachments for the current IvTopRec0 on
        ' EmailForm, then sends through Outlook or SMTP.
        emailCleantag = 1

        Dim temp1 As Integer
        EmailForm.lheadCk.Visible = False
        EmailForm.lheadCk.Checked = False

        EmailForm.Host = Trim(pinSetup0.EmailSMTP0) + " "
        EmailForm.From = Trim(pinSetup0.EmailAdd0) + " "
        ' Falls back to the HEAD0(6) text when no sender address is set up.
        If Trim(pinSetup0.EmailAdd0) = "" Then EmailForm.From = Trim(HEAD0(6).textdata0)
        ' A contact number below 1 is forced to 1 so the 0-based cLine0 index is never negative.
        If Val(IvTopRec0.contactnum0) < 1 Then IvTopRec0.contactnum0 = "1"

        ivemailto = Trim(contactaray0.cLine0(Val(IvTopRec0.contactnum0) - 1).cemail0)

        ' Checks the first three characters of cemaillink0. Each digit names another contact line
        ' (1-based) whose email is added if it contains "@" after the first character. For
        ' example, "24 " adds contacts 2 and 4, and the space gives Val 0 so it is skipped.
        temp1 = 1
        Do
            tmp0 = Val(Mid(contactaray0.cLine0(Val(IvTopRec0.contactnum0) - 1).cemaillink0, temp1, 1))

            If tmp0 > 0 Then
                If InStr(Trim(contactaray0.cLine0(tmp0 - 1).cemail0), "@") > 1 Then ivemailto = ivemailto + "," + Trim(contactaray0.cLine0(tmp0 - 1).cemail0)
            End If
            temp1 += 1
        Loop Until temp1 > 3

        EmailForm.To = ivemailto

        emailTo1 = ""
        emailTo = ""

        Dim sts As String = ""
        InvoiceStatus(sts)
        EmailForm.Subject = sts + " " + IvTopRec0.IPre0 + IvTopRec0.recordnum0 + " From " + Trim(HEAD0(1).textdata0)

        If Trim(IvTopRec0.order0) <> "" Then EmailForm.Subject = EmailForm.Subject + " For " + Trim(AllSetup0.InvOrderName0) + " " + Trim(IvTopRec0.order0)

        EmailForm.Message = " TO " + Trim(IvTopRec0.first0) + " " + Trim(IvTopRec0.name0) + " ... Account No. " + IvTopRec0.Actnum0 + "... FROM " + Trim(HEAD0(1).textdata0) + " .. " + Trim(HEAD0(2).textdata0) + " .. " + Trim(HEAD0(3).textdata0)

        If emailType = 2 Or emailType = 4 Then

            EmailForm.HTMLMessage = GetPdfMessage()

        End If

        If emailType = 1 Or emailType = 3 Then

            EmailForm.HTMLMessage = GetHTMLMessage()

        End If
        EmailForm.attachLHeadFile = True

        ' Mode 7 keeps the attachments gathered by the caller's loop. Every other mode starts with
        ' an empty list.
        If K <> 7 Then
            EmailForm.Attachlst.Items.Clear()
            Erase EmailForm.Attachments
        End If
        If emailType = 2 Or emailType = 4 Then

            If K <> 7 Then
                EmailForm.Attachlst.Items.Add(NetPath + "documents\computer" + computer + "\" + sts + "-" + IvTopRec0.IPre0 + Val(IvTopRec0.recordnum0).ToString + ".PDF")
                ReDim Preserve EmailForm.Attachments(EmailForm.Attachlst.Items.Count - 1)

            End If
            EmailForm.Attachlst.Items.CopyTo(EmailForm.Attachments, 0)
            EmailForm.defaultbut.Visible = True

        Else
            EmailForm.defaultbut.Visible = False
        End If


        ' SMTP is used when Outlook is not configured or when several invoices go out one by one
        ' (emlcnt = 0). Outlook is used only for a single send with Outlook enabled.
        If Val(pinSetup0.useOutlook0) = 0 Or emlcnt = 0 Then
            Me.Cursor = Cursors.WaitCursor

            DocManType = 0
            ' The dialog opens when the address lacks "@" or only one invoice is being sent.
            ' Otherwise the dialog's text boxes are filled directly so the send reads the same
            ' fields either way.
            If InStr(EmailForm.To, "@") = 0 Or emlcnt = 1 Then


                EmailForm.ShowDialog()
                Me.BringToFront()
                Activate()
                ' Cancel or Ignore in the dialog drops the attachments and returns without
                ' sending, leaving eSentOkTag as it was.
                If EmailForm.DialogResult = DialogResult.Cancel Or EmailForm.DialogResult = DialogResult.Ignore Then
                    EmailForm.Attachments = Nothing
                    emailsendlable.Visible = False
                    Me.Cursor = Cursors.Default
                    Return
                End If
            Else
                EmailForm.FromTxt.Text = EmailForm.From
                EmailForm.ToTxt.Text = EmailForm.To
                EmailForm.HostnameTxt.Text = EmailForm.Host
                EmailForm.SubjectTxt.Text = EmailForm.Subject
                EmailForm.MessageTxt.Text = EmailForm.Message
            End If

            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()
            EmailForm.Refresh()

            Application.DoEvents()
            ' Splits at the first comma: "a@x,b@y,c@z" gives emailTo "a@x" and emailTo1 "b@y,
            ' c@z". A comma at position 0 is not treated as a split.
            I = EmailForm.ToTxt.Text.IndexOf(",") 'have more than one email address separated by commas.
            If I > 0 Then
                emailTo = EmailForm.ToTxt.Text.Substring(0, I)
                emailTo1 = Trim(EmailForm.ToTxt.Text.Substring(I + 1))
                emailTo1 = Replace(emailTo1, ",", ", ")
            Else ' the most common case has one email address in the email to box.
                emailTo = EmailForm.ToTxt.Text
                emailTo1 = ""
            End If


            eSentOkTag = 0
            Do
resend:
                ' redone is cleared on each pass, so the outer loop ends after one pass unless
                ' something else sets it to 1.
                redone = 0

                If EmailForm.SendSMTPEmail(Trim(pinSetup0.EmailSMTP0), _
                                           EmailForm.Message, EmailForm.HTMLMessage, EmailForm.FromTxt.Text, emailTo, emailTo1, EmailForm.SubjectTxt.Text, EmailForm.Attachments) <> EmailForm.EmailModError.None Then

                    If MsgBox("ERROR in sending email please check the " + Rub + vbCr + EmailForm.ToTxt.Text + vbCr _
                              + custrec0.custnum0.ToString + " " + Trim(custrec0.name0) + vbCr + "Please wait 2 minutes for host buffer to clear" _
                              + vbCr + "Press YES to Resend or NO to Skip", vbExclamation Or vbYesNo, "EMAIL ERROR EMAIL NOT SENT") = vbYes Then

                        ' Yes waits 10 seconds and retries the same message. No skips it, leaving
                        ' eSentOkTag at 0 so the caller does not mark the invoice as emailed.
                        timedelay(10)

                        mailSent = True

                        GoTo resend

                    Else

                        timedelay(sec)
                        Me.Cursor = Cursors.Default

                        mailSent = True

                    End If

                Else
                    eSentOkTag = 1
                End If

                timedelay(sec)

                Me.Cursor = Cursors.Default

                ' Pumps window messages until mailSent is true. Both error branches set it; on
                ' success it depends on mailSent already being true.
                Do Until mailSent
                    Application.DoEvents()
                Loop

            Loop Until redone <> 1

            ' The copy goes to the sender's own address, with a "(COPY)" subject that also names
            ' the customer and the first recipient.
            If EmailForm.copyCk.Checked = True Then ' send a copy of the invoice to yourself or to an other email address.

                Dim temp As String
                temp = "Sent: " + Trim(custrec0.name0)

                If EmailForm.SendSMTPEmail(Trim(pinSetup0.EmailSMTP0), _
                                           EmailForm.Message, EmailForm.HTMLMessage, EmailForm.FromTxt.Text, EmailForm.FromTxt.Text, " ", _
                                           "(COPY) " + temp + " / " + EmailForm.SubjectTxt.Text + " / " + emailTo, EmailForm.Attachments) <> EmailForm.EmailModError.None Then

                    MsgBox("ERROR in sending email 'COPY' please check " + Rub + " settings", vbCritical, "EMAIL ERROR")
                End If
            End If
            timedelay(2)
        Else

            EmailForm.attachLHeadFile = True
            ' The Outlook path sets eSentOkTag to 0 only on OtherError; otherwise it keeps the
            ' value it had on entry.
            If EmailForm.SendOutlookEmail(Trim(EmailForm.Message) + "<BR>", EmailForm.HTMLMessage, EmailForm.To, EmailForm.Subject, EmailForm.Attachments) = EmailForm.EmailModError.OtherError Then MsgBox("Outlook could not create the email") : eSentOkTag = 0
        End If

        ' Attachments are cleared after every send, so the next invoice or mode 7 run starts a
        ' fresh array.
        EmailForm.Attachments = Nothing

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub printSelbut_Click(sender As Object, e As EventArgs) Handles printSelbut.Click
        Dim preN As String
        Dim recN As Integer
        Dim N As Integer

        PriEmlPanel.Visible = False
        Listall.Focus()
        If Listall.Items.Count = 0 Then
            MsgBox("No Items In List ")
            Return
        End If
        If Listall.SelectedIndices.Count = 0 Then
            MsgBox("A Invoice Was Not Selected")
            Return
        End If
        CNT = 0
        If Listall.SelectedIndices.Count > 1 Then

            CNT = MsgBox("Press OK to print Selected Invoices Only" & vbCr & "Press Cancel to Exit print." & vbCr & "NOTE: If print 2 times is set in setups" & vbCr & "then you will get 2 Printouts of each.", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "More than one Item was selected")

            If CNT <> 1 Then Return
        End If
        ' Prices are shown by default (printToT = 6, vbYes) unless setup makes the user choose.
        loaddate()
        Dim temp As Integer
        temp = 1
        printToT = 6
        If CompSetup0.AskAmounts0 = "1" Then
            printToT = MsgBox("Do you wish to show item Prices on Invoice?" + vbCr + vbCr + "NOTE: This message can be turned off in setup", vbQuestion + vbYesNo, "Print Invoice")
        End If
        Do While temp <= IvArayEndi

            If Listall.Items(temp - 1).Selected = True Then

                preN = IvAray0(temp).IPre0
                recN = Val(IvAray0(temp).recordnum0)


                loadInvoice(preN, recN)

                ' Printing stamps today's date on an invoice never printed or emailed, marks it
                ' printed and saves it before any page is sent to the printer.
                If Val(IvTopRec0.printStat0) = 0 And Val(IvTopRec0.sentEmail0) = 0 Then
                    IvTopRec0.IDay0 = dateday0
                    IvTopRec0.IMonth0 = datemonth0
                    IvTopRec0.IYear0 = dateyear0
                End If

                IvTopRec0.printStat0 = "1"
                saveInvoice(IvTopRec0.IPre0, Val(IvTopRec0.recordnum0))
                ' The copy count is 2 when the matching IxTwo, QxTwo or JxTwo setting is 1 for the
                ' invoice's status letter, and 1 otherwise.
                copys = 1
                If InStr("PNHL", IvTopRec0.Stat0) > 0 Then
                    doctype = Val(CompSetup0.InvLayout0)
                    If Val(CompSetup0.IxTwo0) = 1 Then
                        copys = 2
                    Else
                        copys = 1

                    End If

                End If
                If InStr("EQ", IvTopRec0.Stat0) > 0 Then
                    doctype = Val(CompSetup0.QutLayout0)
                    If Val(CompSetup0.QxTwo0) = 1 Then
                        copys = 2
                    Else
                        copys = 1

                    End If
                End If

                If IvTopRec0.Stat0 = "J" Then
                    doctype = Val(CompSetup0.JobLayout0)
                    If Val(CompSetup0.JxTwo0) = 1 Then
                        copys = 2
                    Else
                        copys = 1

                    End If

                End If
                P = 0
                ' emailType 0 tells the print routine this is paper output, not an email.
                emailType = 0
                ' The stored paper source is applied only when one has been chosen.
                If paperbin Is Nothing = False Then
                    PrintDocument1.DefaultPageSettings.PaperSource = paperbin
                End If

                For N = 1 To copys
                    J = 0
                    I = 0
                    pageNum = 1
                    temptot = 0
                    tot = 0
                    subtot = 0
                    Gtot = 0
                    PrintDocument1.Print()
                Next N
                N = 0
                IvAray0(temp) = IvTopRec0

            End If

            temp += 1

        Loop
        Activate()
        Me.BringToFront()
        Listall.Focus()
        Listall.Select()

    End Sub

    Private Sub printEmailSelbut_Click(sender As Object, e As EventArgs) Handles printEmailSelbut.Click
        ' Toggles the panel that holds the print and email buttons. Each of those buttons hides it
        ' again when clicked.
        If PriEmlPanel.Visible = False Then
            PriEmlPanel.Visible = True
        Else
            PriEmlPanel.Visible = False
        End If
    End Sub

End Class
