' Builds and sends an invoice email, loads sales lines for listed invoices, and runs the
' invoice-list setup panel, its filters and its hover help. emailRemit fills EmailForm from the
' current invoice record and the contact array. It then either shows the dialog and sends by SMTP,
' reopening the dialog after each failed send, or hands the mail to Outlook. The account buttons
' set custrecnum and toptext and open newIvListPanel. The OK buttons call OkListSetupBut, which
' turns the check boxes into filter codes, loads each book through LOADInvListFile into IvAray0
' and redraws the list. salesbut walks IvAray0 through LOADinvlines into plist0 and then switches
' to salesForm.
Option Explicit On
Imports System.IO

Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every exit, including cancel and Outlook, passes the leave label, so Attachments is cleared
    ''' and proformaTag reset each time.
    ''' </summary>
    Public Sub emailRemit()
        Dim linkNum As Integer
        Dim empty As String = ""
        Dim cemail As String
        Dim bccemail As String = ""
        Dim Index As Integer
        emailCleantag = 1

        EmailForm.lheadCk.Visible = False
        EmailForm.lheadCk.Checked = False
        EmailForm.Host = Trim(pinSetup0.EmailSMTP0) & " "
        EmailForm.From = Trim(pinSetup0.EmailAdd0) & " "
        ' When setup has no sender address, the From value comes from HEAD0(6) and replaces the
        ' one set just above.
        If Trim(pinSetup0.EmailAdd0) = "" Then
            EmailForm.From = Trim(HEAD0(6).textdata0)  '.Email
        End If

        ' Val of a blank or non-numeric contact number gives 0, so it is forced to "1" and index
        ' contactnum-1 is never negative; for example "" becomes "1" and selects cLine0(0).
        If Val(IvTopRec0.contactnum0) < 1 Then
            IvTopRec0.contactnum0 = "1"
        End If

        ivemailto = Trim(contactaray0.cLine0(Val(IvTopRec0.contactnum0) - 1).cemail0)
        ' An account number of 1, or a first contact whose position starts with "*", uses the
        ' invoice's own email, stores it in contact 0 and skips the linked contacts.
        If Val(IvTopRec0.Actnum0) = 1 Or Mid$(contactaray0.cLine0(0).cposition0, 1, 1) = "*" Then
            ivemailto = Trim(IvTopRec0.emailIv0)
            contactaray0.cLine0(0).cemail0 = ivemailto
            GoTo leaveIt
        End If
        For linkNum = 1 To 3
            ' cemaillink0 holds up to three digit characters, each a 1-based contact number; a
            ' missing or non-digit character gives Val 0 and is skipped. For example "25" appends
            ' contacts 2 and 5, read from cLine0(1) and cLine0(4).
            Index = Val(Mid$(contactaray0.cLine0(Val(IvTopRec0.contactnum0) - 1).cemaillink0, linkNum, 1))
            If Index > 0 Then
                ' InStr > 1 needs an "@" after the first character, so blank addresses and
                ' addresses starting with "@" are not appended.
                If InStr(Trim(contactaray0.cLine0(Index - 1).cemail0), "@") > 1 Then
                    ivemailto = ivemailto & "," & Trim(contactaray0.cLine0(Index - 1).cemail0)
                End If
            End If

        Next
