' Runs the invoice menu form: it opens the last invoice of the current book, builds aged customer
' statements over chosen books, totals invoices through a set of filters, edits and prints
' conditions of sale, and starts companion programs. Data passes through shared module-level
' values (Pre, InvEndi, H, Rub, doctype, copys and the running totals), which rwmod routines fill
' and other forms read. The shared utilform prompt is set up before each ShowDialog and put back
' afterwards, because other code reuses it. The three totals print buttons refuse to run until the
' totals handler has filled invtotaray0, which they detect through invTotArayEndi.
Imports RareFind.DigitalDocumentCreation
Imports System.Data.OleDb
Imports System.Globalization
Partial Public Class invform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Three controls open the last invoice of the book whose prefix is in Pre, then hand over to
    ''' InvTopForm and hide this form.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click, Button1.Click, NameFontBut.Click
        Me.Cursor = Cursors.AppStarting

        ' Each book has its own top file, named by putting the book prefix in front of
        ' "invtop.iv3".
        Dim ff1 As String = Pre & "invtop.iv3"

        ' InvEndi is read back after this call. Zero means the book holds no invoices, so the
        ' handler beeps and stops without opening anything.
        rwmod.loadone(ff1, InvEndi, 1, 0, IvTopLn)

        If InvEndi = 0 Then
            Beep()
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Do
        Loop Until invformloaded = 1
        ' The last invoice number becomes the one to load, so the editor opens on the newest
        ' invoice in the book.
        InvNumber = InvEndi
        rwmod.loadInvoice(Pre, InvNumber) 'To setup the PosArray for memory work sheet

        invreturn = 3
        Me.Cursor = Cursors.AppStarting
        InvTopForm.Show()
        Me.Cursor = Cursors.Default
        Me.Hide()

    End Sub


    Private Sub addinvoices_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    ''' <summary>
    ''' Builds aged statements. It asks for the book prefixes, saves them as the default list,
    ''' refreshes the customer list if needed, works out a cut-off day number from the months
    ''' entered, loads each book's statement data and shows ageForm.
    ''' </summary>
    Public Sub agepayBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles agepayBut.Click
        utilform.inputPanel.Visible = True
        utilform.InputLabel.Text = "LOOK in Invoice Books"
        utilform.InputLabel.BackColor = Color.LightGray
        utilform.NoteLabel.Visible = True
        utilform.NoteLabel.Text = "Only Book Prefix's must be Entered Eg. ABC"
        ' The smaller font and wider prompt suit the prefix list. Lines below put back the default
        ' width of 239 and the 15.75 font, because utilform is shared with other prompts.
        utilform.TextBox.Font = New Font("Microsoft Sans Serif", 9.75, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        utilform.TextBox.Text = Trim(CompSetup0.ivprelist0)
        utilform.Width = 334
        utilform.allBut.Visible = True

        utilform.ShowDialog()
        utilform.Width = 239
        utilform.allBut.Visible = False
        utilform.NoteLabel.Visible = False
        utilform.TextBox.Font = New Font("Microsoft Sans Serif", 15.75, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Activate()
        BringToFront()

        ' A blank Rub after the dialog ends the action, with nothing saved or loaded.
        If Trim(Rub) = "" Then Exit Sub
        agebooks = UCase(Trim(Rub))

        ' The entered list becomes the saved default only when it differs from the full
        ' letters-plus-zero string. A trailing space is added as it is stored.
        If Trim(agebooks) <> "ABCDEFGHIJKLMNOPQRSTUVWXYZ0" Then
            CompSetup0.ivprelist0 = agebooks & " "
            rwmod.saveone("InvSetup" & computer & ".fil", 0, 1, 7, compsetupln)
        End If
        ' H is read back as the count held in the customer file. When it exceeds custendi, the
        ' in-memory customer list is reloaded before statements are built.
        rwmod.loadone("Anamedata.bw3", H, 0, 0, custln)
        If H > custendi Then
            Me.Cursor = Cursors.WaitCursor
            rwmod.LoadCust("Anamedata.bw3", custendi, custln)
        End If
        ' The shared cancel button is relabelled ALL in black for this one prompt, then set back
        ' to red CANCEL straight after.
        utilform.canBut.ForeColor = Color.Black
        utilform.canBut.Text = "&ALL"
        Rub = rwmod.inputboxf(Me, "Type number of Months to go back for Statement?" & Chr(13) & "1 = last month", "NOTE: Press [ALL] or type 0 for Now", "")
        utilform.canBut.ForeColor = RGB(192, 0, 0)
        utilform.canBut.Text = "&CANCEL"
        ' Val gives 0 for blank or non-numeric input, so ALL, 0 or nothing all take the "now"
        ' branch below. Anything above 12 is capped at one year back.
        pMon = Val(Rub)
        If pMon > 12 Then pMon = 12

        loaddate()              'load today's date
        sYear = dateyear0
        Dim cal As Calendar = New GregorianCalendar
        If pMon > 0 Then
            ' Counts back pMon months. Example: today is month 3 and pMon is 2, so 12+3-2 gives
            ' 13; the year stays and the month becomes 1. With pMon 5, the result is 10, which is
            ' below 13, so the cut-off is October of last year. The day is the last day of that
            ' month.
            sMon = 12 + datemonth0 - pMon
            If sMon < 13 Then sYear = sYear - 1
            If sMon > 12 Then sMon = sMon - 12
            sDay = cal.GetDaysInMonth(sYear, sMon)
            ' Builds an ordinal with a 360-day year and 30-day months. It is used only for
            ' comparison, not as a true day count; month 1 day 31 yields year*360+61.
            sTodaynumber = sYear * 360 + sMon * 30 + sDay
        Else
            sDay = dateday0
            sMon = datemonth0
            sYear = dateyear0
            sTodaynumber = sYear * 360 + sMon * 30 + sDay 'got to end of this month
        End If
        ' Clears the per-customer statement array, sized to the current customer count, before any
        ' book adds to it.
        ReDim age0(custendi)
        ' Each character of agebooks is treated as one book prefix, so "AB" loads book A and then
        ' book B into the same statement data.
        For x As Integer = 1 To Len(agebooks)
            rwmod.LoadAgeStatement(Mid(agebooks, x, 1), "invtop.iv3", H, IvTopLn)
        Next x
        ageForm.optAll.Checked = True
        ageForm.Show()
        Me.Cursor = Cursors.Default
        ageForm.agelist.Focus()
        Me.Hide()
    End Sub

    Private Sub servDueBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles servDueBut.Click
        SerDueForm.Show()
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Enter moves focus to addbut. Only letter keys (codes 65 to 90) and digit keys (48 to 57)
    ''' switch the current book.
    ''' </summary>
    Private Sub PreBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PreBox.KeyUp
        If e.KeyValue = Keys.Enter Then addbut.Focus()
        If (e.KeyValue > 64 And e.KeyValue < 91) Or (e.KeyValue > 47 And e.KeyValue < 58) Then
            Pre = PreBox.Text
            CompSetup0.ivprefix0 = Pre
            ' After the prefix changes, the book's last invoice number is reloaded and shown, and
            ' the prefix is saved to the setup file named after the computer value.
            rwmod.loadone(Pre & "invtop.iv3", InvEndi, 1, 0, IvTopLn)
            loadedLabel.Text = "Last Invoice   " & Pre & InvEndi.ToString & "  "
            rwmod.saveone("InvSetup" & computer & ".fil", 0, 1, 7, compsetupln) 'save ivprefix0

        End If
    End Sub

    Private Sub PreBox_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles PreBox.PreviewKeyDown
        PreBox.SelectAll()
    End Sub

    ''' <summary>
    ''' Totals invoices in one book, within a number range, using the chosen salesperson or
    ''' serviceman, search text, date, job and back-order filters. It then fills the totals labels
    ''' and builds the heading text from each filter applied.
    ''' </summary>
    Private Sub listBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listBut.Click
        ' All four are Integers. priceNumber and FromPrice take the upper and lower invoice
        ' numbers from toNumBox and FromNumBox.
        Dim tastring, priceNumber, FromPrice, servNum As Integer
        Dim iStar1, Laso1 As Integer
        Dim year1, mon1 As String
        LoadingLabel.Left = 265
        LoadingLabel.Top = 223
        LoadingLabel.Visible = True
        toptext = "Invoice Totals"
        Me.Refresh()
        Me.Cursor = Cursors.WaitCursor
        IvArayEndi = 0
        ' The totals array is sized to the invoices-per-book setting plus 10 spare slots.
        ReDim invtotaray0(Val(AllSetup0.InvPerBook0) + 10)

        If salesCk.Checked = False Then
            tastring = 0
        Else
            servNum = 0
            ' Both person filters read salesCombo. Its index is shifted by one to point at the
            ' matching User0 entry.
            tastring = salesCombo.SelectedIndex + 1 'refers to user0 array position to search for its name
            toptext = Trim(User0(tastring).username0) & "'s " & toptext
        End If
        If servmanCk.Checked = False Then
            servNum = 0
        Else
            ' This block runs second, so when both boxes are ticked the serviceman filter wins and
            ' tastring goes back to 0.
            tastring = 0
            servNum = salesCombo.SelectedIndex + 1 'refers to user0 array position to search for its name 
            toptext = Trim(User0(servNum).username0) & "'s " & toptext
        End If
        ' findOpt is 0 for no field, 1 for job, 2 for code and 3 for spare. The options are tested
        ' in the order job, spare, code, so a later tick overrides an earlier one. Blank search
        ' text leaves it at 0.
        Dim findOpt As Integer = 0
        If noFindOpt.Checked = False Then
            FindText = UCase(Trim(FindBox.Text))
            If FindText <> "" Then
                toptext = toptext & " with " & BCaseF(FindText)
                If JobOpt.Checked = True Then
                    findOpt = 1
                    toptext = toptext & " in " & Trim(AllSetup0.InvjobName0)
                End If
                If SpareOpt.Checked = True Then
                    findOpt = 3
                    toptext = toptext & " in " & Trim(AllSetup0.InvSpareName0)
                End If
                If CodeOpt.Checked = True Then
                    findOpt = 2
                    toptext = toptext & " in " & Trim(AllSetup0.InvCodeName0)
                End If
            End If
        Else
            ' With searching off, a single space is passed as the search text rather than the box
            ' contents.
            FindText = " "
        End If

        If jobCk.Checked = True Then
            iStar1 = 1
        Else
            iStar1 = 0
        End If
        If bOrdCk.Checked = True Then
            Laso1 = 1
        Else
            Laso1 = 0
        End If

        mon1 = Trim(monBox.Text)
        year1 = Trim(YearBox.Text)

        ' No date clears both month and year. The tax-year option clears only the month, so the
        ' year alone filters. Month-and-year keeps both values.
        If noDateOpt.Checked = True Then
            mon1 = "" : year1 = ""
        Else
            If YOpt.Checked = True Then mon1 = "" 'between 1 to 31 like or =
            If YOpt.Checked = True Then toptext = toptext & " in Tax Year " & year1
            If MYOpt.Checked = True Then toptext = toptext & " Dated " & mon1 & "-" & year1
        End If

        priceNumber = Val(toNumBox.Text)
        FromPrice = Val(FromNumBox.Text)

        ' Both panels are disabled while totalling, so filters cannot change mid-run. They are
        ' enabled again once the labels are filled.
        TotalPanel.Enabled = False
        TabbutPanel.Enabled = False
        Dim FromInv As String = UCase(Trim(PreToTotBox.Text))
        ' The shared totals are zeroed here, then read back into the labels after LOADInvTotals
        ' returns.
        totsell = 0 : listtot = 0 : listpaid = 0 : listNPaid = 0 : totTax = 0 : totlabour = 0 : PointsTot = 0 : PartPaid = 0 : ProfitXTaxTot = 0
        rwmod.LOADInvTotals(FromInv, FromPrice, priceNumber, FindText, tastring, servNum, iStar1, Laso1, findOpt, mon1, year1)

        TotalsTopLabel.Text = toptext
        pointsLabel.Text = PointsTot.ToString

        ' Cost is the invoice total less ex-tax profit and tax. Example: a total of 115, tax of 15
        ' and profit of 30 give a cost of 70 and an ex-tax total of 100.
        TotCostLabel.Text = Format(listtot - ProfitXTaxTot - totTax, "c")
        TotMarkExLabel.Text = Format(ProfitXTaxTot, "c")

        ' Parts selling value is whatever part of the total is not labour.
        partsellLabel.Text = Format(listtot - totlabour, "c")
        labsellLabel.Text = Format(totlabour, "c")
        ExTaxTotLabel.Text = Format(listtot - totTax, "c")
        TaxTotLabel.Text = Format(totTax, "c")
        InvTotLabel.Text = Format(listtot, "c")
        PartPaidLabel.Text = Format(listpaid, "c")
        OStandingLabel.Text = Format(listNPaid, "c")
        TabbutPanel.Enabled = True
        TotalPanel.Enabled = True
        LoadingLabel.Visible = False
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub noDateOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles noDateOpt.CheckedChanged
        If noDateOpt.Checked = True Then
            datesetPanel.Visible = False
        Else
            datesetPanel.Visible = True
        End If

    End Sub

    Private Sub MYOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MYOpt.CheckedChanged
        If MYOpt.Checked = True Then
            datesetPanel.Visible = True
            mLabel.Visible = True
            yLabel.Text = "Year"
            yLabel.Visible = True
            monBox.Visible = True
            YearBox.Visible = True
            ' Puts in today's month and year when the boxes hold nothing usable, then pads the
            ' month to two digits, so "3" becomes "03".
            If Val(monBox.Text) < 1 Or Val(monBox.Text) > 31 Then monBox.Text = datemonth0
            If Val(YearBox.Text) < 1900 Then YearBox.Text = dateyear0
            monBox.Text = Format(Val(monBox.Text), "00")
        End If
    End Sub

    Private Sub YOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YOpt.CheckedChanged
        If YOpt.Checked = True Then
            datesetPanel.Visible = True
            mLabel.Visible = False
            yLabel.Text = "Tax Year"
            yLabel.Visible = True
            monBox.Visible = False
            YearBox.Visible = True
            ' The tax-year option falls back to taxyear instead of the calendar year.
            If Val(YearBox.Text) < 1900 Then YearBox.Text = taxyear
        End If
    End Sub

    Private Sub monBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles monBox.Leave
        ' Months outside 1 to 12 revert to the current month before padding to two digits.
        If Val(monBox.Text) < 1 Or Val(monBox.Text) > 12 Then monBox.Text = datemonth0
        monBox.Text = Format(Val(monBox.Text), "00")
    End Sub

    Private Sub YearBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YearBox.Leave
        If YOpt.Checked = True Then
            If Val(YearBox.Text) < 1900 Then YearBox.Text = taxyear
        Else
            If Val(YearBox.Text) < 1900 Then YearBox.Text = dateyear0
        End If
    End Sub
    Private Sub PreToTotBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreToTotBox.TextChanged
        ' InStr returns 0 when the text is not a run of letters or digits from the list, for
        ' example lowercase or "AC". Setting Text raises this event again, which then loads book
        ' A.
        If InStr("ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789", PreToTotBox.Text) = 0 Then PreToTotBox.Text = "A"
        If Trim(PreToTotBox.Text) = "" Then Exit Sub
        ' H is read back as the book's last invoice number. Zero means no such book, so the saved
        ' prefix is put back. Otherwise the range is reset to cover the whole book, 1 to H.
        rwmod.loadone(PreToTotBox.Text & "invtop.iv3", H, 1, 0, IvTopLn)
        If H = 0 Then
            Beep()
            MsgBox("Book not found please reselect Book Prefix", 16, "Error")
            PreToTotBox.Text = CompSetup0.ivprefix0
            Exit Sub
        End If
        FromNumBox.Text = "1"
        toNumBox.Text = H.ToString
    End Sub

    Private Sub toNumBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toNumBox.Leave
        ' Re-reads the last invoice number, so the upper bound can never pass the end of the book.
        rwmod.loadone(PreToTotBox.Text & "invtop.iv3", H, 1, 0, IvTopLn)
        If Val(toNumBox.Text) > H Then toNumBox.Text = H.ToString
    End Sub

    Private Sub FromNumBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FromNumBox.Leave
        ' The lower bound resets to 1 when it is below 1 or above the upper bound. That keeps the
        ' range from 1 to H non-empty.
        If Val(FromNumBox.Text) < 1 Or Val(FromNumBox.Text) > Val(toNumBox.Text) Then FromNumBox.Text = "1"
    End Sub

    Private Sub PreToTotBox_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PreToTotBox.MouseEnter, toNumBox.MouseEnter, monBox.MouseEnter, YearBox.MouseEnter, noDateOpt.MouseEnter, MYOpt.MouseEnter, YOpt.MouseEnter, FromNumBox.MouseEnter, salesCk.MouseEnter, salesCombo.MouseEnter, jobCk.MouseEnter, servmanCk.MouseEnter, FindBox.MouseEnter, CodeOpt.MouseEnter, SpareOpt.MouseEnter, JobOpt.MouseEnter, noFindOpt.MouseEnter, bOrdCk.MouseEnter
        ' Each listed control carries its help text in Tag, which appears in helpbox while the
        ' mouse is over it. Reading the tag this way relies on late binding.
        helpbox.Text = (sender.tag)
    End Sub

    Private Sub creditorsbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles creditorsbut.Click
        invModule.loadprogram("Creditors.exe")
    End Sub

    Private Sub lettbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lettbut.Click
        invModule.loadprogram("Designer.exe")
    End Sub

    Private Sub noteBox1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles noteBox1.Enter

        ' Each text box starts as-you-type spell checking through the spell component on
        ' InvTopForm as it gains focus.
        InvTopForm.C1Spell1.CheckTyping(noteBox1)
    End Sub
    Private Sub noteBox2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles noteBox2.Enter

        InvTopForm.C1Spell1.CheckTyping(noteBox2)
    End Sub
    Private Sub notpaidBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles notpaidBox.Enter

        InvTopForm.C1Spell1.CheckTyping(notpaidBox)
    End Sub
    Private Sub LaybuyBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LaybuyBox.Enter

        InvTopForm.C1Spell1.CheckTyping(LaybuyBox)
    End Sub
    Private Sub HireBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles HireBox.Enter

        InvTopForm.C1Spell1.CheckTyping(HireBox)
    End Sub
    Private Sub PaidBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PaidBox.Enter

        InvTopForm.C1Spell1.CheckTyping(PaidBox)
    End Sub
    Private Sub OverdueBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles OverdueBox.Enter

        InvTopForm.C1Spell1.CheckTyping(OverdueBox)
    End Sub
    Private Sub StatementBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles StatementBox.Enter

        InvTopForm.C1Spell1.CheckTyping(StatementBox)
    End Sub
    Private Sub QuoteBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles QuoteBox.Enter

        InvTopForm.C1Spell1.CheckTyping(QuoteBox)
    End Sub
    Private Sub EstBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles EstBox.Enter

        InvTopForm.C1Spell1.CheckTyping(EstBox)
    End Sub
    Private Sub InvFormBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles InvFormBox.Leave, StateFormBox.Leave, QuoteFormBox.Leave, JobFormBox.Leave, DevFormBox.Leave
        ' Shared by five form-number boxes: any value above 3 or below 0 resets to 0.
        If Val(sender.text) > 3 Or Val(sender.text) < 0 Then sender.text = "0"
    End Sub

    Private Sub CondishBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CondishBut.Click

        ' The final argument is 0 when the panel opens and 1 when it closes, with the same file
        ' and box, so edits made in between go back to condition.fil.
        rwmod.loadfiletext("condition.fil", conditNoteBox.Text, 0)
        conNotepanel.Left = 53
        conNotepanel.Top = 256
        conNotepanel.Visible = True
        conNotepanel.BringToFront()
        condBox.Text = Trim(CompSetup0.condition0)

    End Sub
    Private Sub condexitBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles condexitBut.Click

        rwmod.loadfiletext("condition.fil", conditNoteBox.Text, 1)
        ' The short condition line is kept in the setup record with a trailing space, in the same
        ' way as the prefix list.
        CompSetup0.condition0 = condBox.Text & " "
        conNotepanel.Visible = False
    End Sub

    Private Sub prnCondCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles prnCondCk.Click
        ' Ticking the print-conditions box opens the conditions editor at once. Unticking does
        ' nothing.
        If prnCondCk.Checked = True Then CondishBut_Click(sender, e)


    End Sub
    Private Sub conditNoteBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles conditNoteBox.Enter

        InvTopForm.C1Spell1.CheckTyping(conditNoteBox)
    End Sub
    Private Sub spellnoteBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spellnoteBut.Click
        ' Checks the short condition first, then the note. Cancelling at either step stops the run
        ' without the finished message.
        condBox.Text = InvTopForm.C1Spell1.CheckString(condBox.Text, C1.Win.C1Spell.BadWordDialogEnum.Normal)
        If InvTopForm.C1Spell1.CancelSpelling Then Exit Sub

        conditNoteBox.Text = InvTopForm.C1Spell1.CheckString(conditNoteBox.Text, C1.Win.C1Spell.BadWordDialogEnum.Normal)
        If InvTopForm.C1Spell1.CancelSpelling Then Exit Sub
        MessageBox.Show("**** SPELL CHECKING FINISHED. ****", "Spelling", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
    End Sub
    Private Sub condBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles condBox.Enter

        InvTopForm.C1Spell1.CheckTyping(condBox)
    End Sub
    Private Sub BackPrnBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackPrnBut.Click
        payoptPrn = 0
        ' 4+32 asks Yes/No with a question icon; a result of 6 means Yes, which adds payment
        ' details to the print.
        If MsgBox("Do you wish to Print Payment Details as well as Conditions of Sales.", 4 + 32, "Print Conditions") = 6 Then payoptPrn = 1
        utilform.inputPanel.Visible = True
        utilform.InputLabel.Text = "How many pages do you wish to print?"
        utilform.InputLabel.BackColor = Color.LightGray
        utilform.TextBox.Text = "1"
        utilform.Width = 239
        utilform.ShowDialog()
        ' A blank, zero or non-numeric page count gives 0, which cancels printing.
        copys = Val(utilform.TextBox.Text)
        If copys = 0 Then Activate() : BringToFront() : Exit Sub
        ' doctype and copys are the shared values listForm.printtype reads to choose and repeat
        ' the output.
        doctype = 6
        listForm.printtype()
        Activate()
        BringToFront()
    End Sub

    Private Sub ActTotPrtBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActTotPrtBut.Click
        ' A zero count means no totals list exists yet. The user is sent back to run the totals
        ' first.
        If invTotArayEndi = 0 Then
            MsgBox("You will need to re-total again, Press the 'Total as Selected' button.", MsgBoxStyle.OkOnly, "Re-total Needed")
            Exit Sub
        End If
        doctype = 9 'sorts invtotaray0 print invtotal order
        copys = 1
        ' Sorts entries 1 to invTotArayEndi on column 1 before printing. The list button sorts on
        ' column 2, and the plain print button leaves the order as it is.
        If invTotArayEndi > 1 Then rwmod.ArraySort(invtotaray0, 1, 1, invTotArayEndi)
        listForm.printtype()
        Activate()
        BringToFront()
    End Sub
    Private Sub listTotBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listTotBut.Click
        If invTotArayEndi = 0 Then
            MsgBox("You will need to re-total again, Press the 'Total as Selected' button.", MsgBoxStyle.OkOnly, "Re-total Needed")
            Exit Sub
        End If
        doctype = 8
        copys = 1
        If invTotArayEndi > 1 Then rwmod.ArraySort(invtotaray0, 2, 1, invTotArayEndi)
        listForm.printtype()
        Activate()
        BringToFront()
    End Sub
    Private Sub printBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printBut.Click
        If invTotArayEndi = 0 Then
            MsgBox("You will need to re-total again, Press the 'Total as Selected' button.", MsgBoxStyle.OkOnly, "Re-total Needed")
            Exit Sub
        End If
        doctype = 7
        copys = 1
        listForm.printtype()
        Activate()
        BringToFront()
    End Sub
    Private Sub posBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles posBut.Click
        comForm.ShowDialog()
        Activate()
        BringToFront()

    End Sub
    Private Sub pricebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pricebut.Click
        invModule.loadprogram("Stock.exe")
    End Sub
    Private Sub ordbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ordbut.Click
        invModule.loadprogram("Order.exe")
    End Sub
    Private Sub phonebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles phonebut.Click
        invModule.loadprogram("Phone.exe")
    End Sub
    Private Sub diraybut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles diraybut.Click
        invModule.loadprogram("Diary.exe")
    End Sub

    Private Sub invform_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape and F1 call the menu and help handlers directly. SuppressKeyPress stops the key
        ' from also reaching the focused control.
        If e.KeyData = Keys.Escape Then mainbut_Click(0, e) : e.SuppressKeyPress = True
        If e.KeyData = Keys.F1 Then helpBut_Click(0, e) : e.SuppressKeyPress = True : Exit Sub
    End Sub
    Private Sub pointbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pointbut.Click
        invModule.loadprogram("point.exe")
    End Sub
    Private Sub PreBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreBox.TextChanged
        If InStr("ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789", PreBox.Text) = 0 Then PreBox.Text = "A"
    End Sub
    Private Sub PreToTotBox_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles PreToTotBox.PreviewKeyDown
        PreToTotBox.SelectAll()

    End Sub

    Private Sub UnitWithTaxCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnitWithTaxCk.CheckedChanged
        If UnitWithTaxCk.Checked = True Then
            ' Unit-with-tax and ex-tax totals cannot both be on: ticking this box clears and locks
            ' the other one.
            ExtaxTotCk.Checked = False
            ExtaxTotCk.Enabled = False
        Else
            ExtaxTotCk.Enabled = True
        End If
    End Sub

    Private Sub wagesBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wagesBut.Click
        invModule.loadprogram("Wages.exe")
    End Sub

    Private Sub mainbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles mainbut.MouseEnter, totalBut.MouseEnter, setupBut.MouseEnter, invSetupBut.MouseEnter
        ' Hovered top buttons move up 2 pixels, from 3 to 1, and go back on leave. Each also shows
        ' its Tag text in helpbox.
        sender.top = 1
        helpbox.Text = (sender.tag)
    End Sub
    Private Sub mainbut_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles mainbut.MouseLeave, totalBut.MouseLeave, setupBut.MouseLeave, invSetupBut.MouseLeave
        sender.top = 3
    End Sub

    Private Sub memoBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles memoBut.Click
        invModule.loadprogram("memomail.exe")
    End Sub

    Private Sub menuBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuBut.Click

        invModule.loadprogram("menu.exe")
    End Sub

    Private Sub jobBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles jobBut.Click


        jobForm.Show()
    End Sub

    Private Sub taxpriceCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles taxpriceCk.CheckedChanged
        ' TaxxQutCk can only be used while taxpriceCk is ticked. Unticking the parent also clears
        ' it.
        If taxpriceCk.Checked = False Then
            TaxxQutCk.Checked = False
            TaxxQutCk.Enabled = False
        Else
            TaxxQutCk.Enabled = True
        End If

    End Sub

End Class
