' Builds a customer statement as a PDF and then emails it. exportPdfToEmail sets up the PDF
' graphics object, clears module totals, and deletes any earlier file with the same name. It then
' calls the print routine picked by doctype once per page until pageNum becomes 0. emailStatement
' fills EmailForm from the company setup and the customer's contact records, and attaches the PDF
' at the same path the export writes. It then sends the mail by SMTP (with optional retry and a
' copy to the sender) or through SendOutlookEmail.
Imports System.IO
Imports System.Drawing.Printing
Imports RareFind.DigitalDocumentCreation

Partial Public Class ageForm
    Inherits System.Windows.Forms.Form

    Sub exportPdfToEmail()
        Dim pt As String = CurDir() & "\"
        Dim docnumb As String
        Dim docname As String = "Statement"

        Me.Cursor = Cursors.WaitCursor

        Dim MyPDFGraphics As RareFind.DigitalDocumentCreation.Graphics = New RareFind.DigitalDocumentCreation.Graphics
        Dim gp As PrintGraphicsWrapper = New PrintGraphicsWrapper(MyPDFGraphics)

        MyPDFGraphics.LicenseKey = "YOUR-LICENSE-KEY"
        MyPDFGraphics.SelectedFormat = DocumentFormats.Pdf
        MyPDFGraphics.SilentMode = False
        MyPDFGraphics.ShowPropertiesDialog = False
        ' The document number is custrecnum, datedash0, characters 3 and 4 of dateyear0, then
        ' datemonth0 and dateday0. emailStatement rebuilds this same string, so the attachment
        ' path matches the file written here.
        docnumb = custrecnum.ToString & datedash0 & Mid(dateyear0, 3, 2) & datemonth0 & dateday0

        ' From here to the end of the sub, any runtime error is skipped and execution carries on
        ' at the next line. This includes a failed Kill or library call.
        On Error Resume Next
        ' Doctypes 6 and 7 skip deleting the old file. Doctype 6 always saves to the fixed name
        ' Conditions.PDF instead.
        If (doctype <> 6) And (doctype <> 7) Then
            Dim fin As FileInfo = New FileInfo(NetPath & "documents\computer" & computer & "\" & docname & "-" & Trim(docnumb) & ".PDF")
            If fin.Exists Then
                Kill(NetPath & "documents\computer" & computer & "\" & docname & "-" & Trim(docnumb) & ".PDF")
            End If
        End If

        If doctype = 6 Then
            MyPDFGraphics.PDFProperties.Save.FileName = NetPath & "documents\computer" & computer & "\" & "Conditions" & ".PDF"
        Else
            MyPDFGraphics.PDFProperties.Save.FileName = NetPath & "documents\computer" & computer & "\" & docname & "-" & Trim(docnumb) & ".PDF"
        End If
        MyPDFGraphics.PDFProperties.Save.ViewCreatedFile = utilform.ShowCk.Checked
        MyPDFGraphics.PDFProperties.Save.OpenFolder = utilform.folderCk.Checked
        MyPDFGraphics.PDFProperties.Save.CreateNewFolder = False

        ' The page counters and running totals are module state that the print routines read and
        ' update. They must be reset before the first page, or totals from an earlier run would
        ' carry over.
        J = 0
        pageNum = 1

        temptot = 0
        tot = 0
        subtot = 0
        Gtot = 0
        TaxTotal = 0
        ' The alignment offsets from the company setup are scaled by 3.935 and rounded by CInt.
        alinex = CInt(Val(CompSetup0.LEFTaline0) * 3.935)
        aliney = CInt(Val(CompSetup0.TOPaline0) * 3.935)
        MyPDFGraphics.BeginDoc()
        MyPDFGraphics.BeginPage()

        ChDir(pt)

        ' exportboxs stays 1 while pages are being drawn and is set back to 0 after EndDoc.
        exportboxs = 1
        ' Each pass draws one page through the shared wrapper. The print routine sets pageNum to 0
        ' after the last page, which ends the loop.
        Do Until pageNum = 0

            If doctype = 10 Then
                printStatmentSTD(gp)
            End If

            If doctype = 11 Then
                printStatmentCUT(gp)
            End If

            If doctype = 12 Then
                printStatmentSMALL(gp)
            End If

            If doctype = 13 Then
                printStatmentLONG(gp)
            End If
            If doctype = 6 Then
                listForm.Printbackpage(gp)
            End If

            ' While more pages remain, the current page is closed and a new one opened. The page
            ' still open at loop exit is closed after the loop.
            If pageNum > 0 Then
                MyPDFGraphics.EndPage()
                MyPDFGraphics.BeginPage()
            End If
        Loop
        Focus()

        MyPDFGraphics.EndPage()
        MyPDFGraphics.EndDoc()
        exportboxs = 0

        Me.Cursor = Cursors.Default
    End Sub
    Sub emailStatement()

        emailCleantag = 1
        EmailForm.lheadCk.Visible = False
        EmailForm.lheadCk.Checked = False

        EmailForm.Host = Trim(pinSetup0.EmailSMTP0) & " "
        EmailForm.From = Trim(pinSetup0.EmailAdd0) & " "
        If Trim(pinSetup0.EmailAdd0) = "" Then
            EmailForm.From = Trim(HEAD0(6).textdata0)
        End If

        ' A contact number of 0, or text that Val reads as 0, is replaced with "1" before the
        ' contact lines are loaded.
        If CInt(Val(custrec0.contactNum0)) = 0 Then custrec0.contactNum0 = "1"
        ReDim contactaray0.cLine0(4)
        Dim linefile As String = "ANamecont.bw1"
        Dim custNum As Integer = 0
        loadone(linefile, custNum, custrecnum, 13, 750)
        Dim indexcont As Integer = 0
        For c As Integer = 0 To 4
            If contactaray0.cLine0(c).ctype0 = "5" Then
                indexcont = c
                Exit For
            End If

            If contactaray0.cLine0(c).ctag0 = "1" Then
                indexcont = c

            End If
        Next
        EmailForm.To = contactaray0.cLine0(indexcont).cemail0
        If Trim(EmailForm.To) = "" Then EmailForm.To = Trim(custrec0.email0)
        EmailForm.FromTxt.Text = EmailForm.From
        EmailForm.ToTxt.Text = EmailForm.To
        EmailForm.HostnameTxt.Text = EmailForm.Host
        Dim docname As String = "Statement"
        ' Rub is the document title used in the error messages below. The tax-invoice setting and
        ' the TaxBeforMarkup value choose between the three titles.
        If CompSetup0.StatementTaxInv0 = "1" Then
            If Val(AllSetup0.TaxBeforMarkup0) = 0 Then
                Rub = "Tax Invoice Statement"
            Else
                Rub = "Invoice / Statement"

            End If


        Else
            Rub = "STATEMENT "

        End If
        EmailForm.Subject = docname & datedash0 & custrecnum.ToString & datedash0 & Mid(dateyear0, 3, 2) & datemonth0 & dateday0 & " From " & Trim(HEAD0(1).textdata0)
        EmailForm.SubjectTxt.Text = EmailForm.Subject

        EmailForm.Message = "From : " & Trim(HEAD0(1).textdata0) & " . . " & _
            Trim(HEAD0(2).textdata0) & " . . " & Trim(HEAD0(3).textdata0) & _
            vbCrLf & "Statement Attached .PDF File to " & Trim(custrec0.name0)


        Application.DoEvents()


        ' emailTypes 2 and 4 get the PDF-style HTML body and the PDF attachment. Types 1 and 3 get
        ' the HTML statement body and no attachment.
        If (emailType = 2) Or (emailType = 4) Then
            EmailForm.HTMLMessage = GetPdfStatMessage()

        End If

        If (emailType = 1) Or (emailType = 3) Then
            EmailForm.HTMLMessage = GetHTMLStatMessage()
        End If

        Dim docnumb As String = custrecnum.ToString & datedash0 & Mid(dateyear0, 3, 2) & datemonth0 & dateday0
        EmailForm.Attachlst.Items.Clear()

        EmailForm.Attachments = Nothing

        If (emailType = 2) Or (emailType = 4) Then
            EmailForm.Attachlst.Items.Add(NetPath & "documents\computer" & computer & "\" & docname & "-" & docnumb & ".PDF")
            Array.Resize(EmailForm.Attachments, EmailForm.Attachlst.Items.Count())
            EmailForm.Attachlst.Items.CopyTo(EmailForm.Attachments, 0)
        End If

        EmailForm.attachLHeadFile = True

        ' SMTP is used when the Outlook setting is 0, or when more than one customer is selected.
        ' Only a single selection shows the dialog. With a multi-selection, the dialog fields are
        ' filled straight from the prepared values.
        If (Val(pinSetup0.useOutlook0) = 0) Or (agelist.SelectedIndices.Count > 1) Then

            Me.Cursor = Cursors.WaitCursor

            DocManType = 0

            If agelist.SelectedIndices.Count = 1 Then
                EmailForm.ShowDialog()

                Me.BringToFront()
                Me.Activate()
                ' Cancel or Ignore ends the sub without sending, after clearing attachments and
                ' restoring the cursor.
                If (EmailForm.DialogResult = System.Windows.Forms.DialogResult.Cancel) _
                    Or (EmailForm.DialogResult = System.Windows.Forms.DialogResult.Ignore) Then
                    EmailForm.Attachments = Nothing
                    emailsendlable.Visible = False
                    Me.Cursor = Cursors.Default
                    Exit Sub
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

            Dim sentto As String
            Dim ReEmail As String
            ' A comma after position 0 splits the To text. The first address becomes the main
            ' recipient and the rest becomes the second address argument. Example: "a@x,b@y,c@z"
            ' gives "a@x" and "b@y, c@z".
            I = EmailForm.ToTxt.Text.IndexOf(",")

            If I > 0 Then
                sentto = EmailForm.ToTxt.Text.Substring(0, I)
                ReEmail = Trim(EmailForm.ToTxt.Text.Substring(I + 1))
                ReEmail = Replace$(ReEmail, ",", ", ")
            Else
                sentto = EmailForm.ToTxt.Text
                ReEmail = ""
            End If

            Do

                redone = 0

                ' A True result from SendSMTPEmail is treated as a send failure. Answering Yes
                ' waits 10 and jumps back to resend. No waits sec and moves on.
                If EmailForm.SendSMTPEmail(Trim(pinSetup0.EmailSMTP0), EmailForm.Message, EmailForm.HTMLMessage, _
                                        EmailForm.FromTxt.Text, sentto, ReEmail, _
                                        EmailForm.SubjectTxt.Text, EmailForm.Attachments) Then
                    If MsgBox("ERROR in sending email please check the " & Rub & vbCr & _
                           EmailForm.ToTxt.Text & vbCr & _
                           custrec0.custnum0.ToString & " " & Trim(custrec0.name0) & vbCr & _
                            "Try waiting 2 minutes for host buffer to clear" & vbCr & _
                           "Press YES to Resend or NO to Skip", vbYesNo + vbQuestion + vbCritical, "EMAIL ERROR EMAIL NOT SENT") = vbYes Then
                        timedelay(10)
                        mailSent = True
                        Continue Do
                    Else
                        timedelay(sec)

                        Me.Cursor = Cursors.Default

                        mailSent = True
                    End If


                End If

                timedelay(sec)

                Me.Cursor = Cursors.Default
                ' Processes UI events until mailSent becomes True. The loop repeats only when
                ' redone is 1.
                Do Until mailSent
                    Application.DoEvents()
                Loop
                If redone <> 1 Then Exit Do
            Loop

            ' When the copy box is ticked, the same message goes to the sender's own address. Its
            ' subject is prefixed with "(COPY)" and includes the customer name and the main
            ' recipient.
            If EmailForm.copyCk.Checked = True Then

                Application.DoEvents()
                Dim temsent As String = "Sent: " & Trim(custrec0.name0)
                If EmailForm.SendSMTPEmail(Trim(pinSetup0.EmailSMTP0), EmailForm.Message, EmailForm.HTMLMessage, _
                                        EmailForm.FromTxt.Text, EmailForm.FromTxt.Text, " ", _
                                         "(COPY) " & temsent & " / " & EmailForm.SubjectTxt.Text & " / " & sentto, _
                                         EmailForm.Attachments) Then
                    MsgBox("ERROR in sending email ** COPY ** please check " & Rub & " settings", vbCritical, "EMAIL ERROR")

                End If
            End If

            Application.DoEvents()
            timedelay(2)

        Else

            EmailForm.attachLHeadFile = True

            EmailForm.SendOutlookEmail(Trim(EmailForm.Message) & "<BR>", EmailForm.HTMLMessage, _
                                       EmailForm.To, EmailForm.Subject, EmailForm.Attachments)
        End If

        ' The attachment array is cleared on every path that reaches the end, so the next
        ' statement starts with no attachments.
        EmailForm.Attachments = Nothing

        Me.Cursor = Cursors.Default
    End Sub

End Class