leaveIt:
        EmailForm.To = ivemailto

        cemail = ""
        bccemail = ""
        InvoiceStatus(empty)

        ' The subject starts with the text held in empty after InvoiceStatus, followed by prefix
        ' and record number and the name from HEAD0(1); an order reference is added only when one
        ' is present.
        EmailForm.Subject = empty & " " & IvTopRec0.IPre0 & IvTopRec0.recordnum0 & " From " & Trim(HEAD0(1).textdata0)
        If Trim(IvTopRec0.order0) <> "" Then
            EmailForm.Subject = EmailForm.Subject & " For " & Trim(AllSetup0.InvOrderName0) & " " & Trim(IvTopRec0.order0)

        End If

        EmailForm.Message = " TO " & Trim(IvTopRec0.first0) & " " & Trim(IvTopRec0.name0) & " ... Account No. " & _
            IvTopRec0.Actnum0 & "... FROM " & Trim(HEAD0(1).textdata0) & " .. " & Trim(HEAD0(2).textdata0) & " .. " & Trim(HEAD0(3).textdata0)


        ' Types 2 and 4 get the PDF message and a PDF attachment, and types 1 and 3 get the HTML
        ' message; any other type leaves HTMLMessage as it was.
        If emailType = 2 Or emailType = 4 Then
            EmailForm.HTMLMessage = GetPdfMessage()
        End If
        If emailType = 1 Or emailType = 3 Then
            EmailForm.HTMLMessage = GetHTMLMessage()
        End If
        EmailForm.attachLHeadFile = True
        EmailForm.Attachlst.Items.Clear()
        EmailForm.Attachments = Nothing
        If emailType = 2 Or emailType = 4 Then
            ' The path is NetPath\documents\computer<computer>\<status>-<prefix><number>.PDF;
            ' Val(...).ToString drops leading zeros, so record "00123" gives "123".
            EmailForm.Attachlst.Items.Add(NetPath & _
                                          "documents\computer" & computer & "\" & _
                                          empty & "-" & _
                                          IvTopRec0.IPre0 & Val(IvTopRec0.recordnum0).ToString & ".PDF")


            ' Attachments was set to Nothing above, so ReDim Preserve creates it sized to the list
            ' (one item gives upper bound 0) before CopyTo fills it.
            ReDim Preserve EmailForm.Attachments(EmailForm.Attachlst.Items.Count - 1)
            EmailForm.Attachlst.Items.CopyTo(EmailForm.Attachments, 0)
            EmailForm.defaultbut.Visible = True
        Else
            EmailForm.defaultbut.Visible = False
        End If

        ' The loop repeats only after an SMTP send error, reopening the dialog with the user's
        ' edits; success uses Exit Do and the Outlook branch leaves by GoTo.
        Do
            If Val(pinSetup0.useOutlook0) = 0 Then

                InvTopForm.Cursor = Cursors.WaitCursor
                DocManType = 1
                EmailForm.ShowDialog()
                Activate()
                BringToFront()
                InvTopForm.[Select]()
                ' Cancel or Ignore closes the dialog without sending anything.
                If EmailForm.DialogResult = DialogResult.Cancel Or EmailForm.DialogResult = DialogResult.Ignore Then
                    GoTo leave
                End If

                InvTopForm.Cursor = Cursors.WaitCursor

                I = EmailForm.ToTxt.Text.IndexOf(",")
                If I > 0 Then
                    cemail = EmailForm.ToTxt.Text.Substring(0, I)
                    bccemail = Trim(EmailForm.ToTxt.Text.Substring(I + 1))
                    bccemail = Replace(bccemail, ",", ", ", 1)
                End If

                ' IndexOf returns -1 with no comma and 0 when the text starts with one, so in both
                ' cases the whole box is sent as the main recipient with no Bcc.
                If I <= 0 Then
                    cemail = EmailForm.ToTxt.Text
                    bccemail = ""
                End If

                ' Any result other than None shows the error, resets the cursor and continues the
                ' loop, so the dialog opens again.
                Select Case EmailForm.SendSMTPEmail(Trim(pinSetup0.EmailSMTP0), _
                                        EmailForm.Message, _
                                        EmailForm.HTMLMessage, _
                                        EmailForm.FromTxt.Text, _
                                        cemail, _
                                        bccemail, _
                                        EmailForm.SubjectTxt.Text, _
                                        EmailForm.Attachments)
                    Case EmailForm.EmailModError.None

                    Case Else
                        MsgBox("ERROR in sending mail please check the " & Rub, vbCritical, "EMAIL ERROR")
                        InvTopForm.Cursor = Cursors.Default
                        Continue Do
                End Select
                Exit Do
            Else
                EmailForm.attachLHeadFile = True
                ' The Outlook route shows no dialog and uses the To and Subject values set above,
                ' not the dialog's text boxes; the plain message gets a trailing "<BR>".
                Dim sendResult As EmailForm.EmailModError = EmailForm.SendOutlookEmail(Trim(EmailForm.Message) & "<BR>", EmailForm.HTMLMessage, EmailForm.To, EmailForm.Subject, EmailForm.Attachments)
                ' Only OtherError shows a message; any other result that is not None still sets
                ' Cancel without one.
                If sendResult = EmailForm.EmailModError.OtherError Then MsgBox("Outlook could not create the email")
                ' The caller marks the invoice emailed unless the email form's result is
                ' Cancel. Ignore, as from the email form's Outlook button, tells it Outlook took
                ' the email.
                If sendResult = EmailForm.EmailModError.None Then EmailForm.DialogResult = DialogResult.Ignore Else EmailForm.DialogResult = DialogResult.Cancel
                GoTo leave
            End If
        Loop

        ' The copy goes to the sender's own address, with a single space as Bcc and a subject of
        ' "(COPY) Sent: <customer> / <subject> / <main recipient>". A failed copy only warns,
        ' because the main mail has already gone.
        If EmailForm.copyCk.Checked Then
            empty = "Sent: " & Trim(custrec0.name0)
            If EmailForm.SendSMTPEmail(Trim(pinSetup0.EmailSMTP0), _
                                    EmailForm.Message,
                                    EmailForm.HTMLMessage, _
                                    EmailForm.FromTxt.Text, _
                                    EmailForm.FromTxt.Text, _
                                    " ", "(COPY) " & empty & " / " & EmailForm.SubjectTxt.Text & " / " & cemail, _
                                    EmailForm.Attachments) <> EmailForm.EmailModError.None Then
                MsgBox("ERROR in sending email 'COPY' please check " & Rub & " settings", vbCritical, "EMAIL ERROR")
            End If

        End If ' 1.8.0

        InvTopForm.Cursor = Cursors.Default
