' Emails a customer's statement from the aged list and handles this form's keys, width toggle and
' list-scrolling buttons. emailStatement fills EmailForm's sender, recipient, subject, message and
' optional PDF attachment from setup, heading and customer records. It then sends through SMTP,
' with a retry prompt and an optional copy to the sender, or through Outlook. SMTP is used when
' the Outlook setting is zero or several list rows are selected, and only a single selection shows
' the email dialog. The scroll buttons pass key names to keyRepeat for agelist, and releasing or
' leaving any of them sets keyrept to 0.
Partial Public Class ageForm
    Inherits System.Windows.Forms.Form

    Public Sub emailStatement()
        'indicate this is an email statement
        emailCleantag = 1
        EmailForm.lheadCk.Visible = False
        EmailForm.lheadCk.Checked = False
        EmailForm.Host = Trim(pinSetup0.EmailSMTP0) + " "
        EmailForm.From = Trim(pinSetup0.EmailAdd0) + " "
        If Trim(pinSetup0.EmailAdd0) = "" Then EmailForm.From = Trim(HEAD0(6).textdata0)
        ' Val yields 0 for blank or non-numeric text, so any such contact number becomes "1".
        If CInt(Val(custrec0.contactNum0)) = 0 Then
            custrec0.contactNum0 = "1"
        End If
        Dim conNum As Integer
        ' ReDim without Preserve clears the array and gives exactly five lines, 0 to 4, which the
        ' loop below reads.
        ReDim contactaray0.cLine0(4)
        rwmod.loadone("ANamecont.bw1" _
                      , 0 _
                      , custrecnum _
                      , 13 _
                      , 750 _
                         )
        Dim ix As Integer
        conNum = 0
        For ix = 0 To 4
            If contactaray0.cLine0(ix).ctype0 = "5" Then
                conNum = ix
                Exit For
            ElseIf contactaray0.cLine0(ix).ctag0 = "1" Then
                conNum = ix
            End If
        Next ix
        EmailForm.To = contactaray0.cLine0(conNum).cemail0
        ' A blank contact email falls back to the customer record's email.
        If Trim(EmailForm.To) = "" Then EmailForm.To = Trim(custrec0.email0)
        EmailForm.FromTxt.Text = EmailForm.From
        EmailForm.ToTxt.Text = EmailForm.To
        EmailForm.HostnameTxt.Text = EmailForm.Host
        ' FILN feeds both the subject and the PDF file name, so the two stay in step.
        Dim FILN As String = "Statement"
        ' Rub only words the error prompts further down.
        If CompSetup0.StatementTaxInv0 = "1" Then
            'condition to show invoice BUT return to STATEMENT
            If Val(AllSetup0.TaxBeforMarkup0) = 0 Then
                Rub = "Tax Invoice Statement"
            Else
                Rub = "Invoice / Statement"
            End If
        Else
            Rub = "STATEMENT "
        End If

        ' The two-digit year is taken from characters 3–4 of dateyear0, so "2024" gives "24" and
        ' the date part reads like "240315".
        EmailForm.Subject = FILN + datedash0 + custrecnum.ToString + datedash0 + Mid(dateyear0, 3, 2) + datemonth0 + dateday0 + " From " + Trim(HEAD0(1).textdata0)


        EmailForm.SubjectTxt.Text = EmailForm.Subject
        EmailForm.Message = "From : " + Trim(HEAD0(1).textdata0) + " . . " + Trim(HEAD0(2).textdata0) + " . . " + Trim(HEAD0(3).textdata0) + vbCrLf + "Statement Attached .PDF File to " + Trim(custrec0.name0)
        Application.DoEvents()
        ' Types 2 and 4 also get the PDF attachment below. Other types leave HTMLMessage as it
        ' was.
        If emailType = 2 Or emailType = 4 Then
            EmailForm.HTMLMessage = GetPdfStatMessage()
        End If
        If emailType = 1 Or emailType = 3 Then
            EmailForm.HTMLMessage = GetHTMLStatMessage()
        End If


        Dim compareString As String
        ' This repeats the subject's customer-and-date part so the attachment name matches it.
        compareString = custrecnum.ToString + datedash0 + Mid(dateyear0, 3, 2) + datemonth0 + dateday0

        'preparing a file to add Attachlst object
        EmailForm.Attachlst.Items.Clear()
        ' Clearing this keeps a previous customer's files from being resent.
        EmailForm.Attachments = Nothing
        'STATEMNT PDF
        If emailType = 2 Or emailType = 4 Then
            'A PDF file
            EmailForm.Attachlst.Items.Add(NetPath + "documents\computer" + computer + "\" + FILN + "-" + compareString + ".PDF")
            ' Resizing a Nothing array creates one sized to the list, which CopyTo then fills.
            Array.Resize(EmailForm.Attachments, EmailForm.Attachlst.Items.Count)
            EmailForm.Attachlst.Items.CopyTo(EmailForm.Attachments, 0)

        End If
        EmailForm.attachLHeadFile = True
        If Val(pinSetup0.useOutlook0) = 0 Or agelist.SelectedIndices.Count > 1 Then
            Me.Cursor = Cursors.WaitCursor

            DocManType = 0
            'being no form showing
            If agelist.SelectedIndices.Count = 1 Then
                EmailForm.ShowDialog()
                Me.BringToFront()
                Activate()
                If EmailForm.DialogResult = DialogResult.Cancel Or EmailForm.DialogResult = DialogResult.Ignore Then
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
            Dim ToAddress As String
            Dim bccAdd As String
            ' The first comma splits the To box. Text before it is the main address and the rest
            ' goes as BCC with a space after each comma, so "a@x,b@y,c@z" gives "a@x" and "b@y,
            ' c@z". A comma at position 0 is not > 0, so the whole text stays in To.
            I = EmailForm.ToTxt.Text.IndexOf(",")
            If I > 0 Then
                ToAddress = EmailForm.ToTxt.Text.Substring(0, I)
                bccAdd = Trim(EmailForm.ToTxt.Text.Substring(I + 1))
                bccAdd = Replace(bccAdd, ",", ", ", 1)
            Else
                ToAddress = EmailForm.ToTxt.Text
                bccAdd = ""
            End If
reSent:
            ' redone is cleared before each attempt, and a value of 1 after the wait loop repeats
            ' the send.
            redone = 0
            If EmailForm.SendSMTPEmail(Trim(pinSetup0.EmailSMTP0), _
                                         EmailForm.Message, _
                                         EmailForm.HTMLMessage, _
                                         EmailForm.FromTxt.Text, _
                                         ToAddress, _
                                         bccAdd, _
                                         EmailForm.SubjectTxt.Text, _
                                         EmailForm.Attachments) <> EmailForm.EmailModError.None Then

                ' YES waits 10 and retries. NO waits sec and carries on to the copy step. Both set
                ' mailSent so the wait loop below does not block.
                If MsgBox("ERROR in sending email please check the " + Rub + Chr(13) + EmailForm.ToTxt.Text + Chr(13) + custrec0.custnum0.ToString + " " + Trim(custrec0.name0) + Chr(13) + "Please wait 2 minutes for host buffer to clear" + Chr(13) + "Press YES to Resend or NO to Skip", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "EMAIL ERROR EMAIL NOT SENT") = MsgBoxResult.Yes Then
                    rwmod.timedelay(10)
                    mailSent = True
                    GoTo reSent
                Else
                    rwmod.timedelay(sec)
                    Me.Cursor = Cursors.Default()
                    mailSent = True
                End If

            End If
            rwmod.timedelay(sec)
            Me.Cursor = Cursors.Default
            ' This spins on DoEvents, keeping the UI responsive, until mailSent is True.
            While mailSent = False
                Application.DoEvents()
            End While
            If redone = 1 Then
                GoTo reSent
            End If
            ' The copy goes to the sender's own address. Its subject adds the customer name and
            ' original recipient, and a failure is only reported, not retried.
            If EmailForm.copyCk.Checked Then
                Dim cusNam As String
                cusNam = "Sent: " + Trim(custrec0.name0)
                If EmailForm.SendSMTPEmail(Trim(pinSetup0.EmailSMTP0), _
                                             EmailForm.Message, _
                                             EmailForm.HTMLMessage, _
                                             EmailForm.FromTxt.Text, _
                                             EmailForm.FromTxt.Text, _
                                             " ", _
                                              "(COPY) " + cusNam + " / " + EmailForm.SubjectTxt.Text + " / " + ToAddress, _
                                             EmailForm.Attachments) <> EmailForm.EmailModError.None Then

                    MsgBox("ERROR in sending email 'COPY' please check " + Rub + " settings", MsgBoxStyle.Critical, "EMAIL ERROR")
                End If
            End If
            rwmod.timedelay(2)
        Else

            ' The Outlook path uses EmailForm.To and Subject rather than the text boxes, since no
            ' dialog was shown to edit them.
            EmailForm.attachLHeadFile = True
            EmailForm.SendOutlookEmail(Trim(EmailForm.Message) + "<BR>", _
                                    EmailForm.HTMLMessage, _
                                      EmailForm.To, _
                                      EmailForm.Subject, _
                                       EmailForm.Attachments)

        End If
        EmailForm.Attachments = Nothing
        Me.Cursor = Cursors.Default
        Exit Sub

    End Sub
    ''' <summary>
    ''' Escape runs the exit button and F1 the help button. SuppressKeyPress stops the key from
    ''' going further.
    ''' </summary>
    Private Sub ageForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.Escape Then
            texitbut_Click(0, e)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.F1 Then
            helpBut_Click(0, e)
            e.SuppressKeyPress = True
        End If
    End Sub
    ''' <summary>
    ''' Hiding the panel sets the width to 1094 if the working area is wider than that, else 1024.
    ''' Showing it widens to 1148 and centres only when the screen is wider than 1148, otherwise the
    ''' width is left as it is.
    ''' </summary>
    Private Sub openSBarBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles openSBarBut.Click, openBut.Click
        If scrollPanel.Visible Then
            scrollPanel.Visible = False
            openSBarBut.Visible = True
            If Screen.FromControl(Me).WorkingArea.Size.Width > 1094 Then
                Me.Width = 1094
            Else
                Me.Width = 1024
            End If
        Else
            scrollPanel.Visible = True
            openSBarBut.Visible = False
            If Screen.FromControl(Me).WorkingArea.Size.Width > 1148 Then
                Me.Width = 1148
                Me.CenterToScreen()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Focus must move to agelist first so the sent Home key scrolls it to the top.
    ''' </summary>
    Private Sub PTopBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PTopBut.Click
        agelist.Focus()
        My.Computer.Keyboard.SendKeys("{HOME}", True)
    End Sub

    ''' <summary>
    ''' Focus must move to agelist first so the sent End key scrolls it to the bottom.
    ''' </summary>
    Private Sub PBotBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBotBut.Click
        agelist.Focus()
        My.Computer.Keyboard.SendKeys("{END}", True)
    End Sub

    Private Sub upBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles upBut.MouseDown
        keyRepeat("{UP}", agelist, Nothing)
    End Sub

    Private Sub DnBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DnBut.MouseDown
        keyRepeat("{DOWN}", agelist, Nothing)
    End Sub

    Private Sub PUpBut_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles PUpBut.MouseDown
        keyRepeat("{PGUP}", agelist, Nothing)
    End Sub

    Private Sub PDnBut_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles PDnBut.MouseDown
        keyRepeat("{PGDN}", agelist, Nothing)
    End Sub

    ''' <summary>
    ''' Setting keyrept to 0 ends the repeat started on mouse-down, and focus goes back to the list.
    ''' </summary>
    Private Sub upBut_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles upBut.MouseUp, DnBut.MouseUp, PUpBut.MouseUp, PDnBut.MouseUp, LeftBut.MouseUp, RighBut.MouseUp
        keyrept = 0
        agelist.Focus()
    End Sub

    Private Sub upBut_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles upBut.MouseLeave, DnBut.MouseLeave, PUpBut.MouseLeave, PDnBut.MouseLeave, LeftBut.MouseLeave, RighBut.MouseLeave
        keyrept = 0
        agelist.Focus()
    End Sub

    Private Sub LeftBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LeftBut.MouseDown
        keyRepeat("{LEFT}", agelist, Nothing)
    End Sub

    Private Sub RighBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RighBut.MouseDown
        keyRepeat("{RIGHT}", agelist, Nothing)
    End Sub

    ''' <summary>
    ''' This form is hidden while invform's age-pay handler runs and is shown again once that call
    ''' returns.
    ''' </summary>
    Private Sub reSelBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles reSelBut.Click
        Me.Hide()
        invform.agepayBut_Click(Nothing, Nothing)
        Me.Show()
    End Sub
End Class
