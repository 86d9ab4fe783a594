' Event handlers for a customer list window: the virtual ListView pulls each row from
' custtemparay0, and the buttons add, change, delete, undelete, print or leave the customer in
' focus. List row index i always maps to custtemparay0(i + 1). Handlers share custrecnum,
' custlistindex and custlistnum to pass the chosen record to loadone and saveone on Anamedata.bw3.
' Change and delete read the record's lock tag before acting. Delete keeps one copy in custDEL0
' and custdelnum for undelete, and delete, undelete and leaving a find list all rebuild the list
' through custForm_VisibleChanged.
Option Strict Off
Option Explicit On

Partial Public Class custForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Called by the ListView in virtual mode for each row it draws; the row is built fresh from
    ''' custtemparay0 on every call, so changes to that array show on the next redraw. Example:
    ''' ItemIndex 0 reads custtemparay0(1), and a custnum0 of "  42" becomes the item text "42"
    ''' through Val and Format.
    ''' </summary>
    Private Sub custlist_RetrieveVirtualItem(ByVal sender As Object, ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles custlist.RetrieveVirtualItem
        e.Item = New ListViewItem(Format(Val(custtemparay0(e.ItemIndex + 1).custnum0), "0"))

        ' A LINK0 value above 1 puts "# " before the name; any other value gets two spaces, so
        ' names line up in both cases.
        If Val(custtemparay0(e.ItemIndex + 1).LINK0) > 1 Then
            e.Item.SubItems.Add("# " & Trim$(custtemparay0(e.ItemIndex + 1).name0) & "  " & Trim$(custtemparay0(e.ItemIndex + 1).first0))
        Else
            e.Item.SubItems.Add("  " & Trim$(custtemparay0(e.ItemIndex + 1).name0) & "  " & Trim$(custtemparay0(e.ItemIndex + 1).first0))
        End If
        e.Item.SubItems.Add(Trim$(custtemparay0(e.ItemIndex + 1).contact0))
        e.Item.SubItems.Add(Trim$(custtemparay0(e.ItemIndex + 1).add0) & " " & Trim$(custtemparay0(e.ItemIndex + 1).city0) & " " & Trim$(custtemparay0(e.ItemIndex + 1).post0))
        e.Item.SubItems.Add(Trim$(custtemparay0(e.ItemIndex + 1).Dadd0) & " " & Trim$(custtemparay0(e.ItemIndex + 1).Dcity0) & " " & Trim$(custtemparay0(e.ItemIndex + 1).Dpost0))
        e.Item.SubItems.Add(Trim$(custtemparay0(e.ItemIndex + 1).email0))
        e.Item.SubItems.Add(Format(Val(custtemparay0(e.ItemIndex + 1).pointBAL0), "0"))
        e.Item.SubItems.Add(Trim$(custtemparay0(e.ItemIndex + 1).rate0))
        e.Item.SubItems.Add(Trim$(custtemparay0(e.ItemIndex + 1).term0) & Trim$(custtemparay0(e.ItemIndex + 1).md0))
        ' The last column holds the 1-based list position; Str gives positive numbers a leading
        ' space, so position 5 shows as " 5".
        e.Item.SubItems.Add(Str(e.ItemIndex + 1))
        If Val(custtemparay0(e.ItemIndex + 1).deActive0) = 1 Then
            e.Item.ForeColor = Color.Magenta
        Else
            e.Item.ForeColor = RGB(64, 0, 0)
        End If

        ' Rows alternate by 1-based position: even positions are white, and odd ones are cream in
        ' the normal list or pink while CUSTfindList is nonzero. Example: ItemIndex 0 is position
        ' 1, which is odd, so it is cream or pink.
        If (e.ItemIndex + 1) Mod 2 = 0 Then
            e.Item.BackColor = Color.FromArgb(255, 255, 255)
        Else

            If CUSTfindList = 0 Then
                e.Item.BackColor = Color.FromArgb(250, 245, 220)

            Else
                e.Item.BackColor = Color.FromArgb(255, 225, 225)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Mid from character 2 strips the first character, the "*" mark, from the old sort column
    ''' header. Example: "*Name" becomes "Name". The new column then gets the mark. The header swap
    ''' runs before the empty-list check, so it happens even when the list is empty.
    ''' </summary>
    Private Sub custlist_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles custlist.ColumnClick

        custlist.Columns(csort).Text = Mid(custlist.Columns(csort).Text, 2, Len(custlist.Columns(csort).Text) - 1)
        csort = e.Column
        custlist.Columns(csort).Text = "*" & custlist.Columns(csort).Text
        If custlist.Items.Count < 1 Then
            Beep()
            Exit Sub
        End If
        ' With no focused row the list is reset without capturing a record. Otherwise custrecnum
        ' is taken from the focused row first, and a zero is turned into 1.
        If custlist.FocusedItem Is Nothing Then resetlistall() : Exit Sub
        custlistindex = custlist.FocusedItem.Index
        custlistnum = custlistindex + 1
        custrecnum = Val(custtemparay0(custlistnum).custnum0)
        If custrecnum = 0 Then
            custrecnum = 1
        End If
        resetlistall()
    End Sub

    Private Sub texitbut_Click(sender As Object, e As EventArgs) Handles texitbut.Click
        exitbut_Click(0, e)
    End Sub

    ''' <summary>
    ''' Cycles the window size. A maximized window goes back to the saved topp/Ht/wt and is centred.
    ''' A window more than 2 pixels smaller than the saved size is restored to it. Otherwise the
    ''' window either maximizes or stretches to full screen height.
    ''' </summary>
    Private Sub tmaxbut_Click(sender As Object, e As EventArgs) Handles tmaxbut.Click
        Me.custlist.Focus()
        If Me.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Normal
            Me.Top = topp
            Me.Height = Ht
            Me.Width = wt
            ' Centres horizontally in the working area. Example: working width 1920 and form width
            ' 1000 give Left = area left + 460.
            Me.Left = Screen.FromControl(Me).WorkingArea.Left + (Screen.FromControl(Me).WorkingArea.Size.Width - Me.Width) / 2
            Exit Sub
        Else
            If Me.Height < Ht - 2 Or Me.Width < wt - 2 Then
                Me.Top = topp
                Me.Height = Ht
                Me.Width = wt
                Exit Sub
            Else
                ' And binds tighter than Or, so the test is (taller than Ht+1 and not maximized)
                ' or Hgt below 780. Example: Hgt 1000 and height exactly Ht gives top 5 and height
                ' 980; the next click finds 980 > Ht+1 and maximizes.
                If Me.Height > Ht + 1 And WindowState <> FormWindowState.Maximized Or Hgt < 780 Then
                    WindowState = FormWindowState.Maximized
                Else
                    Me.Top = 5
                    Me.Height = Hgt - 20
                    Me.Width = wt
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Leaving a find list only clears the find state and rebuilds the full list. Otherwise
    ''' custlisttype picks the form to return to. Type 2 first reloads the customer named by
    ''' IvTopRec0.Actnum0, type 3 clears custrecnum, and any value other than 2 to 5 returns to
    ''' invform. The window is hidden, not closed, so it can be shown again.
    ''' </summary>
    Private Sub exitbut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles exitbut.Click
        If CUSTfindList > 0 Then
            CUSTfindList = 0
            subfind = 0
            Call custForm_VisibleChanged(0, e)
        Else
            If custlisttype = 2 Then
                custrecnum = Val(IvTopRec0.Actnum0)
                loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
                InvTopForm.Show()
                Me.Hide()
            Else
                If custlisttype = 3 Then
                    custrecnum = 0
                    listForm.Show()
                    Me.Hide()
                Else
                    If custlisttype = 4 Then
                        SerDueForm.Show()
                        Me.Hide()
                    Else
                        If custlisttype = 5 Then
                            jobForm.Show()
                            Me.Hide()
                        Else
                            invform.Show()
                            Me.Hide()
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' CUSTNEW = 1 marks the input form's session as a new customer. H starts at custendi and is
    ''' passed to Savenewcust. A zero in H afterwards stops with the file-full message, and any
    ''' other value becomes the new custendi.
    ''' </summary>
    Private Sub addbut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles addbut.Click

        CUSTNEW = 1
        H = custendi
        Savenewcust("Anamedata.bw3", H, custrecnum, custln)

        If H = 0 Then
            MsgBox("file full 30000 records")
            Exit Sub
        End If
        ' Resets the contact lines to a new five-element array (indexes 0 to 4), so no lines carry
        ' over from the last customer.
        contactaray0.cLine0 = New contactline(4) {}
        custendi = H
        custInputForm.ShowDialog()
        Activate()
        BringToFront()
    End Sub

    ''' <summary>
    ''' Guards run in order: the list must not be empty, the focused row must also be selected, and
    ''' only one row may be selected. Record numbers below 2 are refused, so record 1 can never be
    ''' opened for change here.
    ''' </summary>
    Private Sub changebut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles changebut.Click
        Me.custlist.Select()
        If Me.custlist.Items.Count < 1 Then
            Beep()
            Exit Sub
        End If
        custlistindex = Me.custlist.FocusedItem.Index
        If Me.custlist.FocusedItem.Selected = False Then
            MsgBox("The Last Customer Clicked was not Highlighted with Focus." & Chr(13) & "Please Click and Highlight the Last Customer Even if it looks ok.", 16, "Invoice list ")
            Exit Sub
        End If
        If Me.custlist.SelectedIndices.Count > 1 Then
            MsgBox("More than one Customer was selected", 48)
            Exit Sub
        End If

        custlistnum = custlistindex + 1
        custrecnum = Val(custtemparay0(custlistnum).custnum0)
        If custrecnum < 2 Then
            Beep()
            Exit Sub
        End If
        loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
        If custrec0.locktag0 = "1" Then
            ' MsgBox returns 2 for Cancel, which ends the change. OK goes on despite the existing
            ' tag.
            I = MsgBox("THIS RECORD IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & Chr(13) & "THAT NO OTHER USER HAS THIS RECORD OPEN " & Chr(13) & "Press OK if safe to change only.", MsgBoxStyle.OkCancel + MsgBoxStyle.Information)
            If I = 2 Then
                Exit Sub
            End If
        End If
        RecentListAadd()
        ' The tag is set to "1" and saved before the memo, note and contact data load and before
        ' the input form opens, so it is on file the whole time the record is being edited.
        custrec0.locktag0 = "1"
        saveone("Anamedata.bw3", 0, custrecnum, 10, custln)
        loadone("ANameMemo.bw1", 0, custrecnum, 11, 256)
        loadone("ANameNote.bw1", 0, custrecnum, 12, 2000)

        contactaray0.cLine0 = New contactline(4) {}
        loadone("ANamecont.bw1", 0, custrecnum, 13, 750)

        ' Trim$ does not remove Chr(0), so the Asc test catches a prefix filled with nulls. OrElse
        ' matters: Asc fails on an empty string, and it runs here only when the trimmed text is
        ' not empty. If the list prefix is still blank after copying ivprefix0, both prefixes fall
        ' back to "A".
        If Trim$(CompSetup0.ivprelist0) = "" OrElse Asc(CompSetup0.ivprelist0) = 0 Then
            CompSetup0.ivprelist0 = CompSetup0.ivprefix0
        End If
        If Trim$(CompSetup0.ivprelist0) = "" OrElse Asc(CompSetup0.ivprelist0) = 0 Then
            CompSetup0.ivprelist0 = "A"
            CompSetup0.ivprefix0 = "A"
        End If
        Me.Cursor = Cursors.WaitCursor
        ' checkstop is 1 only while TotalsCk is ticked, and it is cleared right after.
        checkstop = 1
        TotalsCk.Checked = True
        checkstop = 0
        Me.Cursor = Cursors.Default
        CUSTNEW = 0
        custInputForm.ShowDialog()
        Activate()
        BringToFront()
    End Sub

    Private Sub deletebut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles deletebut.Click
        Me.custlist.Select()
        ' Needs at least two rows, one more than change and print require.
        If Me.custlist.Items.Count < 2 Then
            Beep()
            Exit Sub
        End If
        custlistindex = Me.custlist.FocusedItem.Index
        If Me.custlist.FocusedItem.Selected = False Then
            MsgBox("The Last Customer Clicked was not Highlighted with Focus." & Chr(13) & "Please Click and Highlight the Last Customer Even if it looks ok.", 16, "Invoice list ")
            Exit Sub
        End If
        If Me.custlist.SelectedIndices.Count > 1 Then
            MsgBox("More than one Customer was selected", 48)
            Exit Sub
        End If
        custlistnum = custlistindex + 1
        custrecnum = Val(custtemparay0(custlistnum).custnum0)
        If custrecnum < 2 Then
            Beep()
            Exit Sub
        End If
        loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
        If custrec0.locktag0 = "1" Then
            I = MsgBox("THIS RECORD IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & Chr(13) & "THAT NO OTHER USER HAS THIS RECORD OPEN " & Chr(13) & "Press OK if safe to change only.", MsgBoxStyle.OkCancel + MsgBoxStyle.Information)
            If I = 2 Then
                Exit Sub
            End If
        End If
        ' Style 33 is OK/Cancel with a question icon; a result of 2 (Cancel) leaves the record
        ' untouched.
        H = MsgBox("Do you wish to delete " & Trim$(custrec0.name0) & " " & Trim$(custrec0.first0) & Chr(13) & Trim$(custrec0.add0) & Chr(13) & Trim$(custrec0.city0) & " " & Trim$(custrec0.post0), 33, " DELETE SUPPLIER ")
        If H = 2 Then Exit Sub

        ' The record is copied to custDEL0 and its number to custdelnum before clearing, which
        ' gives undelete one level of undo. The blanked record is then saved and written into the
        ' custaray0 cache.
        custdelnum = custrecnum
        custDEL0 = custrec0
        ClearcustRecord()
        saveone("Anamedata.bw3", 0, custrecnum, 10, custln)
        custaray0(custrecnum) = custrec0
        ' When the deleted row was the last one, custrecnum moves to the row above so the rebuilt
        ' list points at a row that still exists. Example: with 10 rows, deleting row 10 uses
        ' custtemparay0(9).
        If custlistindex + 1 = Me.custlist.Items.Count Then
            custrecnum = Val(custtemparay0(custlistnum - 1).custnum0)
        End If

        Call custForm_VisibleChanged(0, e)
    End Sub

    ''' <summary>
    ''' Restores only the most recent delete. A record slot whose name is no longer blank has been
    ''' reused, so the saved copy is dropped instead of overwriting it.
    ''' </summary>
    Private Sub undeletebut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles undeletebut.Click
        Me.custlist.Select()
        If custdelnum = 0 Then
            Beep()
            Exit Sub
        End If
        custrecnum = custdelnum
        loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
        If Trim$(custrec0.name0) <> "" Then
            MsgBox("CAN NOT UNDELETE AS RECORD PLACE HAS BEEN RE-FILLED", 16)
            custdelnum = 0
            Exit Sub
        End If
        If custrec0.locktag0 = "1" Then
            I = MsgBox("THIS RECORD IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & Chr(13) & "THAT NO OTHER USER HAS THIS RECORD OPEN " & Chr(13) & "Press OK if safe to change only.", MsgBoxStyle.OkCancel + MsgBoxStyle.Information)
            If I = 2 Then
                Exit Sub
            End If
        End If
        ' The restored copy gets lock tag "0", even if the tag was set when it was deleted. It
        ' goes into both custaray0 and custrec0 before saveone, matching the delete path where
        ' custrec0 is cleared before saveone.
        custDEL0.locktag0 = "0"
        custaray0(custrecnum) = custDEL0
        custrec0 = custaray0(custrecnum)
        saveone("Anamedata.bw3", 0, custrecnum, 10, custln)
        custdelnum = 0
        Call custForm_VisibleChanged(0, e)

    End Sub

    Private Sub printBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles printBut.Click

        custlist.Focus()
        If custlist.Items.Count < 1 Then
            Beep()
            Exit Sub
        End If
        custlistindex = custlist.FocusedItem.Index

        ' This check runs before the single-or-list choice, so even printing the whole list needs
        ' a highlighted focused row.
        If custlist.FocusedItem.Selected = False Then
            MsgBox("The Last Customer Clicked was not Highlighted with Focus." & Chr(13) & "Please Click and Highlight the Last Customer Even if it looks ok.", 16, "Invoice list ")
            Exit Sub
        End If

        ' Answering No goes to list printing. There, a multi-row selection is allowed and the
        ' single-selection check below is skipped.
        If MsgBox("Press YES to print 1 Selected Customer" & Chr(13) & "Press NO to print all or Multi-Selected List items.", vbYesNo + vbQuestion, "PRINTOUT TYPE") = vbNo Then
            printlistbut()
            Exit Sub
        End If

        If custlist.SelectedIndices.Count > 1 Then
            MsgBox("More than one Customer was selected", 48)
            Exit Sub
        End If

        custlistnum = custlistindex + 1
        custrecnum = Val(custtemparay0(custlistnum).custnum0)
        If custrecnum < 2 Then
            Beep()
            Exit Sub
        End If
        RecentListAadd()
        loadone("Anamedata.bw3", 0, custrecnum, 10, custln)

        loadone("ANameMemo.bw1", 0, custrecnum, 11, 256)
        loadone("ANameNote.bw1", 0, custrecnum, 12, 2000)
        contactaray0.cLine0 = New contactline(4) {}
        loadone("ANamecont.bw1", 0, custrecnum, 13, 750)
        ' doctype 1 asks printtype for one customer; printlistbut sets 2 for a list.
        doctype = 1
        printtype()
        Activate()
        BringToFront()

    End Sub

    ''' <summary>
    ''' CNT ends as vbYes only when several rows are selected and the user chooses selected items
    ''' only. In every other case it is 0 when printtype runs.
    ''' </summary>
    Private Sub printlistbut()
        CNT = 0

        If custlist.SelectedIndices.Count > 1 Then
            CNT = MsgBox("Press YES to print Selected Items Only" & Chr(13) & "Press NO to print All items.", vbYesNo + vbQuestion, "More than one Item was selected")
            If CNT <> vbYes Then
                CNT = 0
            End If
        End If
        doctype = 2
        printtype()
        Activate()
        BringToFront()
    End Sub

    ''' <summary>
    ''' One handler serves every listed control: hovering over or tabbing into a control shows its
    ''' Tag text in helpbox. The late-bound sender.tag compiles only because Option Strict is Off.
    ''' </summary>
    Private Sub exitbut_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles findOkBut.MouseEnter, findOkBut.Enter, FindExitBut.MouseEnter, FindExitBut.Enter, tmaxbut.MouseEnter, tmaxbut.Enter, texitbut.MouseEnter, texitbut.Enter, Tminbut.MouseEnter, Tminbut.Enter, helpBut.MouseEnter, helpBut.Enter, helpbox.MouseEnter, Selectbut.MouseEnter, Selectbut.Enter, changebut.MouseEnter, changebut.Enter, deletebut.MouseEnter, deletebut.Enter, undeletebut.MouseEnter, undeletebut.Enter, addbut.MouseEnter, addbut.Enter, exitbut.MouseEnter, exitbut.Enter, listbut.MouseEnter, listbut.Enter, findBut.MouseEnter, findBut.Enter, Emailbut.MouseEnter, Emailbut.Enter, printBut.MouseEnter, printBut.Enter, CountLabel.MouseEnter, CountLabel.Enter, DocBut.MouseEnter, DocBut.Enter, findTextBox.MouseEnter, findTextBox.Enter, findLetBox.MouseEnter, findLetBox.Enter, findsavebut.MouseEnter, findsavebut.Enter, SubFindBut.MouseEnter, SubFindBut.Enter, bookbox.Enter, finduntickBut.MouseEnter, findtickBut.MouseEnter, memoMBut.MouseEnter, DeactivateCK.MouseEnter, HideCk.MouseEnter
        helpbox.Text = sender.tag
    End Sub

End Class