leave:
        EmailForm.Attachments = Nothing '1.9.3 1/16/12
        InvTopForm.Cursor = Cursors.Default
        proformaTag = 0
        Return
    End Sub

    Private Sub Listall_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Listall.MouseDoubleClick


    End Sub

    ''' <summary>
    ''' A right click re-runs showbut_Click only while the list panel is enabled; every click, of
    ''' either button, starts Timer1.
    ''' </summary>
    Private Sub Listall_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Listall.MouseClick
        If e.Button.Equals(System.Windows.Forms.MouseButtons.Right) Then ' 1.9.4 
            If listPanel.Enabled Then
                showbut_Click(" ", e)
            End If
        End If
        Timer1.Enabled = True
    End Sub


    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click, Button2.Click
        loadhelp("Ivlist.htm")
    End Sub

    Private Sub listForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Escape with the setup panel open only closes the panel, and Exit Sub keeps the same key
        ' from also reaching texitbut.
        If e.KeyData = Keys.Escape And newIvListPanel.Visible Then
            ExitListSetupBut_Click(0, e)
            e.SuppressKeyPress = True
            Exit Sub
        End If
        If e.KeyData = Keys.Escape Then
            texitbut_Click(0, e)
            e.SuppressKeyPress = True
        End If

        If e.KeyData = Keys.F1 Then
            helpBut_Click(0, e)
            e.SuppressKeyPress = True
            Exit Sub
        End If
    End Sub

    Private Sub Listall_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Listall.MouseLeave
        ' rf is a shared flag: leaving the list sets it to 1, and entering the totals panel or top
        ' label sets it back to 0.
        rf = 1
    End Sub

    Private Sub totalPanel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles totalPanel.MouseEnter
        rf = 0
    End Sub

    Private Sub toplabel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles toplabel.MouseEnter
        rf = 0
    End Sub

    ''' <summary>
    ''' Each run clears plist0 to 100001 slots and resets saleslistendi before the chosen invoices'
    ''' lines are loaded.
    ''' </summary>
    Private Sub salesbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles salesbut.Click
        Dim canaction As Integer
        Listall.Focus()
        saleslistendi = 0
        J = 0
        ReDim plist0(100000)
        canaction = 0
        ' With an empty list nothing is loaded, but plist0 has already been cleared.
        If Listall.Items.Count = 0 Then
            MsgBox(" No Items In List! ", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If
        CNT = 0
        ' Style 36 is Yes/No with a question icon; only Yes (6) keeps the selection. With No, or
        ' with one or no rows selected, every invoice in IvAray0 is loaded.
        If Listall.SelectedIndices.Count > 1 Then
            CNT = MsgBox("Press YES to List Sales for Selected Items Only" & _
                         Chr(13) & "Press NO to List Sales for All items.", 36, "More than one Invoice was selected")
            If CNT <> 6 Then
                CNT = 0
            End If
        End If
        LoadingLabel.Visible = True
        If CNT = 6 Then
            ' List row J maps to IvAray0(J + 1), because the array is used from index 1; the date
            ' is passed as year, month and day joined together.
            For Each J In Listall.SelectedIndices
                InvNumber = Val(IvAray0(J + 1).recordnum0)
                Pre = IvAray0(J + 1).IPre0
                LOADinvlines(Pre, saleslistendi, Val(IvAray0(J + 1).PageLen0), Val(IvAray0(J + 1).Page2recnum0), _
                             InvNumber, IvAray0(J + 1).IYear0 & IvAray0(J + 1).IMonth0 & IvAray0(J + 1).IDay0)
                ' The check runs after each invoice's lines are added, so the stop point sits
                ' below plist0's upper bound of 100000.
                If saleslistendi > 99900 Then
                    LoadingLabel.Visible = False
                    MsgBox("More then 100000 items were found!  Please reduse the number of Invoices to view. ", MsgBoxStyle.Information, "List Full")
                    GoTo JumpOutLoop
                End If

                canaction = canaction + 1
                ' The loading label is repainted once every 5000 invoices, and the counter
                ' restarts.
                If canaction = 5000 Then
                    LoadingLabel.Text = " Loading Sales "
                    LoadingLabel.Refresh()
                    canaction = 0
                End If
            Next
        Else
            GoTo JumpOutLoop1

        End If
' Both paths end here, including a stop for a full list: salesForm is shown and this form hidden.
JumpOutLoop:

        LoadingLabel.Visible = False
        salesForm.Show()
        Me.Hide()
        Return


JumpOutLoop1:
        ' J starts at 0, so rows 1 to IvArayEndi are loaded; with IvArayEndi 3, J takes 0, 1 and 2
        ' and reads IvAray0(1) to IvAray0(3).
        If J >= IvArayEndi Then
            GoTo JumpOutLoop
        End If
        InvNumber = Val(IvAray0(J + 1).recordnum0)
        Pre = IvAray0(J + 1).IPre0
        LOADinvlines(Pre, saleslistendi, Val(IvAray0(J + 1).PageLen0), Val(IvAray0(J + 1).Page2recnum0), _
                     InvNumber, IvAray0(J + 1).IYear0 & IvAray0(J + 1).IMonth0 & IvAray0(J + 1).IDay0)
        If saleslistendi > 99900 Then
            LoadingLabel.Visible = False
            MsgBox("More then 100000 items were found!  Please reduse the number of Invoices to view. ", MsgBoxStyle.Information, "List Full")
            ' Setting J to IvArayEndi and then adding 1 makes the next test leave the loop.
            J = IvArayEndi
        End If

        J = J + 1
        canaction = canaction + 1
        If canaction = 5000 Then
            LoadingLabel.Text = " Loading Sales "
            LoadingLabel.Refresh()
            canaction = 0
        End If
        GoTo JumpOutLoop1


    End Sub

    Private Sub exitbut_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles exitbut.Enter, _
       salesbut.Enter, cashbut.Enter, OneActBut.Enter, AllActBut.Enter, printBut.Enter, showbut.Enter, OkTopBut.Enter, _
       Ok20But.Enter, OkAllBut.Enter, PayBut.Enter, ExitListSetupBut.Enter, _
       tmaxbut.Enter, Tminbut.Enter, texitbut.Enter, nottagbut.Enter, taggedbut.Enter, newIvBut.Enter, copyIvBut.Enter, helpBut.Enter, findBox.Enter, bookBox.Enter, Label2.MouseEnter

        ' Entering any of these controls shows its Tag text in helpbox; sender is read late-bound.
        helpbox.Text = sender.tag

    End Sub

    Private Sub perLabel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotPaidLabel.MouseEnter, _
            PaidLabel.MouseEnter, totLabel.MouseEnter
        helpbox.Text = sender.tag

    End Sub

    Private Sub FormAllCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FormAllCk.CheckedChanged


        ' Checking "all forms" ticks and locks the eight form-type boxes, and OkListSetupBut then
        ' sends no form filter. Unchecking clears and unlocks them.
        If FormAllCk.CheckState = CheckState.Checked Then

            IvCk.CheckState = CheckState.Checked : LaybuyCk.CheckState = CheckState.Checked : HireCk.CheckState = CheckState.Checked : JobCk.CheckState = CheckState.Checked
            BorderCk.CheckState = CheckState.Checked : QuoteCk.CheckState = CheckState.Checked : EstCk.CheckState = CheckState.Checked : Paidchk.CheckState = CheckState.Checked
            IvCk.Enabled = False : LaybuyCk.Enabled = False : HireCk.Enabled = False : JobCk.Enabled = False
            BorderCk.Enabled = False : QuoteCk.Enabled = False : EstCk.Enabled = False : Paidchk.Enabled = False
        Else
            IvCk.CheckState = CheckState.Unchecked : LaybuyCk.CheckState = CheckState.Unchecked : HireCk.CheckState = CheckState.Unchecked : JobCk.CheckState = CheckState.Unchecked
            BorderCk.CheckState = CheckState.Unchecked : QuoteCk.CheckState = CheckState.Unchecked : EstCk.CheckState = CheckState.Unchecked : Paidchk.CheckState = CheckState.Unchecked
            IvCk.Enabled = True : LaybuyCk.Enabled = True : HireCk.Enabled = True : JobCk.Enabled = True
            BorderCk.Enabled = True : QuoteCk.Enabled = True : EstCk.Enabled = True : Paidchk.Enabled = True
        End If

    End Sub
    '2.5.0
    Private Sub PayAllCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PayAllCk.Click
        ' The three payment boxes act as one group: choosing All also ticks Paid and Not Paid.
        PayAllCk.CheckState = CheckState.Checked : NotPaidCk.CheckState = CheckState.Checked : PaidCk.CheckState = CheckState.Checked
    End Sub

    Private Sub PayAllCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PayAllCk.CheckedChanged


        If PayAllCk.CheckState = CheckState.Checked Then
            NotPaidCk.CheckState = CheckState.Checked : PaidCk.CheckState = CheckState.Checked
        End If

    End Sub

    Private Sub NotPaidCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotPaidCk.Click
        ' Choosing Not Paid leaves it as the only payment box and clears the paid form type.
        ' Unchecking FormAllCk runs its handler, which clears all eight boxes, so invoice, laybuy
        ' and hire are ticked again after it.
        PayAllCk.CheckState = CheckState.Unchecked : NotPaidCk.CheckState = CheckState.Checked : PaidCk.CheckState = CheckState.Unchecked : Paidchk.CheckState = CheckState.Unchecked
        If FormAllCk.Checked Then
            FormAllCk.Checked = False
            IvCk.CheckState = CheckState.Checked : LaybuyCk.CheckState = CheckState.Checked : HireCk.CheckState = CheckState.Checked
        End If
    End Sub

    Private Sub PaidCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PaidCk.Click
        ' FormAllCk is cleared before Paidchk is set, because its handler unchecks all eight
        ' boxes; in this order only the paid form type stays ticked.
        PayAllCk.CheckState = CheckState.Unchecked : NotPaidCk.CheckState = CheckState.Unchecked : PaidCk.CheckState = CheckState.Checked : FormAllCk.Checked = False : Paidchk.CheckState = CheckState.Checked
    End Sub

    Private Sub Panel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel1.Click
        ' Unchecking FormAllCk also clears all eight form boxes through its handler.
        FormAllCk.CheckState = CheckState.Unchecked
        IvCk.Enabled = True : LaybuyCk.Enabled = True : HireCk.Enabled = True : JobCk.Enabled = True
        BorderCk.Enabled = True : QuoteCk.Enabled = True : EstCk.Enabled = True : Paidchk.Enabled = True

    End Sub

    Private Sub SalesCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StaffAllCk.CheckedChanged
        ' "All staff" clears and disables both staff filters; otherwise each combo is enabled only
        ' while its own box is ticked.
        If StaffAllCk.Checked Then
            salesCombo.Enabled = False
            serviceCombo.Enabled = False
            salesCk.Checked = False
            ServiceCk.Checked = False
        Else
            If salesCk.Checked Then
                salesCombo.Enabled = True
            Else
                salesCombo.Enabled = False
            End If
            If ServiceCk.Checked Then
                serviceCombo.Enabled = True
            Else
                serviceCombo.Enabled = False
            End If
        End If
    End Sub

    Private Sub bookTrigerLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bookTrigerLabel.Click
        ' Clicking the label lets the user type book letters by dropping "all books".
        BookAllCk.CheckState = CheckState.Unchecked
        bookBox.Enabled = True
    End Sub
    '2.9.0
    Private Sub OkListSetupBut(bot1 As Integer, bot2 As Integer)
        ' Turns the setup panel into filter values and loads matching invoices from each chosen
        ' book into IvAray0. bot1 and bot2 go straight to LOADInvListFile; OkTop, Ok20 and OkAll
        ' pass 0,0, 1,0 and 1,1.
        Dim dara4 As String
        Dim cat As Integer
        Dim sp As Integer
        Dim sob As Integer
        Dim Pdara As String
        Dim bk As Integer
        Dim Chartx As String
        LoadingLabel.Visible = True
        LoadingLabel.Text = "Load Invoices"
        LoadingLabel.Update()
        newIvListPanel.Visible = False
        Refresh()

        Cursor = Cursors.WaitCursor

        ' The previous list is dropped: the count restarts at 0 and IvAray0 gets 50001 fresh
        ' slots.
        IvArayEndi = 0

        ReDim IvAray0(50000)
        ' A staff value of 0 means no filter; otherwise it is the combo index plus 1, so the first
        ' entry is 1. An unticked box leaves its value at 0.
        If StaffAllCk.Checked Then
            sob = 0 : sp = 0
        Else
            If salesCk.Checked Then
                sob = salesCombo.SelectedIndex + 1
            End If
            If ServiceCk.Checked Then
                sp = serviceCombo.SelectedIndex + 1
            End If
        End If
        If PayAllCk.Checked Then
            cat = 0
        Else
            ' cat is 0 for all, 1 for not paid and 2 for paid; if both boxes were ticked, the
            ' later test leaves 2.
            If NotPaidCk.Checked Then
                toptext = toptext & " Not Paid "
                cat = 1
            End If
            If PaidCk.Checked Then
                toptext = toptext & " Paid "
                cat = 2
            End If
        End If

        If FormAllCk.Checked Then
            Pdara = ""
        Else
            ' The form filter is "x" followed by one letter for each ticked type, so invoice and
            ' quote give "xNQ". The "x" keeps it non-empty with no boxes ticked, which sets it
            ' apart from "" for all forms.
            Pdara = "x"
            If IvCk.CheckState = CheckState.Checked Then
                Pdara = Pdara & "N"
            End If
            If LaybuyCk.CheckState = CheckState.Checked Then
                Pdara = Pdara & "L"
            End If
            If HireCk.CheckState = CheckState.Checked Then
                Pdara = Pdara & "H"
            End If
            If JobCk.CheckState = CheckState.Checked Then
                Pdara = Pdara & "J"
            End If
            If BorderCk.CheckState = CheckState.Checked Then
                Pdara = Pdara & "B"
            End If
            If QuoteCk.CheckState = CheckState.Checked Then '2.4.9
                Pdara = Pdara & "Q"   '2.4.9
            End If
            If EstCk.CheckState = CheckState.Checked Then
                Pdara = Pdara & "E"
            End If
            If Paidchk.CheckState = CheckState.Checked Then '2.5.1.2
                Pdara = Pdara & "P"
            End If
        End If
        FindText = UCase(Trim(findBox.Text))
        If FindText <> "" Then
            toptext = toptext & "With " & FindText
        End If
        totalPanel.Enabled = True : toppanel.Enabled = True : Listall.Enabled = True
        ' The list totals are zeroed before the books are loaded.
        listtot = 0 : listpaid = 0 : listNPaid = 0 : sublisttot = 0 : sublistpaid = 0 : sublistNPaid = 0
        dara4 = UCase(Trim(bookBox.Text)) '2.8.7
        ' Each character of the book box names one book whose file is NetPath & letter &
        ' "invtop.iv3"; "AB" reads Ainvtop.iv3 and then Binvtop.iv3, and a book with no file is
        ' skipped.
        For bk = 1 To Len(dara4) Step 1
            Chartx = Mid(dara4, bk, 1)
            Dim invtopFileInfo2 As New FileInfo(NetPath & Chartx & "invtop.iv3")

            If invtopFileInfo2.Exists Then
                invtopFileInfo2 = Nothing

                LOADInvListFile(Chartx, IvArayEndi, FindText, sob, sp, cat, Pdara, custrecnum, bot1, bot2, 0, 1)
                ' The warning stops the loop, and later books are not passed to
                ' LOADInvListFile.
                If IvArayEndi > 49997 Then
                    MsgBox("More then 50,000 invoices were found try reducing the number of books to search in!", MsgBoxStyle.Exclamation, "List Full")
                    Exit For
                End If
            Else
                invtopFileInfo2 = Nothing
            End If
        Next bk

        toplabel.Text = toptext
        countLabel.Text = IvArayEndi.ToString

        resetlistall()


        ' Re-enables the list, which the account buttons disabled when they opened the setup
        ' panel.
        listPanel.Enabled = True
        LoadingLabel.Visible = False
        Cursor = Cursors.Default
        Listall.[Select]()

    End Sub
    Private Sub OkTopBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkTopBut.Click
        OkListSetupBut(0, 0)
    End Sub

    Private Sub Ok20But_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok20But.Click
        OkListSetupBut(1, 0)
    End Sub

    Private Sub OkAllBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkAllBut.Click
        OkListSetupBut(1, 1)
    End Sub
    '2.9.0
    Private Sub ExitListSetupBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitListSetupBut.Click, Button3.Click
        ' Closes the setup panel without loading anything, so the current list and totals stay as
        ' they were.
        LoadingLabel.Visible = False
        newIvListPanel.Visible = False
        listPanel.Enabled = True
        totalPanel.Enabled = True
        toppanel.Enabled = True
        Listall.Enabled = True

    End Sub
    '2.9.0
    Private Sub AllActBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllActBut.Click
        howToLabel.Visible = False
        ' custrecnum 0 asks LOADInvListFile for every account; the cash button uses 1 and the
        ' single-account button uses the picked record.
        custrecnum = 0
        FindTopLabel.Text = "List Invoices For All Accounts"

        toptext = "Invoices For All Accounts"
        newIvListPanel.Visible = True
        listPanel.Enabled = False
        toppanel.Enabled = False

        findBox.SelectAll()
        findBox.[Select]()
    End Sub
    '2.9.0
    Private Sub OneActBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OneActBut.Click
        howToLabel.Visible = False
        custlisttype = 3
        custForm.ShowDialog()
        Activate()
        BringToFront()
        ' A custrecnum of 0 after the picker closes leaves the setup panel closed.
        If custrecnum = 0 Then Exit Sub
        FindTopLabel.Text = "List Invoices For " & Trim(custaray0(custrecnum).name0)

        toptext = "Invoices For " & Trim(custaray0(custrecnum).name0)
        newIvListPanel.Visible = True
        listPanel.Enabled = False
        toppanel.Enabled = False

        findBox.SelectAll()
        findBox.[Select]()
    End Sub
    '2.9.0
    Private Sub cashbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cashbut.Click
        howToLabel.Visible = False
        ' custrecnum 1 selects the cash account record.
        custrecnum = 1   '2.3.08

        FindTopLabel.Text = "List Invoices For Cash Accounts"

        toptext = "Invoices For Cash Accounts"

        newIvListPanel.Visible = True
        listPanel.Enabled = False
        toppanel.Enabled = False

        findBox.SelectAll()
        findBox.[Select]()

    End Sub

    Private Sub CurrentBkCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurrentBkCk.Click
        ' The three book options are exclusive; "current book" fills the box with the current
        ' invoice prefix and locks it.
        BookAllCk.Checked = False
        CurrentBkCk.Checked = True
        EnteredBkCk.Checked = False
        bookBox.Text = CompSetup0.ivprefix0 '2.8.7
        bookBox.Enabled = False

    End Sub

    Private Sub BookAllCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BookAllCk.Click
        BookAllCk.Checked = True
        CurrentBkCk.Checked = False
        EnteredBkCk.Checked = False
        ' "All books" searches every letter A to Z plus "0", which is 27 book files.
        bookBox.Text = "ABCDEFGHIJKLMNOPQRSTUVWXYZ0"
        bookBox.Enabled = False
    End Sub

End Class
