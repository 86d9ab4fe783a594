' Shows customer balances by age in a virtual ListView whose rows map onto the one-based array
' agetemp0, so each row index is one less than its array position. Clicking a column label stores
' that label's Tag in asort, and ResetAgeList re-sorts the array and then moves the focus back to
' the customer whose record number is in custrecnum. Handlers share agelistnum, agelistindex,
' custrecnum, ageEndi and keysfind, so custrecnum must be updated before ResetAgeList runs or the
' highlight jumps. Enter, right-click, double-click or the list button load the highlighted
' customer's invoices from each book file into IvAray0 and hand over to listForm.
Imports System.IO
Partial Public Class ageForm
    Inherits System.Windows.Forms.Form

    Public Sub ResetAgeList()
        On Error Resume Next
        ' A stale position left over from a longer list falls back to 1, so it can never point
        ' past ageEndi.
        If agelistnum = 0 Or agelistnum > ageEndi Then agelistnum = 1
        agelist.BeginUpdate()
        Dim Startsort As Integer = 2
        ' Sorting normally starts at position 2, leaving the first entry in place. It starts at 1
        ' when NoCashCk is checked or when the first entry's total is zero.
        If NoCashCk.Checked = True Then Startsort = 1 Else If age0(1).totAge = 0 Then Startsort = 1

        If ageEndi > 1 Then ArraySort(agetemp0, asort, Startsort, ageEndi)
        ' Finds where the remembered customer ended up after sorting. For example, if record 42
        ' moved to position 7, agelistnum becomes 7 and the ListView index becomes 6. With no
        ' match, the clamped agelistnum from above is kept.
        For I = 1 To ageEndi
            If custrecnum = CInt(Val(agetemp0(I).actrecnum0)) Then agelistnum = I : Exit For
        Next
        If ageEndi < 1 Then
            agelist.VirtualListSize = 0
        Else
            agelist.VirtualListSize = ageEndi
            agelistindex = agelistnum - 1
            ' Multi-select is turned off while the single row is focused and selected, then turned
            ' back on once the list has focus.
            agelist.MultiSelect = False
            agelist.Items(agelistindex).Focused = True
            agelist.Items(agelistindex).Selected = True
            agelist.EnsureVisible(agelistindex)
        End If
        agelist.Focus()
        agelist.MultiSelect = True
        agelist.EndUpdate()
    End Sub

    Private Sub agelist_RetrieveVirtualItem(ByVal sender As Object, ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles agelist.RetrieveVirtualItem
        ' In virtual mode the ListView asks for rows by zero-based ItemIndex, and agetemp0 is
        ' one-based, hence the +1 on every read. Sub-items must be added in the same order as the
        ' header labels.
        e.Item = New ListViewItem(agetemp0(e.ItemIndex + 1).actnam0)
        e.Item.SubItems.Add(agetemp0(e.ItemIndex + 1).daysAge.ToString)
        e.Item.SubItems.Add(Format(agetemp0(e.ItemIndex + 1).currAge, "currency"))
        e.Item.SubItems.Add(Format(agetemp0(e.ItemIndex + 1).dueAge, "currency"))
        e.Item.SubItems.Add(Format(agetemp0(e.ItemIndex + 1).OdueAge, "currency"))
        e.Item.SubItems.Add(Format(agetemp0(e.ItemIndex + 1).totAge, "currency"))
        e.Item.SubItems.Add(Format(agetemp0(e.ItemIndex + 1).credlimit, "0"))

        ' Terms are shown as two digits followed by a dash, with md0 appended. For example, terms
        ' 7 gives "07-" followed by md0.
        e.Item.SubItems.Add(Format(agetemp0(e.ItemIndex + 1).terms, "00-") & agetemp0(e.ItemIndex + 1).md0)
        e.Item.SubItems.Add(Trim(agetemp0(e.ItemIndex + 1).phone0))
        e.Item.SubItems.Add(Trim(agetemp0(e.ItemIndex + 1).mob0))
        ' An email0 value of 1 shows "E". Any other value, including blank, shows "-".
        If Val(agetemp0(e.ItemIndex + 1).email0) = 1 Then
            e.Item.SubItems.Add("E")
        Else
            e.Item.SubItems.Add("-")
        End If
        e.Item.SubItems.Add(Val(agetemp0(e.ItemIndex + 1).actrecnum0).ToString)
        ' Text colour follows a priority order: any overdue amount gives firebrick, otherwise any
        ' due amount gives dark grey, otherwise green.
        If Val(agetemp0(e.ItemIndex + 1).OdueAge) <> 0 Then
            e.Item.ForeColor = Color.Firebrick

        ElseIf agetemp0(e.ItemIndex + 1).dueAge <> 0 Then
            e.Item.ForeColor = RGB(32, 32, 32)
        Else
            e.Item.ForeColor = Color.ForestGreen
        End If
        ' Background stripes use the one-based row number, so even rows get the darker tone and
        ' odd rows the lighter one.
        If (e.ItemIndex + 1) Mod 2 = 0 Then
            e.Item.BackColor = RGB(236, 227, 208)
        Else
            e.Item.BackColor = RGB(245, 241, 233)
        End If
        ' Yellow replaces the stripe when the total reaches a positive credit limit. A limit of
        ' 500 with a total of 500 turns yellow, while a limit of 0 never does.
        If CBool(agetemp0(e.ItemIndex + 1).totAge >= agetemp0(e.ItemIndex + 1).credlimit) And CBool(agetemp0(e.ItemIndex + 1).credlimit > 0) Then
            e.Item.BackColor = RGB(255, 255, 128)
        End If
    End Sub

    ''' <summary>
    ''' Every header label goes back to its plain caption, then the clicked label gets an asterisk
    ''' prefix and its Tag becomes the sort key.
    ''' </summary>
    Private Sub agelist_ColumnClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label25.Click, Label24.Click, Label23.Click, Label22.Click, Label21.Click, Label20.Click, Label19.Click, Label18.Click, Label2.Click, Label4.Click, Label1.Click
        Label24.Text = "Name / Company"
        Label23.Text = "Days Old"
        Label20.Text = "Terms"
        Label18.Text = "Current"
        Label21.Text = "Due"
        Label22.Text = "Over Due"
        Label25.Text = "Totals"
        Label19.Text = "Phone"
        Label2.Text = "Mobile"
        Label1.Text = "Eml"
        Label4.Text = " Act."
        asort = sender.tag
        sender.text = "*" & Trim(sender.text)
        If agelist.Items.Count < 1 Then Beep() : Exit Sub
        ' Captures the focused customer's record number so ResetAgeList can find the same customer
        ' after re-sorting.
        If agelist.FocusedItem IsNot Nothing Then
            agelistindex = agelist.FocusedItem.Index
            agelistnum = agelistindex + 1
            custrecnum = CInt(Val(agetemp0(agelistnum).actrecnum0))
        End If
        ResetAgeList()
    End Sub

    Private Sub texitbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles texitbut.Click
        ' Passes 0 as the sender because exitbut_Click does not use it.
        exitbut_Click(0, e)
    End Sub

    Private Sub tmaxbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmaxbut.Click
        agelist.Focus()
        ' Width is 1094 when the screen allows it, otherwise 1024. When scrollPanel is visible it
        ' widens to 1148 if there is room.
        If Screen.FromControl(Me).WorkingArea.Size.Width > 1094 Then
            Me.Width = 1094
        Else : Me.Width = 1024
        End If

        If scrollPanel.Visible = True Then
            If Screen.FromControl(Me).WorkingArea.Size.Width > 1148 Then
                Me.Width = 1148
                Me.CenterToScreen()
            End If
        End If

        Dim hdh As Integer = Me.Width
        ' Height toggles between two sizes. A form 720 high falls into the middle branch and, with
        ' Hgt 900, grows to 880 at top 5. The next click finds 880, takes the last branch and
        ' returns to 720 at topp.
        If Me.Height < 715 Or Me.Width < 1010 Then
            Me.Top = topp
            Me.Height = 720
            Me.Width = hdh
        ElseIf Me.Height < 740 Then
            Me.Top = 5
            If Hgt - 10 < 730 Then
                Me.Height = 720
            Else
                Me.Height = Hgt - 20
            End If
            Me.Width = hdh
        Else
            Me.Top = topp
            Me.Height = 720
            Me.Width = hdh
        End If
    End Sub

    Private Sub exitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitAgeBut.Click
        agelist.Select()
        invForm.Show()
        Me.Hide()
    End Sub

    Private Sub agelist_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles agelist.KeyUp
        On Error Resume Next
        ' With no focused item the read fails and the error is skipped, so custrecnum is taken
        ' from the agelistindex already stored.
        agelistindex = agelist.FocusedItem.Index
        custrecnum = CInt(Val(agetemp0(agelistindex + 1).actrecnum0))
        findLabel.Text = UCase(keysfind)
    End Sub

    Private Sub agelist_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles agelist.KeyPress
        ' Enter opens the invoice list, then falls through to the next check. Because 13 is below
        ' 32, that check clears keysfind and exits.
        If Asc(e.KeyChar) = 13 Then listBut_Click(sender, e)
' Control characters and anything above tilde reset the find text. A failed search jumps back here
' with the same key.
SL:     If Asc(e.KeyChar) < 32 Or Asc(e.KeyChar) > 126 Then keysfind = "" : Exit Sub
        keysfind = keysfind & e.KeyChar

        ' A find text of exactly "1" stops before searching and stays in keysfind, so the next key
        ' extends it.
        If keysfind = "1" Then Exit Sub
        For I = 1 To ageEndi
            ' The find text is zero-padded to five characters and compared exactly with the record
            ' number. For example, "42" matches "00042". Text longer than five characters keeps only
            ' its last five.
            If Strings.Right("00000" & keysfind, 5) = Format(Val(agetemp0(I).actrecnum0), "00000") Then
                agelistnum = I
                repeat = 0
                Exit For
                ' name Starts with find literal
            ElseIf Mid(UCase(agetemp0(I).actnam0), 1, Len(keysfind)) = UCase(keysfind) Then
                agelistnum = I
                repeat = 0
                Exit For
            End If
        Next
        If I = ageEndi + 1 Then
            If repeat = 1 Then
                keysfind = "" : Beep() : repeat = 0 : Exit Sub
            Else
                Beep() : keysfind = "" : repeat = 1
            End If
            GoTo SL
        End If

        e.KeyChar = ""
        agelistindex = agelistnum - 1
        agelist.MultiSelect = False
        agelist.Items(agelistindex).Focused = True
        agelist.Items(agelistindex).Selected = True
        agelist.EnsureVisible(agelistindex)
        agelist.Focus()
        agelist.MultiSelect = True

    End Sub

    Private Sub agelist_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles agelist.Enter
        findLabel.Visible = True
        ' The help box shows the Tag text of whichever control raised the event.
        Helpbox.Text = sender.tag
    End Sub

    Private Sub agelist_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles agelist.Leave
        findLabel.Visible = False
    End Sub

    Private Sub agelist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles agelist.Click
        On Error Resume Next
        agelistindex = agelist.FocusedItem.Index
        custrecnum = CInt(Val(agetemp0(agelistindex + 1).actrecnum0))
        ' The e-mail button turns green only when email0 is exactly the text "1". Elsewhere in the
        ' form this field is compared through Val.
        If agetemp0(agelistindex + 1).email0 = "1" Then
            EMailBut.BackColor = System.Drawing.Color.LawnGreen
        Else : EMailBut.BackColor = System.Drawing.Color.Transparent
        End If
    End Sub

    Private Sub SelAllBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelAllBut.Click
        For I = 1 To ageEndi
            agelist.Items(I - 1).Selected = True
        Next
        agelist.Select()
    End Sub

    Private Sub agelist_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles agelist.MouseEnter
        ' rf is set to 1 when the mouse leaves the list and cleared when it enters other controls.
        ' On returning to the list with windowsXP0 set to "1", the list is repainted once.
        If rf = 1 And Utilfile0.windowsXP0 = "1" Then
            agelist.Refresh()
            rf = 0
        End If
        agelist.Focus()
        Helpbox.Text = sender.tag
    End Sub

    Private Sub Panel2_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAll.MouseEnter, Optdue.MouseEnter, OptDueOverdue.MouseEnter, OptOverdue.MouseEnter, GTotLabel.MouseEnter, Label29.MouseEnter, ODueTotLabel.MouseEnter, dueTotLabel.MouseEnter, currTotLabel.MouseEnter, findLabel.MouseEnter, CountLabel.MouseEnter, helpBut.MouseEnter, tmaxbut.MouseEnter, texitbut.MouseEnter, Tminbut.MouseEnter, toplabel.MouseEnter, Panel2.MouseEnter, Label3.MouseEnter, OptCurr.MouseEnter, NoCashCk.MouseEnter
        rf = 0
        Helpbox.Text = sender.tag
    End Sub

    Private Sub agelist_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles agelist.MouseLeave
        rf = 1
    End Sub

    Private Sub optAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAll.Click, Optdue.Click, OptDueOverdue.Click, OptOverdue.Click, OptCurr.Click, NoCashCk.Click
        ' Each filter option and NoCashCk rebuilds the list through custForm_VisibleChanged.
        custForm_VisibleChanged(sender, e)
    End Sub

    Private Sub selEmailBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selEmailBut.Click
        ' Yes selects rows whose email0 evaluates to 1. No selects rows that evaluate to 0. Every
        ' other row is deselected in both cases, so rows with any other value are never selected.
        If MsgBox("Press YES to Select all with Email Address." & Chr(13) & Chr(13) & "Press NO to Select all without Email Address.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Select Statements") = MsgBoxResult.Yes Then
            J = 1
        Else : J = 0
        End If
        For I = 1 To ageEndi
            If Val(agetemp0(I).email0) = J Then
                agelist.Items(I - 1).Selected = True
            Else
                agelist.Items(I - 1).Selected = False
            End If
        Next
        agelist.Select()
    End Sub

    Private Sub listBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listBut.Click
        agelist.Select()
        ' Listing needs exactly one selected row, and that row must be the focused one, because
        ' the customer is taken from FocusedItem.
        If agelist.Items.Count = 0 Then MsgBox("No Items In List ", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Statement list ") : Exit Sub
        If agelist.SelectedIndices.Count = 0 Then MsgBox("A Customer Was Not Selected", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Statement list ") : Exit Sub
        If agelist.SelectedIndices.Count > 1 Then MsgBox("More then one customer was Highlighted please reselect!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Statement list ") : Exit Sub
        If agelist.FocusedItem.Selected = False Then MsgBox("The Highlighted Statement does not have focus." & Chr(13) & "Please Click and re-Highlight Even if it looks ok.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Statement list ") : Exit Sub
        Me.Cursor = Cursors.WaitCursor
        agelistindex = agelist.FocusedItem.Index

        agelistnum = agelistindex + 1
        custrecnum = CInt(Val(agetemp0(agelistnum).actrecnum0))
        listreturn = 1
        Dim xname As String = ""
        ' The invoice array is cleared and sized to 50000 for each listing. Hitting the limit
        ' shows a warning, and later books are not loaded.
        IvArayEndi = 0 : ReDim IvAray0(50000)
        Dim the_Book As Integer = 0 : Dim AIV As Integer = 0
        toptext = "Invoices For " & Trim(agetemp0(agelistnum).actnam0) & " Not Paid "
        'NLH
        Dim FS As Integer = 1
        xname = xname & "NLH"
        ' Running totals and sub-totals are zeroed so the new listing does not add onto the
        ' previous customer's figures.
        listtot = 0 : listpaid = 0 : listNPaid = 0 : sublisttot = 0 : sublistpaid = 0 : sublistNPaid = 0
        Me.Cursor = Cursors.WaitCursor
        Dim Bbook As String
        ' agebooks holds one character per book, and each character forms the file name NetPath &
        ' character & "invtop.iv3". Books without that file are skipped through SLL, and
        ' IvArayEndi is checked after each book that loads.
        For bookIndex As Integer = 1 To Len(agebooks)
            Bbook = Mid(agebooks, bookIndex, 1)
            If File.Exists(NetPath & Bbook & "invtop.iv3") = False Then GoTo SLL

            LOADInvListFile(Bbook, IvArayEndi, "", the_Book, AIV, FS, xname, custrecnum, 0, 0, CInt(Val(CompSetup0.ShowPrintedOnly0)), 1)
            If IvArayEndi > 49997 Then MsgBox("More then 50,000 invoices were found try redusing the number of books to search in!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "List Full") : Exit For
SLL:
        Next

        If CompSetup0.ShowPrintedOnly0 = "1" Then
            toptext = toptext & " (Printed only) "
        End If

        ' listForm is shown and given its title and invoice count before this form hides itself.
        listForm.Show()
        listForm.toplabel.Text = " " & toptext
        listForm.countLabel.Text = IvArayEndi.ToString
        listForm.Listall.Focus()
        Me.Cursor = Cursors.Default
        Me.Hide()
        Exit Sub

    End Sub

    Private Sub agelist_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles agelist.MouseClick
        ' A right-click opens the invoice list just like the list button. Left clicks are handled
        ' by agelist_Click.
        If e.Button = Windows.Forms.MouseButtons.Right Then listBut_Click(" ", e) : Exit Sub
    End Sub

    Private Sub agelist_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles agelist.DoubleClick
        ' A double-click with several rows selected does nothing.
        If agelist.SelectedIndices.Count > 1 Then Exit Sub
        listBut_Click(0, e)
    End Sub

    Public Sub refreshBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles refreshBut.Click
        ' When the value read into H is larger than custendi, the customer data is reloaded before
        ' age0 is sized from custendi.
        loadone("Anamedata.bw3", H, 0, 0, custln)
        If H > custendi Then
            Me.Cursor = Cursors.WaitCursor
            Loadcust("Anamedata.bw3", custendi, custln)
        End If

        ' ReDim without Preserve wipes the previous aging figures, so each book's statement loads
        ' into empty entries.
        ReDim age0(custendi)
        For I = 1 To Len(agebooks)
            ' Books are loaded in the order their characters appear in agebooks, then
            ' custForm_VisibleChanged rebuilds the displayed list from the fresh figures.
            LoadAgeStatement(Mid(agebooks, I, 1), "invtop.iv3", H, IvTopLn)
        Next
        custForm_VisibleChanged(sender, e)
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("Ivage.htm")
    End Sub

    Private Sub Label23_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label25.MouseEnter, Label24.MouseEnter, Label23.MouseEnter, Label22.MouseEnter, Label21.MouseEnter, Label20.MouseEnter, Label19.MouseEnter, Label18.MouseEnter, Label2.MouseEnter, Label4.MouseEnter, Label1.MouseEnter
        rf = 0
        Helpbox.Text = "Click To short list by This Column."
    End Sub

    Private Sub ExitAgeBut_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listBut.MouseEnter, printBut.MouseEnter, printStatementsBut.MouseEnter, SelAllBut.MouseEnter, ExitAgeBut.MouseEnter, Helpbox.MouseEnter, selEmailBut.MouseEnter, EMailBut.MouseEnter, refreshBut.MouseEnter, reSelBut.MouseEnter
        rf = 0
        Helpbox.Text = sender.tag
    End Sub

    Private Sub printBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printBut.Click
        agelist.Select()
        If agelist.Items.Count = 0 Then MsgBox("No Items In List ", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Statement list ") : Exit Sub
        If agelist.SelectedIndices.Count > 1 Then
            ' With several rows selected only the full list can be printed. Cancel stops here, and
            ' OK prints everything.
            If MsgBox("You can Only Print the Full List." & Chr(13) & Chr(13) & "For sub groups, use options lower Right!", MsgBoxStyle.Information + MsgBoxStyle.OkCancel, "More than one Item was selected") = MsgBoxResult.Cancel Then Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        ' doctype and copys are set before printtype is called.
        doctype = 4
        copys = 1
        printtype()
        Me.Cursor = Cursors.Default
        Me.Activate()
        Me.BringToFront()
    End Sub

End Class
