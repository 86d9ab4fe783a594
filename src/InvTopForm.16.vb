' Event handlers on the invoice form that send, print, load, copy and annotate invoices. They
' share the current invoice record IvTopRec0, identified by the book prefix Pre and InvNumber, and
' the highest number in that book, InvEndi. Each handler reads its record from disk before
' changing it and writes it back with saveInvoice or saveone. Modal dialogs, utilform above all,
' run in the middle of a handler. Their results are read only after ShowDialog returns: K in
' EmailBut_Click, and the typed text in Rub when loading or copying.
Imports System.IO

Partial Public Class InvTopForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends, exports or writes XML for the current invoice. After the lock check and the optional
    ''' signature capture, the value of K, read once utilform closes, picks one branch. Each branch
    ''' marks the invoice as emailed and saves it.
    ''' </summary>
    Private Sub EmailBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmailBut.Click
        ' Rereads the invoice header from disk so a lock flag set by another user is seen.
        ' Overriding the lock takes two steps: answer Yes (the default button is No), then type OK
        ' in any case.
        Call loadone(Pre & "invtop.iv3", 0, InvNumber, 20, IvTopLn)
        If IvTopRec0.locktag0 = "1" Then
            If MsgBox("This Invoice is tagged as being edited by another user." & Chr(13) & _
                              "Please check, if not press Yes to override tag.", _
                              MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, _
                              "Networking Warning") = MsgBoxResult.No Then Exit Sub
            If UCase(inputboxf(Me, " Network Locked Invoice", "Type 'OK' to Enter Network Locked Invoice", "")) <> "OK" Then Exit Sub
        End If
        Call loadInvoice(Pre, InvNumber)
        ' Loads the record at the invoice's account number from ANamecont.bw1 before
        ' fillInvoiceBoxs, so the boxes are filled from current data.
        loadone("ANamecont.bw1", 0, Val(IvTopRec0.Actnum0), 13, 750)
        fillInvoiceBoxs()

        ' The leading space in " NHLJ" also lets a status of a single space through.
        If Val(CompSetup0.Sign40) = 1 And InStr(" NHLJ", IvTopRec0.Stat0) > 0 Then
            Rub = "DO YOU NEED A SIGNATURE"
            ' The folder name is the first four characters of crdate0, the year. With Pre "A" and
            ' InvNumber 57, the file checked is A0057.gif in that folder.
            Dim dirctor As String = NetPath & Mid(IvTopRec0.crdate0, 1, 4) & "\"
            If Directory.Exists(dirctor) Then
                If File.Exists(dirctor & Pre & Format(InvNumber, "0000") & ".gif") Then
                    Rub = "A SIGNATURE WAS FOUND DO YOU NEED TO RE-SIGN "
                End If
            End If
            If MsgBox(Rub & Chr(13) & Chr(13) & _
                           "Note: This option can be turned off in layout setup!", _
                           MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo, _
                           "Printing") = MsgBoxResult.Yes Then
                penform.ShowDialog()
            End If
        End If

        Cursor = Cursors.WaitCursor
        ' Only the layout for the invoice's status is used. A status outside P, N, L, H, B, E, Q
        ' and J leaves doctype as it was.
        If InStr("PNLHB", IvTopRec0.Stat0) > 0 Then doctype = Val(CompSetup0.InvLayout0)
        If InStr("EQ", IvTopRec0.Stat0) > 0 Then doctype = Val(CompSetup0.QutLayout0)
        If IvTopRec0.Stat0 = "J" Then doctype = Val(CompSetup0.JobLayout0)
        emailPanel.Top = 300
        emailPanel.Left = 365
        Label156.Text = "Email Working"
        emailPanel.Visible = True
        utilform.defBut.Visible = True
        utilform.defConBut.Visible = True
        utilform.PickPanel.Visible = True
        utilform.xmlBut.Visible = True
        utilform.Width = 239
        ' ShowDialog blocks, so every test of K below sees the value left when utilform closed.
        utilform.ShowDialog()
        Activate()
        Me.BringToFront()

        ' A value of 0 ends the handler here, before any date is stamped or the record is saved.
        If K = 0 Then Me.Cursor = Cursors.Default : Me.Show() : Exit Sub

        loaddate()

        ' The invoice date is restamped with today only if the invoice has never been printed or
        ' emailed, so a resend keeps the original date.
        If YesPrintedCk.Checked = False And YesEmailedCk.Checked = False Then
            IvTopRec0.IDay0 = dateday0
            IvTopRec0.IMonth0 = datemonth0
            IvTopRec0.IYear0 = dateyear0
            DayBox.Text = Trim(IvTopRec0.IDay0)
            MonBox.Text = Trim(IvTopRec0.IMonth0)
            YearBox.Text = Trim(IvTopRec0.IYear0)
        End If

        ' 6 is the value of MsgBoxResult.Yes. Without the prompt, item prices are shown as if Yes
        ' had been answered.
        printToT = 6
        If CompSetup0.AskAmounts0 = "1" Or P = 1 Then
            '--------------------- Option to display price on invoice -------------------------------

            printToT = MsgBox("Do you wish to show ITEM PRICES on Invoice?" & Chr(13) & Chr(13) & "Note this message can be turned off in setup", _
                              MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Question, "Email Invoice")
            ' For a job (status J), declining prices while P is 0 sets P to 3 before the output
            ' routines run.
            If printToT <> MsgBoxResult.Yes And IvTopRec0.Stat0 = "J" And P = 0 Then P = 3
        End If

        emailType = K
        ' Branches 1 and 3 make the same calls, and so do 2 and 4. The page counter and running
        ' totals are reset first, so the output starts on page 1 with zero totals and not with
        ' values left from an earlier print or email.
        If K = 1 Then
            J = 0
            I = 0
            pageNum = 1
            temptot = 0
            tot = 0
            subtot = 0
            Gtot = 0
            ' Disabling the form blocks clicks on it while listForm builds the output.
            Enabled = False
            listForm.emailRemit()
            Enabled = True
            Cursor = Cursors.Default
            emailPanel.Visible = False
            ' The invoice is marked as emailed (sentEmail0 "2") and saved only if the email form
            ' was not cancelled.
            If EmailForm.DialogResult <> DialogResult.Cancel Then
                YesEmailedCk.Checked = True
                IvTopRec0.sentEmail0 = "2"
                Call saveInvoice(Pre, InvNumber)
            End If
            Me.Show()
            Exit Sub
        End If

        If K = 2 Then
            J = 0
            I = 0
            pageNum = 1
            temptot = 0
            tot = 0
            subtot = 0
            Gtot = 0
            Enabled = False
            ' exportToEmail runs before emailRemit, which makes branches 2 and 4 differ from 1 and
            ' 3.
            listForm.exportToEmail()
            listForm.emailRemit()
            Enabled = True
            Cursor = Cursors.Default
            emailPanel.Visible = False
            If EmailForm.DialogResult <> DialogResult.Cancel Then
                YesEmailedCk.Checked = True
                IvTopRec0.sentEmail0 = "2"
                Call saveInvoice(Pre, InvNumber)
            End If
            Me.Show()
            Exit Sub
        End If

        If K = 3 Then
            J = 0
            I = 0
            pageNum = 1
            temptot = 0
            tot = 0
            subtot = 0
            Gtot = 0
            Enabled = False
            listForm.emailRemit()
            Enabled = True
            Cursor = Cursors.Default
            emailPanel.Visible = False
            If EmailForm.DialogResult <> DialogResult.Cancel Then
                YesEmailedCk.Checked = True
                IvTopRec0.sentEmail0 = "2"
                Call saveInvoice(Pre, InvNumber)
            End If
            Me.Show()
            Exit Sub
        End If

        If K = 4 Then
            J = 0
            I = 0
            pageNum = 1
            temptot = 0
            tot = 0
            subtot = 0
            Gtot = 0
            Enabled = False
            listForm.exportToEmail()
            listForm.emailRemit()
            Enabled = True
            Cursor = Cursors.Default
            emailPanel.Visible = False
            If EmailForm.DialogResult <> DialogResult.Cancel Then
                YesEmailedCk.Checked = True
                IvTopRec0.sentEmail0 = "2"
                Call saveInvoice(Pre, InvNumber)
            End If
            Me.Show()
            Exit Sub
        End If

        If K = 6 Then
            J = 0
            I = 0
            pageNum = 1
            temptot = 0
            tot = 0
            subtot = 0
            Gtot = 0
            Enabled = False
            ' The XML branch never checks for cancel: once the XML is written, the invoice is
            ' always marked as emailed and saved.
            If Val(CompSetup0.useXML20) = 1 Then
                listForm.xml1()
                listForm.xml2()
            Else
                If MsgBox("Do you wish to clear all Previous XML files" & Chr(13) & Chr(13) & "Press YES " & _
                           "to CLEAR XML Files" & Chr(13) & "Press NO to KEEP XML Files", _
                           MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo, _
                           "Danger Removing XML Files") = MsgBoxResult.Yes Then
                    ' Kill deletes every file in the XML folder under NetPath, and does so only
                    ' after the user answers Yes.
                    Kill(NetPath & "XML\" & "*.*")
                End If
                listForm.xml()
            End If
            Enabled = True
            Cursor = Cursors.Default
            emailPanel.Visible = False
            YesEmailedCk.Checked = True
            IvTopRec0.sentEmail0 = "2"
            Call saveInvoice(Pre, InvNumber)
            Me.Show()
            Exit Sub
        End If

        If K = 8 Then
            J = 0
            I = 0
            pageNum = 1
            temptot = 0
            tot = 0
            subtot = 0
            Gtot = 0
            Enabled = False
            listForm.exportToEmail()
            ' In branches 8 and 9, EmailForm.emailDefaultDirect sends the export, not
            ' listForm.emailRemit.
            EmailForm.emailDefaultDirect()
            Enabled = True
            Cursor = Cursors.Default
            emailPanel.Visible = False
            If EmailForm.DialogResult <> DialogResult.Cancel Then
                YesEmailedCk.Checked = True
                IvTopRec0.sentEmail0 = "2"
                Call saveInvoice(Pre, InvNumber)
            End If
            Me.Show()
            Exit Sub
        End If

        If K = 9 Then
            J = 0
            I = 0
            pageNum = 1
            temptot = 0
            tot = 0
            subtot = 0
            Gtot = 0
            Enabled = False
            listForm.exportToEmail()
            ' Exports a second time with doctype 6, so two documents are produced before sending.
            doctype = 6
            listForm.exportToEmail()
            EmailForm.emailDefaultDirect()
            Enabled = True
            Cursor = Cursors.Default
            emailPanel.Visible = False
            If EmailForm.DialogResult <> DialogResult.Cancel Then
                YesEmailedCk.Checked = True
                IvTopRec0.sentEmail0 = "2"
                Call saveInvoice(Pre, InvNumber)
            End If
            Me.Show()
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Prints every invoice from the current number up to the last one in the book that is neither
    ''' printed nor emailed. For example, with InvNumber 40 and InvEndi 45, invoices 40 to 45 are
    ''' checked.
    ''' </summary>
    Private Sub PrnAllBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrnAllBut.Click
        Dim Z As Integer, Print As Integer

        If MsgBox("You are about to Print all Not printed Invoices!", _
                      MsgBoxStyle.Information Or MsgBoxStyle.OkCancel, _
                      "Print Invoices") = MsgBoxResult.Cancel Then Exit Sub

        loaddate()
        ' Refreshes InvEndi, the upper bound of the loop below.
        Call loadone(Pre & "invtop.iv3", InvEndi, 1, 0, IvTopLn)
        '--------------------- Option to display price on invoice -------------------------------
        printToT = 6
        If CompSetup0.AskAmounts0 = "1" Then

            printToT = MsgBox("Do you wish to show item Prices on Invoice?" & Chr(13) & Chr(13) & "Note this message can be turned off in setup", _
                              MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Print Invoice")

        End If
        For Z = InvNumber To InvEndi
            Call loadInvoice(Pre, Z)
            ' Each match gets today's date and printStat0 "1" and is saved before any printing.
            ' Only statuses P, N, H and L are sent to the printer; other statuses are stamped and
            ' saved without printing.
            If Val(IvTopRec0.printStat0) = 0 And Val(IvTopRec0.sentEmail0) = 0 Then
                IvTopRec0.IDay0 = dateday0
                IvTopRec0.IMonth0 = datemonth0
                IvTopRec0.IYear0 = dateyear0
                IvTopRec0.printStat0 = "1"
                Call saveInvoice(Pre, Z)
                copys = 1
                If InStr("PNHL", IvTopRec0.Stat0) > 0 Then 'Invoice or credit invoice jobs
                    doctype = Val(CompSetup0.InvLayout0)
                    ' IxTwo0 = 1 prints two copies of each invoice.
                    If Val(CompSetup0.IxTwo0) = 1 Then copys = 2 Else copys = 1
                    P = 0
                    emailType = 0

                    'Do not remove lines from here if you want printing to work properly
                    If Not paperbin Is Nothing Then
                        ' Applies the chosen paper source, if one is set, to the print document
                        ' before each print.
                        listForm.PrintDocument1.DefaultPageSettings.PaperSource = paperbin
                    End If
                    For Print = 1 To copys
                        ' Page counter and totals are reset for every copy, so the second copy
                        ' matches the first.
                        J = 0
                        I = 0
                        pageNum = 1
                        temptot = 0
                        tot = 0
                        subtot = 0
                        Gtot = 0
                        listForm.PrintDocument1.Print()
                    Next
                    Print = 0
                End If
            End If
        Next
        ' Leaves the form showing the last invoice in the book.
        InvNumber = InvEndi
        Call loadInvoice(Pre, InvNumber)
        fillInvoiceBoxs()

    End Sub

    ''' <summary>
    ''' Loads an invoice by prefix and number typed as one string. "A123" gives Pre "A" and number
    ''' 123. If that book is missing or too short, the whole string is tried as a number in the
    ''' original book: "123" first gives Pre "1" and number 23, and if book 1 has no such invoice,
    ''' invoice 123 of the original book is tried. If every attempt fails, Pre and InvNumber are
    ''' restored and the handler ends at skip with a sound.
    ''' </summary>
    Private Sub loadoldBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles loadoldBut.Click

        ' Saves any open notes before the current invoice changes.
        If Notepanel.Visible = True Then Call noteexitBut_Click(Nothing, Nothing)
        ' Keeps the current prefix and number so they can be restored when the input is rejected.
        Dim gpre As String = Pre, ginvnum As Integer = InvNumber
        Call loadone(Pre & "invtop.iv3", InvEndi, 1, 0, IvTopLn)
        utilform.inputPanel.Visible = True
        utilform.InputLabel.Text = "LOAD INVOICE" & Chr(13) & "Type Invoice Prefix & Number"
        utilform.InputLabel.BackColor = Color.LightGray
        utilform.NoteLabel.Visible = True
        utilform.NoteLabel.Text = "Book Prefix must also be entered"
        utilform.TextBox.Text = Pre & InvEndi.ToString
        utilform.Width = 239
        utilform.ShowDialog()
        utilform.NoteLabel.Visible = False
        Activate()
        Me.BringToFront()
        ' Blank input falls through to skip, which only reloads the count and sounds.
        If Trim(Rub) = "" Then
        Else
            Rub = UCase(Trim(Rub))
            '-------------------------------------check to see if prefix exists
            Pre = Mid(Rub, 1, 1)
            InvNumber = Val(Mid(Rub, 2, Len(Rub) - 1))
            '---------------------------------------------
            Dim bookcheck As New IO.FileInfo(NetPath & Pre & "invtop.iv3")
            ' H stays 0 when the book file does not exist, which sends control into the fallback
            ' below.
            H = 0
            If bookcheck.Exists Then
                Call loadone(Pre & "invtop.iv3", H, 1, 0, IvTopLn)
            End If
            If H = 0 Or InvNumber > H Then

                If Val(Rub) > 0 Then
                    Pre = gpre
                    InvNumber = Val(Rub)
                    Call loadone(Pre & "invtop.iv3", H, 1, 0, IvTopLn)

                    If H = 0 Then
                        Pre = gpre
                        InvNumber = ginvnum
                        GoTo skip
                    Else
                        GoTo skip2
                    End If
                Else
                    Pre = gpre
                    InvNumber = ginvnum
                    GoTo skip
                End If
            End If

SKIP2:

            ' Numbers below 1 or above H are rejected; a valid number also updates InvEndi to that
            ' book's size.
            If InvNumber < 1 Or InvNumber > H Then
                Pre = gpre
                InvNumber = ginvnum
            Else
                InvEndi = H
                Call loadInvoice(Pre, InvNumber)
                ' notaxCk is set after loading and before fillInvoiceBoxs.
                notaxCk.Checked = True
                fillInvoiceBoxs()
                Exit Sub
            End If

        End If
skip:   'makes no loading 
        ' Reloads InvEndi for the restored book, then plays posnot.wav, or beeps if sound is
        ' turned off in setup. On Error Resume Next lets a missing or unplayable sound file pass
        ' without an error.
        Call loadone(Pre & "invtop.iv3", InvEndi, 1, 0, IvTopLn)
        If CompSetup0.Isoundoff0 <> "1" Then
            On Error Resume Next
            Dim Player As New System.Media.SoundPlayer("posnot.wav")
            Player.Play()
        Else
            Beep()
        End If

    End Sub

    ''' <summary>
    ''' Copies an invoice from any book into a free slot of the current or setup book as a new
    ''' quote, then opens it for editing.
    ''' </summary>
    Private Sub copyBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles copyBut.Click

        If Notepanel.Visible = True Then Call noteexitBut_Click(Nothing, Nothing)
        Dim gpre As String, ginvnum As Integer
        Call loadone(Pre & "invtop.iv3", InvEndi, 1, 0, IvTopLn)

        utilform.inputPanel.Visible = True
        utilform.InputLabel.Text = "COPY Invoice No." & Chr(13) & "to current book " & Pre
        utilform.InputLabel.BackColor = Color.OrangeRed
        utilform.NoteLabel.Visible = True
        utilform.NoteLabel.Text = "Book Prefix must also be entered    NOTE: Copy will be created as QUOTE"
        utilform.TextBox.Text = Pre & InvNumber.ToString
        utilform.Width = 239
        utilform.ShowDialog()
        utilform.NoteLabel.Visible = False
        Activate()
        Me.BringToFront()

        If Trim(Rub) = "" Then Exit Sub
        ' Input needs at least a prefix letter and one digit.
        If Len(Trim(Rub)) < 2 Then Exit Sub

        Rub = UCase(Trim(Rub))
        '-------------------------------------check to see if prefix exists
        ginvnum = Val(Mid(Rub, 2, Len(Rub) - 1))
        gpre = Mid(Rub, 1, 1)
        ' This overwrites InvEndi with the size of the source book. The SKIP path reloads it for
        ' Pre, and VB labels are case-insensitive, so skip and SKIP are the same label.
        Call loadone(gpre & "invtop.iv3", InvEndi, 1, 0, IvTopLn)
        If InvEndi = 0 Then GoTo skip
        If ginvnum < 1 Or ginvnum > InvEndi Then GoTo SKIP
        Call loadInvoice(gpre, ginvnum)
        ' When the setup book prefix differs from the current one, the user picks which book
        ' receives the copy.
        If CompSetup0.ivprefix0 <> Pre Then
            If MsgBox("Press Yes for the current book " & CompSetup0.ivprefix0 & Chr(13) & _
                   "Press No for the same book " & Pre, _
                   MsgBoxStyle.YesNo, _
                   "Select Book") = MsgBoxResult.Yes Then Pre = CompSetup0.ivprefix0
        End If

        ' InvNumber comes back as 0 when no empty slot is found, and that case is treated as a
        ' full book.
        FindEmptyInvoice(Pre & "invtop.iv3", 0, InvNumber, IvTopLn)
        If InvNumber = 0 Then
            '--------------------if invoice max size has been reached--------------------
            MsgBox("Invoice max size is set to " & AllSetup0.InvPerBook0 & Chr(13) & _
                  "And Invoice book " & Pre & " is Full!" & Chr(13) & "Please change Book Prefix first.", _
                   MsgBoxStyle.Critical, Nothing)
            FormExitBut_Click(Nothing, Nothing) : Exit Sub
        End If
        ' The loaded source record is changed in place and saved under the new number, so the
        ' source invoice on disk stays as it was.
        IvTopRec0.Page2recnum0 = "0"
        IvTopRec0.Stat0 = "Q" : IvTopRec0.IPre0 = Pre
        loaddate()
        IvTopRec0.IDay0 = dateday0
        IvTopRec0.IMonth0 = datemonth0
        IvTopRec0.IYear0 = dateyear0
        ' crdate0 is built as year, month, day. The sent and printed flags are cleared so the copy
        ' starts as an unsent quote, with no part payment and not locked.
        IvTopRec0.crdate0 = dateyear0 & datemonth0 & dateday0 : IvTopRec0.sentEmail0 = "0"
        IvTopRec0.printStat0 = "0" : IvTopRec0.PartPaid0 = "0" : IvTopRec0.locktag0 = "0"
        Call saveInvoice(Pre, InvNumber)
        newinvtag = 1
        notaxCk.Checked = True
        fillInvoiceBoxs()
        editBut_Click(Nothing, Nothing)
        Exit Sub

SKIP:

        Call loadone(Pre & "invtop.iv3", InvEndi, 1, 0, IvTopLn)
        If CompSetup0.Isoundoff0 <> "1" Then
            On Error Resume Next
            Dim Player As New System.Media.SoundPlayer("posnot.wav")
            Player.Play()
        Else
            Beep()
        End If

    End Sub

    ''' <summary>
    ''' Stamps the customer record with this invoice as the last service, for example lastinv0 "A57"
    ''' and a lastdate0 in day-month-year form with dashes. Account numbers below 2 only beep.
    ''' </summary>
    Private Sub ServiceBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ServiceBut.Click
        loaddate()
        custrecnum = Val(IvTopRec0.Actnum0)
        If custrecnum < 2 Then Beep() : Exit Sub

        Call loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
        custrec0.lastinv0 = Pre & InvNumber.ToString
        custrec0.lastdate0 = dateday0 & "-" & datemonth0 & "-" & dateyear0

        ' Yes writes the same date into credact0 as well.
        If MsgBox("Do you wish to tag this invoice as the last contact as well?", _
                        MsgBoxStyle.Question Or MsgBoxStyle.YesNo, _
                        "Log Service") = MsgBoxResult.Yes Then custrec0.credact0 = dateday0 & "-" & datemonth0 & "-" & dateyear0
        Call saveone("Anamedata.bw3", 0, custrecnum, 10, custln)

    End Sub

    ''' <summary>
    ''' Account 1 is rejected with a message. Any other account number loads its note record and
    ''' shows the notes panel.
    ''' </summary>
    Private Sub NotesBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles noteBut.Click
        custrecnum = Val(IvTopRec0.Actnum0)
        If custrecnum = 1 Then
            MsgBox("Cash Customers can not hold notes just add to invoice body")
            Exit Sub
        End If
        Notepanel.Visible = True
        Call loadone("ANameNote.bw1", 0, custrecnum, 12, 2000)
        NotesBox.Text = Trim(notes0.TextNotes0)
        NotesBox.Focus()

    End Sub

    ''' <summary>
    ''' Writes the panel text back to the notes record of the current account. loadoldBut and
    ''' copyBut call this before switching invoices so the notes are saved under the right customer.
    ''' </summary>
    Private Sub noteexitBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles noteexitBut.Click
        custrecnum = Val(IvTopRec0.Actnum0)
        notes0.TextNotes0 = NotesBox.Text
        Call saveone("ANameNote.bw1", 0, custrecnum, 12, 2000)
        Notepanel.Visible = False
    End Sub

    Private Sub AccDocBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AccDocBut.Click
        ' The invoice is copied from the form and saved before the document manager opens, so its
        ' data is on disk.
        fillInvoiceRecToSave()
        Call saveInvoice(Pre, InvNumber)
        custrecnum = Val(IvTopRec0.Actnum0)
        If custrecnum < 1 Then Beep() : Exit Sub

        Call loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
        docmanform.listNameLabel.Text = "For " & custrec0.name0
        ' The form is hidden while the document manager dialog is open.
        Visible = False
        DocManType = 0
        docmanform.returnform = 0
        docmanform.ShowDialog()
        Visible = True
        Activate()
        Me.BringToFront()
        ' The button colour is read after the dialog closes, so any change to doc0 shows at once:
        ' blue when doc0 is "1", silver otherwise.
        If custrec0.doc0 = "1" Then
            AccDocBut.BackColor = Color.DeepSkyBlue
        Else
            AccDocBut.BackColor = Color.Silver
        End If
    End Sub

End Class
