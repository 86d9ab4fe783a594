' Lets the user choose the invoice book (a one-character prefix) and open, copy, delete or age the
' invoices in it. The shared state is Pre (the current book), InvNumber (the selected invoice) and
' InvEndi (the number that loadone reads from the book's "invtop.iv3" file, shown as the last
' invoice). Most handlers follow one pattern. They show utilform as a modal prompt, read the entry
' back from Rub, split it into a prefix and a number, and check the number against that book's
' count. They then load the invoice into IvTopRec0 and ivlist0 and hand over to InvTopForm. If the
' entry is rejected, they restore the saved prefix and number, reload InvEndi and play a warning
' sound or beep.
Imports System.Windows.Forms
Imports RareFind.DigitalDocumentCreation
Imports C1.Win.C1Spell

Partial Public Class invform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Steps the book prefix through 0–9 then A–Z and wraps around, for example "7" becomes "8",
    ''' "9" becomes "A" and "Z" becomes "0". Any other character resets the prefix to "A". The new
    ''' prefix is saved to the per-computer setup file so it persists.
    ''' </summary>
    Private Sub bookDnBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bookDnBut.Click


        ' Codes 48–56 are "0" to "8", so "9" (57) falls to the next branch instead of stepping
        ' past the digits.
        If Asc(UCase(CompSetup0.ivprefix0)) > 47 And Asc(UCase(CompSetup0.ivprefix0)) < 57 Then
            CompSetup0.ivprefix0 = Chr(Asc(UCase(CompSetup0.ivprefix0)) + 1)
        ElseIf Asc(UCase(CompSetup0.ivprefix0)) = 57 Then
            CompSetup0.ivprefix0 = "A"
        ElseIf Asc(UCase(CompSetup0.ivprefix0)) > 64 And Asc(UCase(CompSetup0.ivprefix0)) < 90 Then
            CompSetup0.ivprefix0 = Chr(Asc(UCase(CompSetup0.ivprefix0)) + 1)
        ElseIf Asc(UCase(CompSetup0.ivprefix0)) = 90 Then
            CompSetup0.ivprefix0 = "0"
        Else
            CompSetup0.ivprefix0 = "A"
        End If

        PreBox.Text = Trim(CompSetup0.ivprefix0)
        Pre = Trim(CompSetup0.ivprefix0)
        ' Refreshes InvEndi for the new book so the label and later range checks use that book's
        ' count.
        loadone(Pre & "invtop.iv3", InvEndi, 1, 0, IvTopLn)
        loadedLabel.Text = "Last Invoice   " & Pre & InvEndi.ToString & "  "
        saveone("InvSetup" & computer & ".fil", 0, 1, 7, compsetupln)
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click, Button1.Click, NameFontBut.Click

        Me.Cursor = System.Windows.Forms.Cursors.AppStarting
        ' Opens the newest invoice of the current book, and beeps without leaving the form when
        ' the book holds none.
        loadone(Pre & "invtop.iv3", InvEndi, 1, 0, IvTopLn)
        If InvEndi = 0 Then
            Beep()
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If
        Do
        Loop While invformloaded <> 1  'wait until the form is loaded not just the class
        ' The last invoice number doubles as the one to open.
        InvNumber = InvEndi
        loadInvoice(Pre, InvNumber)
        ' invreturn = 3 is set before every switch to InvTopForm in this form.
        invreturn = 3
        Me.Cursor = System.Windows.Forms.Cursors.AppStarting
        InvTopForm.Show()
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Hide()
    End Sub
    Private Sub loadoldBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles loadoldBut.Click
        Dim rp As String
        Dim rn As Integer
        ' Keeps the current book and invoice so they can be restored when the typed entry is
        ' rejected.
        rp = Pre : rn = InvNumber  'put back if not in box
        loadone(Pre & "invtop.iv3", InvEndi, 1, 0, IvTopLn)

        utilform.inputPanel.Visible = True
        utilform.InputLabel.Text = "LOAD INVOICE" & vbCr & "Type Invoice Prefix & Number"
        utilform.InputLabel.BackColor = Color.LightGray
        utilform.NoteLabel.Visible = True
        utilform.NoteLabel.Text = "Book Prefix must also be entered"

        ' Pre-fills the prompt with the current book's last invoice, such as "A120".
        utilform.TextBox.Text = Pre & InvEndi.ToString
        utilform.Width = 239
        utilform.ShowDialog(Me)
        utilform.NoteLabel.Visible = False

        Activate()  : Me.BringToFront()

        ' Treats Rub, read after the dialog closes, as the user's entry; an empty entry cancels
        ' quietly.
        If Trim(Rub) = "" Then Me.BringToFront() : Exit Sub
        Rub = UCase(Trim(Rub))
        Pre = Mid(Rub, 1, 1)  'first char 
        ' The first character is the book and the rest is the number, so "B57" means invoice 57 of
        ' book B.
        InvNumber = Val(Mid(Rub, 2, Len(Rub) - 1))
        H = 0
        Dim FI As System.IO.FileInfo = New System.IO.FileInfo(NetPath & Pre & "invtop.iv3")
        ' H stays 0 when the named book has no file, which sends the entry to the fallback below.
        If FI.Exists = True Then loadone(Pre & "invtop.iv3", H, 1, 0, IvTopLn)
        If H = 0 Or InvNumber > H Then

            ' Fallback for an entry with no valid book: if the whole entry reads as a number, it
            ' is taken as an invoice of the original book. For example, "45" first reads as book
            ' "4" invoice 5, and if that fails it becomes invoice 45 of the current book.
            If Val(Rub) > 0 Then
                Pre = rp
                InvNumber = Val(Rub)
                loadone(Pre & "invtop.iv3", H, 1, 0, IvTopLn)
                If H = 0 Then
                    Pre = rp
                    InvNumber = rn
                    GoTo skipexit
                End If
            Else
                Pre = rp
                InvNumber = rn
                GoTo skipexit
            End If
        End If
        ' Final range check against H, the count of whichever book the entry resolved to.
        If InvNumber < 1 Or InvNumber > H Then
            Pre = rp
            InvNumber = rn
        Else
            InvEndi = H
            loadInvoice(Pre, InvNumber)
            invreturn = 3
            InvTopForm.Show()
            Me.Hide()
            Exit Sub
        End If
skipexit:
        ' Runs on every rejection path, so InvEndi again matches the restored prefix.
        loadone(Pre & "invtop.iv3", InvEndi, 1, 0, IvTopLn) 'reset invendi back to original prefix
        If CompSetup0.Isoundoff0 <> "1" Then
            ' Errors while loading or playing the wave file are ignored, so a missing sound file
            ' cannot stop the handler.
            On Error Resume Next
            Dim my_wave_file As New System.Media.SoundPlayer("posnot.wav")
            my_wave_file.Play()
        Else
            Beep()
        End If
    End Sub

    Private Sub copyBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles copyBut.Click
        loadone(Pre & "invtop.iv3", InvEndi, 1, 0, IvTopLn)
        utilform.inputPanel.Visible = True
        utilform.InputLabel.Text = "COPY Invoice No." & vbCr & "to current book " & Pre
        utilform.InputLabel.BackColor = Color.OrangeRed
        utilform.NoteLabel.Visible = True
        utilform.NoteLabel.Text = "Book Prefix must also be entered    NOTE: Copy will be created as QUOTE"

        utilform.TextBox.Text = Pre & InvEndi.ToString
        utilform.Width = 239
        utilform.ShowDialog(Me)
        utilform.NoteLabel.Visible = False
        Activate()  : Me.BringToFront()
        Dim rn As Integer
        Dim rp As String

        ' Unlike the load prompt, the entry here names the source invoice in any book; the copy
        ' always lands in the current book Pre.
        If Trim(Rub) = "" Then Exit Sub
        If Len(Trim(Rub)) < 2 Then GoTo skipcopy
        Rub = UCase(Trim(Rub))
        rp = Mid(Rub, 1, 1)  'first char 
        rn = Val(Mid(Rub, 2, Len(Rub) - 1))
        ' InvEndi is read from the source book so the source number can be range-checked.
        loadone(rp & "invtop.iv3", InvEndi, 1, 0, IvTopLn)
        If InvEndi = 0 Then GoTo skipcopy
        If rn < 1 Or rn > InvEndi Then GoTo skipcopy
        loadInvoice(rp, rn) 'load found invoice to be copied
        ' FindEmptyInvoice puts the free slot of the current book in InvNumber; 0 is handled as a
        ' full book.
        FindEmptyInvoice(Pre & "invtop.iv3", 0, InvNumber, IvTopLn)
        If InvNumber = 0 Then
            MsgBox("Invoice max size is set to " & AllSetup0.InvPerBook0 & vbCr & "And Invoice book " & Pre & " is Full!" & vbCr & "Please change Book Prefix first.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' Turns the loaded copy into a fresh quote dated today: status "Q", current book, and
        ' e-mail and print flags cleared.
        IvTopRec0.Page2recnum0 = "0"
        IvTopRec0.Stat0 = "Q"
        IvTopRec0.IPre0 = Pre
        IvTopRec0.IDay0 = dateday0
        IvTopRec0.IMonth0 = datemonth0
        IvTopRec0.IYear0 = dateyear0
        ' crdate is the year, month and day strings joined, the layout the delete handler later
        ' reads back by character position.
        IvTopRec0.crdate0 = dateyear0 & datemonth0 & dateday0
        IvTopRec0.sentEmail0 = "0" 'have not sent email yet
        IvTopRec0.printStat0 = "0" 'not printed anything yet
        saveInvoice(Pre, InvNumber)
        ' newinvtag = 1 marks the opened invoice as newly created.
        newinvtag = 1
        invreturn = 3
        InvTopForm.Show()
        Me.Hide()
        Exit Sub
skipcopy:
        loadone(Pre & "invtop.iv3", InvEndi, 1, 0, IvTopLn) 'reset invendi back to original prefix
        If CompSetup0.Isoundoff0 <> "1" Then
            On Error Resume Next
            Dim my_wave_file As New System.Media.SoundPlayer("posnot.wav")
            my_wave_file.Play()
        Else
            Beep()
        End If
        Beep()
    End Sub

    Private Sub addinvoices_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub
    ''' <summary>
    ''' Builds an aging statement across the books the user lists. Each character of the entry is
    ''' one book prefix; for example, "ABC" scans books A, B and C. The month offset then sets the
    ''' cut-off date used for aging.
    ''' </summary>
    Public Sub agepayBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles agepayBut.Click

        utilform.inputPanel.Visible = True
        utilform.InputLabel.Text = "LOOK in Invoice Books"
        utilform.InputLabel.BackColor = Color.LightGray
        utilform.NoteLabel.Visible = True
        utilform.NoteLabel.Text = "Only Book Prefix's must be Entered Eg. ABC"
        utilform.TextBox.Font = New Font("Microsoft Sans Serif", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        utilform.TextBox.Text = Trim(CompSetup0.ivprelist0)
        utilform.Width = 334
        utilform.allBut.Visible = True
        utilform.ShowDialog()
        utilform.Width = 239
        utilform.allBut.Visible = False
        utilform.NoteLabel.Visible = False
        utilform.TextBox.Font = New Font("Microsoft Sans Serif", 15.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Activate()  : Me.BringToFront()

        If Trim(Rub) = "" Then Exit Sub

        agebooks = UCase(Trim(Rub))
        ' The full list of every prefix is not stored as the default list; any other entry is kept
        ' in the setup file.
        If Trim(agebooks) <> "ABCDEFGHIJKLMNOPQRSTUVWXYZ0" Then
            CompSetup0.ivprelist0 = agebooks & " "
            saveone("InvSetup" & computer & ".fil", 0, 1, 7, compsetupln) 'needed for invselector software  
        End If

        ' The customer file is reloaded only when it holds more records than custendi, the count
        ' currently loaded.
        loadone("Anamedata.bw3", H, 0, 0, custln) ' see if we have loaded customers 
        If H > custendi Then
            Me.Cursor = Cursors.WaitCursor
            Loadcust("Anamedata.bw3", custendi, custln) 'load customers
        End If

        Dim i As Integer
        Dim st As Integer

        utilform.canBut.ForeColor = Color.Black  'turn on the "All" button  
        utilform.canBut.Text = "&ALL"
        Rub = inputboxf(Me, "Type number of Months to go back for Statement?" & vbCr & "1 = last month", "NOTE: Press [ALL] or type 0 for Now", "")
        utilform.canBut.ForeColor = RGB(192, 0, 0)
        utilform.canBut.Text = "&CANCEL" 'turn off the "All" button

        ' Val gives 0 for an empty or non-numeric answer, which means "age up to today".
        pMon = Val(Rub)  'make sure run for OutstandingCheck

        ' Limits the look-back to at most a year.
        If pMon > 12 Then pMon = 12

        loaddate()    'load currentdate values
        sYear = CInt(dateyear0)
        Dim Calendar = New System.Globalization.GregorianCalendar()
        If pMon > 0 Then        'statement up to a month back for invstat subroutine
            ' Adding 12 keeps the month positive before the year check. For example, month 3 with
            ' pMon 1 gives 14, which stays in the same year and becomes 2. Month 1 with pMon 2
            ' gives 11, which moves to the previous year's November.
            sMon = 12 + CInt(datemonth0) - pMon : If sMon < 13 Then sYear = sYear - 1
            If sMon > 12 Then sMon = sMon - 12
            ' The cut-off is the last day of the chosen month, so that whole month is included.
            sDay = Calendar.GetDaysInMonth(sYear, sMon)   'get last day of the month 
            ' Day number on a 30-day-month scale, year*360 + month*30 + day. For example, month 2
            ' and day 28 add 88 to sYear*360.
            sTodaynumber = sYear * 360 + sMon * 30 + sDay
        Else
            sDay = CInt(dateday0) : sMon = CInt(datemonth0) : sYear = CInt(dateyear0)
            sTodaynumber = sYear * 360 + sMon * 30 + sDay
        End If

        ' One aging slot for each loaded customer.
        ReDim age0(custendi)  'make age array size of Anname file
        st = Len(agebooks)
        For i = 1 To st
            LoadAgeStatement(Mid(agebooks, i, 1), "invtop.iv3", H, IvTopLn)
        Next

        ageForm.optAll.Checked = True  'set all flag
        ageForm.Show()
        Me.Cursor = Cursors.Default
        ageForm.agelist.Focus()
        Me.Hide()

    End Sub
    Private Sub servDueBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles servDueBut.Click
        SerDueForm.Show()
        Me.Hide()
    End Sub


    Private Sub PreBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PreBox.KeyUp
        ' Enter moves focus to addbut. Letter keys (65–90) and digit keys (48–57) make the box
        ' text the new prefix, refresh the last-invoice label and save the setup.
        If e.KeyValue = 13 Then addbut.Focus()
        If e.KeyValue > 64 And e.KeyValue < 91 Or e.KeyValue > 47 And e.KeyValue < 58 Then
            Pre = PreBox.Text
            CompSetup0.ivprefix0 = Pre
            loadone(Pre & "invtop.iv3", InvEndi, 1, 0, IvTopLn)
            loadedLabel.Text = "Last Invoice   " & Pre & InvEndi.ToString & "  "
            saveone("InvSetup" & computer & ".fil", 0, 1, 7, compsetupln)
        End If
    End Sub

    Private Sub PreBox_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles PreBox.PreviewKeyDown
        ' Selecting everything before each key means the next typed character replaces the prefix,
        ' keeping it one character.
        PreBox.SelectAll()
    End Sub
    Private Sub lastinvbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lastinvbut.Click
        Dim rn As Integer
        Dim rp As String

        Me.Cursor = System.Windows.Forms.Cursors.AppStarting
        loadone(Pre & "invtop.iv3", InvEndi, 1, 0, IvTopLn)
        If InvEndi = 0 Then
            Beep()
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If
Startit:
        If invformloaded <> 1 Then GoTo Startit  'wait for invform to load or back in

        rp = Pre : InvNumber = InvEndi : rn = InvNumber  'put back if not in box
        ' Reopens the invoice saved in the setup as the last one edited, in the same
        ' prefix-plus-number form as typed entries.
        Rub = Trim(CompSetup0.LastEditIvNum0)
        If Trim(Rub) = "" Then Me.Cursor = System.Windows.Forms.Cursors.Default : Exit Sub
        If Len(Trim(Rub)) < 2 Then GoTo Nua
        ' A six-character value is rejected along with anything under two characters.
        If Len(Trim(Rub)) = 6 Then GoTo Nua  'in case invoices more than 5 Characters
        Rub = UCase(Trim(Rub))
        Pre = Mid(Rub, 1, 1)  'first char 
        InvNumber = Val(Mid(Rub, 2, Len(Rub) - 1))
        ' A zero or unreadable number restores the current book's last invoice and warns.
        If InvNumber = 0 Then Pre = rp : InvNumber = rn : GoTo Nua
        loadone(Pre & "invtop.iv3", InvEndi, 1, 0, IvTopLn)
        If InvEndi = 0 Then
            Pre = rp : InvNumber = rn
            GoTo Nua
        End If
        If InvNumber < 1 Or InvNumber > InvEndi Then
            Pre = rp
            InvNumber = rn
        Else
            loadInvoice(Pre, InvNumber)
            invreturn = 3
            InvTopForm.Show()
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Me.Hide()
            Exit Sub
        End If
Nua:
        loadone(Pre & "invtop.iv3", InvEndi, 1, 0, IvTopLn) 'reset invendi back to original prefix
        If CompSetup0.Isoundoff0 <> "1" Then
            On Error Resume Next
            Dim my_wave_file As New System.Media.SoundPlayer("posnot.wav")
            my_wave_file.Play()
        Else
            Beep()
        End If
        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub
    ''' <summary>
    ''' Deletes an invoice after a confirmation whose default button is No. The record is not
    ''' removed; its lines are blanked and its header is overwritten with a deleted marker.
    ''' </summary>
    Private Sub DelLastInvbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DelLastInvbut.Click
        Dim rn As Integer
        Dim rp As String
        ' InvNumber is set to the last invoice here, so rn restores that rather than the
        ' previously selected invoice.
        rp = Pre : loadone(Pre & "invtop.iv3", InvEndi, 1, 0, IvTopLn)
        InvNumber = InvEndi : rn = InvNumber  'put back if not in box
        utilform.inputPanel.Visible = True
        utilform.InputLabel.Text = "DELETE  Invoice-Number"
        utilform.InputLabel.BackColor = Color.Red
        utilform.NoteLabel.Visible = True
        utilform.NoteLabel.Text = "Book Prefix must also be entered"
        utilform.TextBox.Text = Pre & InvEndi.ToString
        utilform.Width = 239
        utilform.ShowDialog(Me)
        utilform.NoteLabel.Visible = False
        Activate()  : Me.BringToFront()
        If Trim(Rub) = "" Then Exit Sub
        If Len(Trim(Rub)) < 2 Then GoTo Nu
        Rub = UCase(Trim(Rub))
        Pre = Mid(Rub, 1, 1)  'first char 
        InvNumber = Val(Mid(Rub, 2, Len(Rub) - 1))
        loadone(Pre & "invtop.iv3", InvEndi, 1, 0, IvTopLn)
        If InvEndi = 0 Then
            Pre = rp : InvNumber = rn
            GoTo Nu
        End If
        If InvNumber < 1 Or InvNumber > InvEndi Then
            Pre = rp
            InvNumber = rn
        Else
            loadInvoice(Pre, InvNumber)
            ' The prompt shows the invoice's name, address, city and total formatted as currency
            ' so the user can confirm the right record.
            If MsgBox("Do you wish to DELETE this Invoice" & vbCr & Pre & InvNumber.ToString & "  " & Trim(IvTopRec0.name0) & vbCr & Trim(IvTopRec0.add0) & vbCr & Trim(IvTopRec0.city0) & vbCr & Format(Val(IvTopRec0.invTotal0), "c"), MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "DELETE INVOICE") = MsgBoxResult.No Then
                Pre = rp
                InvNumber = rn
                ' Declining restores the original book and reloads its count before the cancel
                ' sound.
                loadone(Pre & "invtop.iv3", InvEndi, 1, 0, IvTopLn)
                If CompSetup0.Isoundoff0 <> "1" Then
                    On Error Resume Next
                    Dim my_wave_file As New System.Media.SoundPlayer("poscans.wav")
                    my_wave_file.Play()
                Else
                    Beep()
                End If
                Exit Sub
            End If
            ' All 80 line slots are visited. Stock and sales are reversed only when the status is
            ' one of N, J, L, H or B, using the month (characters 5–6) and year (characters 1–4)
            ' of crdate.
            For I = 1 To 80 'check for stock invquants and adjust
                If InStr("NJLHB", IvTopRec0.Stat0) > 0 Then  'only for bona fide tranz
                    'call AdjustStock if invquantity and stock item
                    AdjustStockAndSales(0, ivlist0(I), IvTopRec0.Stat0, Val(Mid(Trim(IvTopRec0.crdate0), 5, 2)), Val(Mid(Trim(IvTopRec0.crdate0), 1, 4)), 1)
                End If
                cleanInvline(ivlist0(I))
                ' The blanked lines are also copied into IvListOrig0, so the saved invoice carries
                ' no leftover original lines.
                IvListOrig0(I) = ivlist0(I)
            Next I
            cleanInvTop(IvTopRec0)
            ' The name is padded with 29 spaces to 40 characters in all.
            IvTopRec0.name0 = "* DELETED *" & Space(29)
            IvTopRec0.Actnum0 = "00001"
            IvTopRec0.Stat0 = "P"
            IvTopRec0.IPre0 = Pre
            saveInvoice(Pre, InvNumber)
            ' After the save, the prefix and number chosen before the prompt are restored.
            Pre = rp : InvNumber = rn
            Exit Sub
        End If
Nu:
        loadone(Pre & "invtop.iv3", InvEndi, 1, 0, IvTopLn) 'reset invendi back to original prefix
        If CompSetup0.Isoundoff0 <> "1" Then
            On Error Resume Next
            Dim my_wave_file As New System.Media.SoundPlayer("posnot.wav")
            my_wave_file.Play()
        Else
            Beep()
        End If
        Pre = rp : InvNumber = rn

    End Sub


End Class
