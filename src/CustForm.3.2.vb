' Event handlers and printing for the customer list form. They share module-level state:
' custrecnum is the record slot being worked on, custrec0 holds the loaded customer, custaray0
' caches records by slot, and custtemparay0 maps list rows to record numbers. Change, delete and
' print all turn the focused list row into a record number, load that record from Anamedata.bw3,
' and check its lock tag before going further. Printing sets doctype and calls printtype, and the
' PrintPage handler dispatches on doctype to the matching layout routine, such as Printcust.
Option Strict Off
Option Explicit On

Partial Public Class custForm
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Leaves the form and shows the screen chosen by custlisttype (2 invoice, 3 report listing, 4
    ''' service, 5 job, anything else invform). The form is hidden, not closed, so its state stays
    ''' for the next time it is shown.
    ''' </summary>
    Private Sub exitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitbut.Click
        ' While a find list is active, exit only clears the find mode and refreshes the list
        ' through the VisibleChanged handler; a second press then leaves the form.
        If CUSTfindList > 0 Then
            CUSTfindList = 0
            subfind = 0
            custForm_VisibleChanged(0, e)
            Exit Sub
        End If
        If custlisttype = 2 Then 'invoice
            ' The invoice's account number is reloaded as the current customer before returning to
            ' the invoice header; Val turns non-numeric text into 0.
            custrecnum = Val(IvTopRec0.Actnum0)
            Dim File As String = "Anamedata.bw3"
            loadone(File, 0, custrecnum, 10, custln)
            InvTopForm.Show()
            Me.Hide()
            Exit Sub
        End If

        If custlisttype = 3 Then ' Report Listing
            custrecnum = 0
            listForm.Show()
            Me.Hide()
            Exit Sub
        End If

        If custlisttype = 4 Then 'service
            SerDueForm.Show()
            Me.Hide()
            Exit Sub
        End If

        If custlisttype = 5 Then 'job
            jobForm.Show()
            Me.Hide()
            Exit Sub
        End If

        invform.Show()
        Me.Hide()
    End Sub
    ''' <summary>
    ''' CUSTNEW = 1 tells the shared input dialog that this is a new record; changebut sets it back
    ''' to 0.
    ''' </summary>
    Private Sub addbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addbut.Click

        CUSTNEW = 1
        ' H starts as the current end of the customer array and is passed to Savenewcust; a
        ' returned 0 is treated as the file being full at 30000 records, otherwise H becomes the
        ' new custendi.
        H = custendi
        Savenewcust("Anamedata.bw3", H, custrecnum, custln) ' for sequential files add new customer name to end of file
        If H = 0 Then
            MsgBox("file full 30000 records")
            Exit Sub
        End If
        ' Resets the five contact lines (indexes 0 to 4) so no contacts from a previously viewed
        ' customer carry into the new one.
        ReDim contactaray0.cLine0(4)
        custendi = H 'set the new length of the array
        custInputForm.ShowDialog()

        ' ShowDialog blocks until the input form closes, so the list form is reactivated and
        ' raised only afterwards.
        Activate()
        Me.BringToFront()

    End Sub
    Private Sub changebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles changebut.Click

        ' Gives the list focus so that FocusedItem refers to the row the user last clicked.
        custlist.Select()  'INSURES THAT THE FOCUSEDITEM HIGHLIGHT IS WORKING
        ' An empty list has no FocusedItem, so the method returns before FocusedItem.Index is
        ' read.
        If custlist.Items.Count < 1 Then Beep() : Exit Sub


        custlistindex = custlist.FocusedItem.Index

        ' A focused row that is not also selected is rejected, so the record acted on is always
        ' the one shown highlighted.
        If custlist.FocusedItem.Selected = False Then
            MsgBox("The Last Customer Clicked was not Highlighted with Focus." & Chr(13) & _
    "Please Click and Highlight the Last Customer Even if it looks ok.", MsgBoxStyle.Critical, "Invoice list ")
            Exit Sub
        End If

        If custlist.SelectedIndices.Count > 1 Then
            MsgBox("More than one Customer was selected", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' List rows start at 0 and custtemparay0 starts at 1, so the first row (index 0) reads
        ' custtemparay0(1).
        custlistnum = custlistindex + 1 ' account for arry starting at 0 not 1
        custrecnum = Val(custtemparay0(custlistnum).custnum0)
        ' Record numbers below 2 are refused, so slots 0 and 1 are never opened for editing.
        If custrecnum < 2 Then Beep() : Exit Sub
        Dim File As String = "Anamedata.bw3"
        loadone(File, 0, custrecnum, 10, custln)
        ' A lock tag of "1" means another session marked the record in use; Cancel returns 2 and
        ' aborts, while OK continues regardless.
        If custrec0.locktag0 = "1" Then
            I = MsgBox("THIS RECORD IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & Chr(13) & "THAT NO OTHER USER HAS THIS RECORD OPEN " & Chr(13) & "Press OK if safe to change only.", MsgBoxStyle.OkCancel + MsgBoxStyle.Information)
            If I = 2 Then Exit Sub
        End If
        RecentListAadd()
        ' The record is saved back with the lock tag set before the dialog opens, so any other
        ' change, delete or undelete on this slot meets the in-use warning.
        custrec0.locktag0 = "1"
        saveone(File, 0, custrecnum, 10, custln)

        ' The memo, notes and contact files are read with the same record number, so every side
        ' file stays keyed by the customer's slot.
        File = "ANameMemo.bw1"
        loadone(File, 0, custrecnum, 11, 256)
        File = "ANameNote.bw1"
        loadone(File, 0, custrecnum, 12, 2000)
        ReDim contactaray0.cLine0(4)
        File = "ANamecont.bw1"
        loadone(File, 0, custrecnum, 13, 750)
        ' A blank list prefix, or one starting with Chr(0), is copied from the invoice prefix.
        ' OrElse stops Asc from running on an empty string, where it would raise an error.
        If Trim(CompSetup0.ivprelist0) = "" OrElse Asc(CompSetup0.ivprelist0) = 0 Then CompSetup0.ivprelist0 = CompSetup0.ivprefix0
        ' If both prefixes are still blank, both fall back to "A".
        If Trim(CompSetup0.ivprelist0) = "" OrElse Asc(CompSetup0.ivprelist0) = 0 Then CompSetup0.ivprelist0 = "A" : CompSetup0.ivprefix0 = "A"
        Cursor = Cursors.WaitCursor
        ' checkstop is 1 only while TotalsCk.Checked is set, so any code that runs on that change
        ' can see it was set from here and not by the user.
        checkstop = 1
        TotalsCk.Checked = True
        checkstop = 0
        Cursor = Cursors.Default
        CUSTNEW = 0
        custInputForm.ShowDialog()

        Activate()
        Me.BringToFront()

    End Sub
    ''' <summary>
    ''' Deletes by overwriting the slot with a cleared record and keeps a copy in custDEL0, so the
    ''' last delete can be undone.
    ''' </summary>
    Private Sub deletebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deletebut.Click

        custlist.Select()  'INSURES THAT THE FOCUSEDITEM HIGHLIGHT IS WORKING
        ' At least two rows are needed to delete, one more than change needs, so one row always
        ' stays.
        If custlist.Items.Count < 2 Then Beep() : Exit Sub

        custlistindex = custlist.FocusedItem.Index

        If custlist.FocusedItem.Selected = False Then
            MsgBox("The Last Customer Clicked was not Highlighted with Focus." & Chr(13) & _
    "Please Click and Highlight the Last Customer Even if it looks ok.", MsgBoxStyle.Critical, "Invoice list ")
            Exit Sub
        End If

        If custlist.SelectedIndices.Count > 1 Then
            MsgBox("More than one Customer was selected", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        custlistnum = custlistindex + 1 ' account for arry starting at 0 not 1
        custrecnum = Val(custtemparay0(custlistnum).custnum0)
        If custrecnum < 2 Then Beep() : Exit Sub
        Dim File As String = "Anamedata.bw3"
        loadone(File, 0, custrecnum, 10, custln)
        If custrec0.locktag0 = "1" Then
            I = MsgBox("THIS RECORD IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & Chr(13) & "THAT NO OTHER USER HAS THIS RECORD OPEN " & Chr(13) & "Press OK if safe to change only.", MsgBoxStyle.OkCancel + MsgBoxStyle.Information)
            If I = 2 Then Exit Sub
        End If
        ' Cancel returns 2 and stops the delete before anything is written.
        H = MsgBox("Do you wish to delete " & Trim(custrec0.name0) & " " & Trim(custrec0.first0) & Chr(13) & Trim(custrec0.add0) & Chr(13) & Trim(custrec0.city0) & " " & Trim(custrec0.post0), MsgBoxStyle.OkCancel + MsgBoxStyle.Question, " DELETE SUPPLIER ")
        If H = 2 Then Exit Sub
        ' Only one deletion is remembered; deleting again replaces custdelnum and custDEL0, so the
        ' earlier delete can no longer be undone.
        custdelnum = custrecnum
        custDEL0 = custrec0
        ClearcustRecord()
        saveone(File, 0, custrecnum, 10, custln)
        ' The cleared record also replaces the cached copy in custaray0, so the refreshed list
        ' matches the file.
        custaray0(custrecnum) = custrec0
        ' When the deleted row was the last one, the current record moves to the row above. With 5
        ' rows and index 4 deleted, 4 + 1 = 5 equals Count, so custtemparay0(4) is used.
        If custlistindex + 1 = custlist.Items.Count Then
            custrecnum = Val(custtemparay0(custlistnum - 1).custnum0) ' CHECK FOR A LAST CUSTOMER
        End If
        custForm_VisibleChanged(0, e)

    End Sub
    ''' <summary>
    ''' Restores the last deleted customer into its old slot, but only if that slot is still empty.
    ''' </summary>
    Private Sub undeletebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles undeletebut.Click

        custlist.Select()  'INSURES THAT THE FOCUSEDITEM HIGHLIGHT IS WORKING
        ' custdelnum of 0 means there is nothing to undo.
        If custdelnum = 0 Then Beep() : Exit Sub

        custrecnum = custdelnum
        Dim File As String = "Anamedata.bw3"
        loadone(File, 0, custrecnum, 10, custln)
        ' A non-blank name means a new customer has reused the slot, so the saved copy is dropped
        ' to keep it from overwriting that customer.
        If Trim(custrec0.name0) <> "" Then MsgBox("CAN NOT UNDELETE AS RECORD PLACE HAS BEEN RE-FILLED", MsgBoxStyle.Critical) : custdelnum = 0 : Exit Sub

        If custrec0.locktag0 = "1" Then
            I = MsgBox("THIS RECORD IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & Chr(13) & "THAT NO OTHER USER HAS THIS RECORD OPEN " & Chr(13) & "Press OK if safe to change only.", MsgBoxStyle.OkCancel + MsgBoxStyle.Information)
            If I = 2 Then Exit Sub
        End If
        ' The restored copy is unlocked, whatever its lock state was when it was deleted.
        custDEL0.locktag0 = "0"
        ' The copy goes into the cache first and then into custrec0, which saveone writes to the
        ' slot.
        custaray0(custrecnum) = custDEL0
        custrec0 = custaray0(custrecnum)
        saveone(File, 0, custrecnum, 10, custln)
        custdelnum = 0

        custForm_VisibleChanged(0, e)
    End Sub
    Private Sub printBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printBut.Click

        custlist.Focus()
        If custlist.Items.Count < 1 Then Beep() : Exit Sub


        custlistindex = custlist.FocusedItem.Index

        If custlist.FocusedItem.Selected = False Then
            MsgBox("The Last Customer Clicked was not Highlighted with Focus." & Chr(13) & _
    "Please Click and Highlight the Last Customer Even if it looks ok.", MsgBoxStyle.Critical, "Invoice list ")
            Exit Sub
        End If

        ' YES prints the focused customer. NO goes to printlistbut before the multi-selection
        ' check below, so a multi-selection only blocks the single-customer path.
        If MsgBox("Press YES to print 1 Selected Customer" & Chr(13) & "Press NO to print all or Multi-Selected List items.", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "PRINTOUT TYPE") = MsgBoxResult.No Then
            printlistbut()
            Exit Sub
        End If

        If custlist.SelectedIndices.Count > 1 Then
            MsgBox("More than one Customer was selected", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        custlistnum = custlistindex + 1 ' account for arry starting at 0 not 1
        custrecnum = Val(custtemparay0(custlistnum).custnum0)
        If custrecnum < 2 Then Beep() : Exit Sub
        RecentListAadd()
        Dim File As String = "Anamedata.bw3"
        loadone(File, 0, custrecnum, 10, custln)
        File = "ANameMemo.bw1"
        loadone(File, 0, custrecnum, 11, 256)
        File = "ANameNote.bw1"
        loadone(File, 0, custrecnum, 12, 2000)
        ReDim contactaray0.cLine0(4)
        File = "ANamecont.bw1"
        loadone(File, 0, custrecnum, 13, 750)
        doctype = 1
        printtype()
        Activate()
        Me.BringToFront()

    End Sub
    ''' <summary>
    ''' Prints the list as doctype 2; CNT tells the print code whether only the selected rows are
    ''' printed.
    ''' </summary>
    Private Sub printlistbut()
        CNT = 0 ' default to no custom print
        If custlist.SelectedIndices.Count > 1 Then
            ' CNT ends up as either 0 (print all) or vbYes (selected only), because any other
            ' answer is reset to 0.
            CNT = MsgBox("Press YES to print Selected Items Only" & Chr(13) & "Press NO to print All items.", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "More than one Item was selected")
            If CNT <> vbYes Then CNT = 0
        End If
        doctype = 2
        printtype()
        Activate()
        Me.BringToFront()

    End Sub


    ''' <summary>
    ''' One handler serves the MouseEnter and Enter events of many controls. With Option Strict Off,
    ''' sender.tag is resolved at run time, so each control's Tag text becomes its help text.
    ''' </summary>
    Private Sub exitbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles exitbut.MouseEnter, changebut.Enter, addbut.Enter, printBut.MouseEnter, deletebut.Enter, Selectbut.MouseEnter, listbut.MouseEnter, DocBut.MouseEnter, Emailbut.MouseEnter, texitbut.Enter, FindExitBut.Enter, findOkBut.Enter, SubFindBut.Enter, helpBut.Enter, Tminbut.Enter, tmaxbut.Enter, changebut.MouseEnter, exitbut.Enter, undeletebut.Enter, addbut.MouseEnter, Tminbut.MouseEnter, tmaxbut.MouseEnter, findTextBox.MouseEnter, findLetBox.MouseEnter, findBut.MouseEnter, findsavebut.MouseEnter, CountLabel.MouseEnter, deletebut.MouseEnter, undeletebut.MouseEnter, printBut.Enter, Selectbut.Enter, listbut.Enter, DocBut.Enter, Emailbut.Enter, texitbut.MouseEnter, FindExitBut.MouseEnter, findOkBut.MouseEnter, SubFindBut.MouseEnter, helpBut.MouseEnter, helpbox.MouseEnter, CountLabel.Enter, findBut.Enter, findTextBox.Enter, findLetBox.Enter, findsavebut.Enter, bookbox.Enter, DeactivateCK.MouseEnter, findtickBut.MouseEnter, finduntickBut.MouseEnter, HideCk.MouseEnter, memoMBut.MouseEnter
        helpbox.Text = CStr(sender.tag) ' puts the tag from mouse over into the helpbox
    End Sub

    ''' <summary>
    ''' Runs once per printed page. The doctype chosen before printtype picks the layout, and a
    ''' doctype with no branch draws nothing.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        If doctype = 1 Then
            Printcust(e)
        End If
        If doctype = 2 Then
            printlist(e)
        End If
        If doctype = 3 Then
            Printservicecust(e)
        End If
        If doctype = 4 Then
            printservicelist(e)
        End If
        If doctype = 15 Then stickerprint(e)
        ' Each layout sets pageNum; leaving it at 0 ends the job after this page, and any other
        ' value asks for another page.
        If pageNum = 0 Then
            e.HasMorePages = False
        Else
            e.HasMorePages = True
        End If
        Me.Focus()
    End Sub
    Sub Printcust(ByVal e As Object)
        ' Any runtime error jumps to READERR, which shows the error and sets pageNum to 0 so
        ' printing stops.
        On Error GoTo READERR
        Dim ypos, xpos As Integer
        Dim strg As String


        xpos = 5
        ypos = 30

        PFontSize = 9 'size
        PFontName = "Arial"
        PFontBold = True
        PFontItalic = True

        strg = "Account No: " & Format(Val(custrec0.custnum0), "0")
        PrintText(e, strg, 30, ypos, 1)
        PFontItalic = False
        ypos = ypos + 17
        PFontSize = 10
        strg = UCase(Trim(custrec0.name0)) & "  " & Trim(custrec0.first0)
        PrintText(e, strg, 30, ypos, 1)


        'first line
        strg = Trim(custrec0.contact0)
        PrintText(e, strg, 760, ypos)
        PFontSize = 9
        PFontBold = False
        ypos = ypos + 17
        Dim stradd As String = Trim(custrec0.add0) & "   " & Trim(custrec0.city0) & "   " & Trim(custrec0.post0)
        PrintText(e, stradd, 30, ypos, 1)
        If Trim(custrec0.ph0) <> "" Then
            strg = "Ph "
            PrintText(e, strg, 630, ypos, 1)
        End If


        If Trim(custrec0.ph0) <> "" Then
            strg = Trim(custrec0.ph0)
            PrintText(e, strg, 760, ypos)
        End If

        ypos = ypos + 15 'new line add
        ' Both addresses are rebuilt with the same two-space separators so the comparison only
        ' sees differences in the fields themselves.
        stradd = Trim(custrec0.add0) & "  " & Trim(custrec0.city0) & "  " & Trim(custrec0.post0)
        Dim deladd As String = Trim(custrec0.Dadd0) & "  " & Trim(custrec0.Dcity0) & "  " & Trim(custrec0.Dpost0)

        ' The delivery address is printed only when it differs from the postal one, with the
        ' three-space spacing used for the postal line.
        If stradd <> deladd Then
            deladd = Trim(custrec0.Dadd0) & "   " & Trim(custrec0.Dcity0) & "   " & Trim(custrec0.Dpost0)
            PrintText(e, deladd, 30, ypos, 1)
        End If


        If Trim(custrec0.fax0) <> "" Then
            strg = "Fax "
            PrintText(e, strg, 630, ypos, 1)
        End If
        If Trim(custrec0.fax0) <> "" Then
            strg = Trim(custrec0.fax0)
            PrintText(e, strg, 760, ypos)
        End If

        ypos = ypos + 15 'new line add
        If Trim(custrec0.MOB0) <> "" Then
            strg = "Mob "
            PrintText(e, strg, 630, ypos, 1)
        End If
        If Trim(custrec0.MOB0) <> "" Then
            strg = Trim(custrec0.MOB0)
            PrintText(e, strg, 760, ypos)
        End If

        ' ypos is not moved, so the email prints on the same row as the mobile number, on the
        ' left.
        ypos = ypos + 0
        strg = Trim(custrec0.email0)
        PrintText(e, strg, 30, ypos, 1)

        ' The code/spare/tax row takes up space only when at least one of the three fields has
        ' text.
        If Trim(custrec0.code0) <> "" Or Trim(custrec0.spare10) <> "" Or Trim(custrec0.taxnum0) <> "" Then

            ypos = ypos + 15 'new line add
            If Trim(custrec0.code0) <> "" Then
                strg = Trim(CodeLabel.Text) & " = " & Trim(custrec0.code0)
                PrintText(e, strg, 30, ypos, 1)
            End If
            If Trim(custrec0.spare10) <> "" Then
                strg = Trim(spareLabel.Text) & " = " & custrec0.spare10 & RTrim(custrec0.spare20)
                PrintText(e, strg, 300, ypos, 1)
            End If


            If Trim(custrec0.taxnum0) <> "" Then
                strg = "ABN "
                PrintText(e, strg, 630, ypos, 1)
            End If

            If Trim(custrec0.taxnum0) <> "" Then
                strg = Trim(custrec0.taxnum0)
                PrintText(e, strg, 760, ypos)
            End If

        End If
        ypos = ypos + 10
        PrintLine(e, 30, ypos + 10, 765, ypos + 10)


        For I = 0 To 4

            ' The contact whose number matches custrec0.contactNum0 is skipped. For example,
            ' contactNum0 "2" skips I = 1.
            If Val(custrec0.contactNum0) <> I + 1 Then
                ' A contact line prints only if it has a name or email, or a phone, mobile or fax
                ' with a non-zero numeric value.
                If Trim(contactaray0.cLine0(I).contactname0) <> "" Or Val(contactaray0.cLine0(I).cph0) <> 0 Or Val(contactaray0.cLine0(I).cMOB0) <> 0 Or Trim(contactaray0.cLine0(I).cemail0) <> "" Or Val(contactaray0.cLine0(I).cfax0) <> 0 Then

                    ypos = ypos + 15

                    strg = CStr(I + 1) & " - " & Trim(contactaray0.cLine0(I).cposition0)
                    PrintText(e, strg, 30, ypos, 1)

                    If Val(contactaray0.cLine0(I).cph0) <> 0 Then
                        strg = "Ph "
                        PrintText(e, strg, 630, ypos, 1)
                    End If

                    strg = Trim(contactaray0.cLine0(I).cph0)
                    PrintText(e, strg, 760, ypos)

                    ypos = ypos + 15
                    PrintText(e, Trim(contactaray0.cLine0(I).contactname0), 30, ypos, 1)


                    If Val(contactaray0.cLine0(I).cfax0) <> 0 Then
                        strg = "Fax "
                        PrintText(e, strg, 630, ypos, 1)
                    End If

                    strg = Trim(contactaray0.cLine0(I).cfax0)
                    PrintText(e, strg, 760, ypos)

                    ypos = ypos + 15

                    strg = Trim(contactaray0.cLine0(I).cemail0)
                    PrintText(e, strg, 30, ypos, 1)


                    If Val(contactaray0.cLine0(I).cMOB0) <> 0 Then
                        strg = "Mob "
                        PrintText(e, strg, 630, ypos, 1)
                    End If

                    strg = Trim(contactaray0.cLine0(I).cMOB0)
                    PrintText(e, strg, 760, ypos)
                    ' Each printed contact adds 15 + 15 + 15 + 5 to ypos before its separator
                    ' line.
                    ypos = ypos + 5
                    PrintLine(e, 30, ypos + 10, 765, ypos + 10)

                End If
            End If
        Next

        ' Only characters 2 to 256 are tested, so a memo whose only non-blank text is its first
        ' character is not printed.
        If Trim(Mid(memo0.TextMemo0, 2, 255)) <> "" Then
            ypos = ypos + 20
            PFontBold = True
            strg = "MEMO : "
            PrintText(e, strg, 30, ypos, 1)
            PFontBold = False
            ypos = ypos + 15
            TextLongprint(e, Trim(memo0.TextMemo0), 730, 30, ypos, 5, 14, 0)
        End If
        ' Notes print only when P is 0; they use the company print font and allow up to 100 lines,
        ' compared with 5 for the memo.
        If P = 0 Then
            If Trim(notes0.TextNotes0) <> "" Then
                PDrawWidth = 0.5
                PrintLine(e, 30, ypos + 10, 765, ypos + 10)
                ypos = ypos + 20
                PFontBold = True
                strg = "NOTES : "
                PrintText(e, strg, 30, ypos, 1)
                PFontName = Trim(CompSetup0.PrintFont0)
                ypos = ypos + 15
                TextLongprint(e, Trim(notes0.TextNotes0), 730, 30, ypos, 100, 14, 0)
                PFontBold = False
            End If
        End If
        ' The closing line is drawn below the last item, and the font and pen settings go back to
        ' the defaults that other layouts expect.
        ypos = ypos + 15

        PDrawWidth = 1
        PrintLine(e, 30, ypos, 765, ypos)
        PDrawWidth = 1
        PFontName = "Arial"
        PFontSize = 8
        PFontBold = False
        PFontItalic = False
        PDrawWidth = 0.25
        ' pageNum 0 makes the PrintPage handler set HasMorePages to False, so a customer printout
        ' is always one page.
        pageNum = 0
        custlist.Focus()
        Exit Sub
' J is shown as the line number in the message, and pageNum is cleared so the failed job ends.
READERR:
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0


    End Sub

End Class
