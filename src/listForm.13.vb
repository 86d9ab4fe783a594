' Builds and sends the email for the current invoice record. It fills the shared email form's
' host, sender, recipients, subject, body and optional PDF attachment from setup, header, contact
' and invoice data. A setup flag then picks between the form's SMTP dialog and a direct Outlook
' hand-off. The SMTP path reopens the dialog after each failed send and can also mail a copy to
' the sender. Both paths clear the attachments and reset the cursor and proformaTag at the end.
Imports System.Data.OleDb
Imports System.Security.Cryptography
Imports System.Net.Mime
Imports DigitalDocument
Imports C1.C1Excel
Imports System.Data.SqlClient
Imports System.IO.Compression
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.Data.SqlTypes
Partial Public Class listForm
    Inherits Form


    Sub emailRemit()
        Dim statustext As String = ""
        emailCleantag = 1
        EmailForm.lheadCk.Visible = False
        EmailForm.lheadCk.Checked = False
        EmailForm.Host = Trim(pinSetup0.EmailSMTP0) & " "
        EmailForm.From = Trim(pinSetup0.EmailAdd0) & " "
        ' With no configured sender address, header entry 6 is used as the From address.
        If Trim(pinSetup0.EmailAdd0) = "" Then EmailForm.From = Trim(HEAD0(6).textdata0)

        ' contactnum0 is 1-based, so values below 1 are forced to 1 to keep the index contactnum0
        ' - 1 at zero or above.
        If Val(IvTopRec0.contactnum0) < 1 Then IvTopRec0.contactnum0 = "1"
        ivemailto = Trim(contactaray0.cLine0(CInt(Val(IvTopRec0.contactnum0) - 1)).cemail0)
        ' Account 1, or a first contact whose position starts with "*", uses the invoice's own
        ' email and overwrites contact 0's email with it.
        If Val(IvTopRec0.Actnum0) = 1 Or Mid(contactaray0.cLine0(0).cposition0, 1, 1) = "*" Then
            ivemailto = Trim(IvTopRec0.emailIv0) : contactaray0.cLine0(0).cemail0 = ivemailto
        Else
            Dim a1, a2 As Integer
            a1 = 1
            ' Up to three characters of cemaillink0 are read, each as a 1-based contact number.
            ' For example, "24" appends cLine0(1) and cLine0(3); the third character is missing,
            ' so Val gives 0 and nothing is added. An address is appended, comma-separated, only
            ' if "@" appears after its first character.
            Do
                a2 = CInt(Val(Mid(contactaray0.cLine0(CInt(Val(IvTopRec0.contactnum0) - 1)).cemaillink0, a1, 1)))
                If a2 > 0 Then
                    If InStr(Trim(contactaray0.cLine0(a2 - 1).cemail0), "@") > 1 Then ivemailto = ivemailto & "," & Trim(contactaray0.cLine0(a2 - 1).cemail0)
                End If
                a1 += 1
            Loop Until a1 > 3
        End If

        EmailForm.To = ivemailto

        Dim toaddrr, toaddrt As String
        toaddrr = ""
        toaddrt = ""


        ' statustext is passed in empty and then used as the leading word of the subject and of
        ' the PDF file name.
        InvoiceStatus(statustext)

        EmailForm.Subject = statustext & " " & IvTopRec0.IPre0 & IvTopRec0.recordnum0 & " From " & Trim(HEAD0(1).textdata0)
        If Trim(IvTopRec0.order0) <> "" Then
            EmailForm.Subject &= " For " & Trim(AllSetup0.InvOrderName0) & " " & Trim(IvTopRec0.order0)
        End If
        EmailForm.Message = " TO " & Trim(IvTopRec0.first0) & " " & Trim(IvTopRec0.name0) & " ... Account No. " & IvTopRec0.Actnum0 & "... FROM " & Trim(HEAD0(1).textdata0) & " .. " & Trim(HEAD0(2).textdata0) & " .. " & Trim(HEAD0(3).textdata0)

        ' Email types 2 and 4 get the PDF-style HTML body, and types 1 and 3 get the plain HTML
        ' body.
        If emailType = 2 Or emailType = 4 Then EmailForm.HTMLMessage = GetPdfMessage()
        If emailType = 1 Or emailType = 3 Then EmailForm.HTMLMessage = GetHTMLMessage()

        EmailForm.attachLHeadFile = True

        EmailForm.Attachlst.Items.Clear() : EmailForm.Attachments = Nothing
        If (emailType = 2) Or (emailType = 4) Then
            ' Val strips leading zeros from the record number: "Invoice", "A" and "0042" give
            ' "Invoice-A42.PDF", while the subject keeps the raw "0042".
            EmailForm.Attachlst.Items.Add(NetPath & "documents\computer" & computer & "\" & statustext & "-" & IvTopRec0.IPre0 & Val(IvTopRec0.recordnum0).ToString & ".PDF")

            ReDim Preserve EmailForm.Attachments(EmailForm.Attachlst.Items.Count - 1)
            EmailForm.Attachlst.Items.CopyTo(EmailForm.Attachments, 0)
            EmailForm.defaultbut.Visible = True
        Else
            EmailForm.defaultbut.Visible = False
        End If
RESends:
        ' A zero useOutlook0 means sending through the dialog and SMTP.
        If Val(pinSetup0.useOutlook0) = 0 Then
            InvTopForm.Cursor = Cursors.WaitCursor
            DocManType = 1
            EmailForm.ShowDialog() : Activate() : BringToFront() : InvTopForm.Select()
            If EmailForm.DialogResult = DialogResult.Cancel Or EmailForm.DialogResult = DialogResult.Ignore Then
                EmailForm.Attachments = Nothing
                InvTopForm.Cursor = Cursors.Default : proformaTag = 0 : Exit Sub
            End If
            InvTopForm.Cursor = Cursors.WaitCursor
            ' The text before the first comma is the main recipient, and the rest goes in the
            ' second address argument. For example, "a@x,b@y,c@z" gives "a@x" and "b@y, c@z".
            I = EmailForm.ToTxt.Text.IndexOf(",")
            If I > 0 Then
                toaddrt = EmailForm.ToTxt.Text.Substring(0, I)
                toaddrr = Trim(EmailForm.ToTxt.Text.Substring(I + 1)) : toaddrr = Replace(toaddrr, ",", ", ")
            Else
                toaddrt = EmailForm.ToTxt.Text : toaddrr = ""
            End If
            If EmailForm.SendSMTPEmail(Trim(pinSetup0.EmailSMTP0), EmailForm.Message, EmailForm.HTMLMessage, EmailForm.FromTxt.Text, toaddrt, toaddrr, EmailForm.SubjectTxt.Text, EmailForm.Attachments) <> 0 Then
                MsgBox("ERROR in sending mail please check the " & Rub, MsgBoxStyle.Critical, "EMAIL ERROR")
                InvTopForm.Cursor = Cursors.Default
                ' A failed send returns to the dialog, which the user can cancel to leave.
                GoTo RESends
            End If
            If (EmailForm.copyCk.Checked) Then
                System.Windows.Forms.Application.DoEvents()
                Dim subtxt As String
                subtxt = "Sent: " & Trim(custrec0.name0)
                ' The copy goes to the sender's own address with a subject naming the customer and
                ' the main recipient.
                If EmailForm.SendSMTPEmail(Trim(pinSetup0.EmailSMTP0), EmailForm.Message, EmailForm.HTMLMessage, EmailForm.FromTxt.Text, EmailForm.FromTxt.Text, " ", "(COPY) " & subtxt & " / " & EmailForm.SubjectTxt.Text & " / " & toaddrt, EmailForm.Attachments) <> 0 Then
                    MsgBox("ERROR in sending email ** COPY ** Please check " & Rub & " settings", MsgBoxStyle.Critical, "EMAIL ERROR")
                End If
            End If

            InvTopForm.Cursor = Cursors.Default
            GoTo SendDone

        End If
        EmailForm.attachLHeadFile = True

        ' For Outlook, the plain message is trimmed and gets an HTML line break appended.
        Dim sendResult As EmailForm.EmailModError = EmailForm.SendOutlookEmail(Trim(EmailForm.Message) & "<BR>", EmailForm.HTMLMessage, EmailForm.To, EmailForm.Subject, EmailForm.Attachments)
        If sendResult = EmailForm.EmailModError.OtherError Then MsgBox("Outlook could not create the email")
        ' The caller marks the invoice emailed unless the email form's result is Cancel. Ignore, as
        ' from the email form's Outlook button, tells it Outlook took the email.
        If sendResult = EmailForm.EmailModError.None Then EmailForm.DialogResult = DialogResult.Ignore Else EmailForm.DialogResult = DialogResult.Cancel

SendDone:
        EmailForm.Attachments = Nothing

        InvTopForm.Cursor = Cursors.Default
        proformaTag = 0
    End Sub
End Class
