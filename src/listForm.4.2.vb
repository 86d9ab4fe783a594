' Shows the records of the shared 1-based array IvAray0 in the virtual list Listall, building each
' row on demand with status wording, colours and amounts, and shows totals for the whole list or
' for the selected rows. A column click or a typed search changes the sort column, remembers the
' focused record in listallindex, listallnum, InvNumber and Pre, and then calls resetlistall to
' rebuild the list. Typed characters build keysfind and jump to the first record whose prefix plus
' number starts with it. listreturn, set before the form is shown, chooses the book filter applied
' on showing and the form that exit goes back to. Window buttons switch between stored normal
' sizes, a set maximum height and maximized.
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' sort is the column index whose header carries the leading "*"; taglink and listage are
    ''' scratch strings reused while a row is built; repeat marks that a failed search has already
    ''' been retried once; rf is a one-shot flag asking for a refresh on mouse entry.
    ''' </summary>
    Dim sort As Integer, taglink$, listage$, repeat%, rf%
    ''' <summary>
    ''' tmaxbut_Click reads topp, Ht and wt as the normal top, height and width to restore, and Hgt
    ''' as a height limit below which the button always maximizes.
    ''' </summary>
    Dim Hgt%, topp%, wt%, Ht%

    Private Sub listForm_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged

        'Invoice listing
        If Me.Visible = False Then tagpay1 = 0 : Exit Sub
        ' On a return from allocations, the saved book type 0, 1 or 2 picks which book filter to
        ' run again before the list is rebuilt.
        If listreturn = 2 Then 'Retrun from allocations
            If Val(CompSetup0.listbooktype0) = 0 Then BookAllCk_Click(Nothing, Nothing)
            If Val(CompSetup0.listbooktype0) = 1 Then CurrentBkCk_Click(Nothing, Nothing)
            If Val(CompSetup0.listbooktype0) = 2 Then EnteredBkCk_Click(Nothing, Nothing)

        End If
        listPanel.Enabled = 1 : totalPanel.Visible = 1
        ' Column headers 17, 10 and 11 are relabelled after the rebuild from names kept in the
        ' setup, with two leading spaces.
        resetlistall()
        Listall.Columns(17).Text = "  " & Trim(AllSetup0.InvCodeName0)
        Listall.Columns(10).Text = "  " & Trim(AllSetup0.InvjobName0) 'job
        Listall.Columns(11).Text = "  " & Trim(AllSetup0.InvOrderName0)
        findBox.Text = "" : Listall.Focus()

    End Sub

    Private Sub Listall_RetrieveVirtualItem(sender As Object, e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles Listall.RetrieveVirtualItem

        ' Virtual items are 0-based but IvAray0 starts at 1, so row e.ItemIndex reads element
        ' e.ItemIndex + 1 throughout; the first cell is the record number in the array.
        e.Item = New ListViewItem(IvAray0(e.ItemIndex + 1).ArayRecNum0)

        taglink = "    "


        ' The status letter chooses the type text and text colour; for N, H and L a hire tag of
        ' "O" switches to the overdue wording in crimson.
        Select Case IvAray0(e.ItemIndex + 1).Stat0
            Case "N"
                If IvAray0(e.ItemIndex + 1).hiretag0 <> "O" Then listage = "Invoice" : e.Item.ForeColor = Color.Navy Else listage = "Inv-Odue" : e.Item.ForeColor = Color.Crimson
            Case "H"
                If IvAray0(e.ItemIndex + 1).hiretag0 <> "O" Then listage = "Hire Inv." : e.Item.ForeColor = Color.Blue Else listage = "Hire=Odue" : e.Item.ForeColor = Color.Crimson
            Case "L"
                If IvAray0(e.ItemIndex + 1).hiretag0 <> "O" Then listage = "Lay By" : e.Item.ForeColor = Color.Sienna Else listage = "LBuy=Odue" : e.Item.ForeColor = Color.Crimson
            Case "P"
                listage = "Paid" : e.Item.ForeColor = Invoice.RGB(32, 32, 32)
            Case "J"
                listage = "Job" : e.Item.ForeColor = Color.Green
            Case "E"
                listage = "Estimate" : e.Item.ForeColor = Color.Teal
            Case "Q"
                listage = "Quote" : e.Item.ForeColor = Color.DarkViolet
            Case "B"
                listage = "Backorder" : e.Item.ForeColor = Invoice.RGB(255, 128, 0)

        End Select
        ' An open status (N, L, H or B) whose total minus part paid is below -0.04 overrides the
        ' type as "Credit"; for example a total of 100 with 100.05 paid gives -0.05.
        If Val(IvAray0(e.ItemIndex + 1).invTotal0) - Val(IvAray0(e.ItemIndex + 1).PartPaid0) < -0.04 And InStr(" NLHB", IvAray0(e.ItemIndex + 1).Stat0) > 0 Then listage = "Credit" : e.Item.ForeColor = Color.Black

        e.Item.SubItems.Add(Trim(IvAray0(e.ItemIndex + 1).IPre0) & Val(IvAray0(e.ItemIndex + 1).recordnum0).ToString)

        ' A "# " prefix on the account and name cells marks a record with a linked account number
        ' above zero.
        If Val(IvAray0(e.ItemIndex + 1).LinkedActnum0) > 0 Then taglink = "# " Else taglink = "  "
        e.Item.SubItems.Add(taglink & Val(IvAray0(e.ItemIndex + 1).Actnum0).ToString)
        e.Item.SubItems.Add(taglink & Trim(IvAray0(e.ItemIndex + 1).name0) & "  " & Trim(IvAray0(e.ItemIndex + 1).first0))

        e.Item.SubItems.Add(listage)
        e.Item.SubItems.Add(Trim(IvAray0(e.ItemIndex + 1).md0 & "-" & IvAray0(e.ItemIndex + 1).term0))
        ' crdate0 is rearranged from characters 7-8, 5-6 and 1-4 into day-month-year order,
        ' followed by the time.
        e.Item.SubItems.Add(Trim(Mid(IvAray0(e.ItemIndex + 1).crdate0, 7, 2) & "-" & Mid(IvAray0(e.ItemIndex + 1).crdate0, 5, 2) & "-" & Mid(IvAray0(e.ItemIndex + 1).crdate0, 1, 4)) & "  " & IvAray0(e.ItemIndex + 1).time0)
        e.Item.SubItems.Add(Trim(IvAray0(e.ItemIndex + 1).IDay0 & "-" & IvAray0(e.ItemIndex + 1).IMonth0 & "-" & IvAray0(e.ItemIndex + 1).IYear0))
        taglink = " No "
        ' A print flag of "1" beats an email flag of "2" alone, and both together give
        ' "Email+Print"; otherwise the cell shows " No ".
        If IvAray0(e.ItemIndex + 1).sentEmail0 = "2" Then taglink = "Emailed"
        If IvAray0(e.ItemIndex + 1).printStat0 = "1" Then taglink = "Printed"
        If IvAray0(e.ItemIndex + 1).printStat0 = "1" And IvAray0(e.ItemIndex + 1).sentEmail0 = "2" Then taglink = "Email+Print"

        e.Item.SubItems.Add(taglink)

        ' A "<" after the outstanding amount marks any non-zero part payment.
        If Val(IvAray0(e.ItemIndex + 1).PartPaid0) <> 0 Then taglink = "<" Else taglink = " "

        e.Item.SubItems.Add(Format(Val(IvAray0(e.ItemIndex + 1).invTotal0) - Val(IvAray0(e.ItemIndex + 1).PartPaid0), "c") & taglink) 'outstanding
        e.Item.SubItems.Add(Trim(IvAray0(e.ItemIndex + 1).job0))
        e.Item.SubItems.Add(Trim(IvAray0(e.ItemIndex + 1).order0))
        e.Item.SubItems.Add(Trim(IvAray0(e.ItemIndex + 1).contact0))
        e.Item.SubItems.Add(Trim(IvAray0(e.ItemIndex + 1).PaymentType0))
        ' The staff and service numbers are used directly as indexes into User0 to fetch the user
        ' name.
        e.Item.SubItems.Add(Format(Val(IvAray0(e.ItemIndex + 1).Staff0), "00") & " - " & Trim(User0(Val(IvAray0(e.ItemIndex + 1).Staff0)).username0))
        e.Item.SubItems.Add(Format(Val(IvAray0(e.ItemIndex + 1).ServiceMan0), "00") & " - " & Trim(User0(Val(IvAray0(e.ItemIndex + 1).ServiceMan0)).username0))
        e.Item.SubItems.Add(Trim(IvAray0(e.ItemIndex + 1).pda0))
        e.Item.SubItems.Add(Trim(IvAray0(e.ItemIndex + 1).code0))
        ' Even 1-based positions and odd ones get two pale blue shades, so rows alternate.
        If (e.ItemIndex + 1) Mod 2 = 0 Then
            e.Item.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(255, Byte), Integer))
        Else
            e.Item.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(255, Byte), Integer))
        End If
        ' A record neither printed nor emailed overrides the stripe colour so it stands out.
        If IvAray0(e.ItemIndex + 1).printStat0 = "0" And IvAray0(e.ItemIndex + 1).sentEmail0 = "0" Then e.Item.BackColor = System.Drawing.Color.LightGoldenrodYellow

    End Sub

    Private Sub Listall_ColumnClick(sender As Object, e As System.Windows.Forms.ColumnClickEventArgs) Handles Listall.ColumnClick

        If Listall.Items.Count = 0 Then Exit Sub

        ' The first character (the "*") is removed from the old sort header before the new column
        ' is marked.
        Listall.Columns(sort).Text = Mid(Listall.Columns(sort).Text, 2, Len(Listall.Columns(sort).Text) - 1)

        sort = e.Column
        Listall.Columns(sort).Text = "*" & Listall.Columns(sort).Text

        ' The focused record is stored before resetlistall rebuilds the list; FocusedItem must
        ' exist at this point.
        listallindex = Listall.FocusedItem.Index ' for postition
        listallnum = listallindex + 1
        InvNumber = Val(IvAray0(listallnum).recordnum0) 'for updating array
        Pre = IvAray0(listallnum).IPre0    'not 0 prevent no invoices in list
        resetlistall()
        Listall.Focus() 'or help selects red slider botton
    End Sub

    Private Sub Listall_MouseEnter(sender As Object, e As System.EventArgs) Handles Listall.MouseEnter

        ' The refresh runs once per request: rf is cleared after use and only when the XP flag in
        ' the setup is "1".
        If rf = 1 And Utilfile0.windowsXP0 = "1" Then Listall.Refresh() : rf = 0
        If listPanel.Enabled Then Listall.Focus()
        helpbox.Text = sender.tag
    End Sub

    Private Sub texitbut_Click(sender As Object, e As System.EventArgs) Handles texitbut.Click

        ' listreturn picks the form to go back to and is reset to 0 so the next exit defaults to
        ' invform; a return of 1 also refreshes ageForm after showing it.
        If listreturn = 3 Then listreturn = 0 : invform.Show() : Me.Hide() : Exit Sub
        If listreturn = 2 Then listreturn = 0 : custForm.Show() : Me.Hide() : Exit Sub
        If listreturn = 1 Then listreturn = 0 : ageForm.Show() : Me.Hide() : ageForm.refreshBut_Click(Nothing, Nothing) : Exit Sub

        invform.Show()
        Me.Hide()

    End Sub

    Private Sub tmaxbut_Click(sender As Object, e As System.EventArgs) Handles tmaxbut.Click

        Listall.Focus()
        If Me.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Normal
            Me.Top = topp
            Me.Height = Ht
            Me.Width = wt
            Me.Left = Screen.FromControl(Me).WorkingArea.Left + ((Screen.FromControl(Me).WorkingArea.Size.Width - Me.Width) / 2)
            Exit Sub
        End If
        If Me.Height < Ht - 2 Or Me.Width < wt - 2 Then Me.Top = topp : Me.Height = Ht : Me.Width = wt : Exit Sub

        ' And binds tighter than Or, so a screen height under 780 maximizes whatever the current
        ' size.
        If Me.Height > Ht + 1 And Me.WindowState <> FormWindowState.Maximized Or Hgt < 780 Then
            Me.WindowState = FormWindowState.Maximized
            Exit Sub
        End If

        'Have a max height defined
        If Val(pinSetup0.Maxheight0) > 0 And Val(pinSetup0.MaxList0) = 0 Then
            Me.Top = 5
            Me.Height = Hgt - 20
            Me.Width = wt
            Exit Sub
        End If
        Me.WindowState = FormWindowState.Maximized

    End Sub

    Private Sub exitbut_Click(sender As Object, e As System.EventArgs) Handles exitbut.Click

        ' Both exit buttons share the same return logic.
        texitbut_Click(0, e)

    End Sub


    Private Sub nottagbut_Click(sender As Object, e As System.EventArgs) Handles nottagbut.Click

        ' shows all totals not tagged
        NotPaidLabel.BackColor = System.Drawing.Color.Lavender
        PaidLabel.BackColor = System.Drawing.Color.Lavender
        totLabel.BackColor = System.Drawing.Color.Lavender
        ' Totals for the whole list come from listNPaid, listpaid and listtot, which are not
        ' worked out here; lavender marks these figures.
        NotPaidLabel.Text = Format(listNPaid, "currency")
        PaidLabel.Text = Format(listpaid, "currency")
        totLabel.Text = Format(listtot, "currency")
        Listall.Focus()
    End Sub
    Private Sub taggedbut_Click(sender As Object, e As System.EventArgs) Handles taggedbut.Click

        ' shows tagged totals
        NotPaidLabel.BackColor = System.Drawing.Color.Yellow
        PaidLabel.BackColor = System.Drawing.Color.Yellow
        totLabel.BackColor = System.Drawing.Color.Yellow

        I = 0
        sublisttot = 0
        sublistNPaid = 0
        sublistpaid = 0

        ' A paid record adds its whole total to paid; any other adds its part payment to paid and
        ' the remainder to not paid, so a total of 200 with 50 part paid adds 50 and 150.
        For Each I In Listall.SelectedIndices
            sublisttot += CDec(Val(IvAray0(I + 1).invTotal0))
            If IvAray0(I + 1).Stat0 = "P" Then
                'cash recieved
                sublistpaid += CDec(Val(IvAray0(I + 1).invTotal0))
            Else : sublistpaid += CDec(Val(IvAray0(I + 1).PartPaid0)) : sublistNPaid += CDec(Val(IvAray0(I + 1).invTotal0) - Val(IvAray0(I + 1).PartPaid0))
            End If
        Next
        NotPaidLabel.Text = Format(sublistNPaid, "currency")
        PaidLabel.Text = Format(sublistpaid, "currency")
        totLabel.Text = Format(sublisttot, "currency")
        Listall.Focus()
    End Sub


    Private Sub Listall_Click(sender As Object, e As System.EventArgs) Handles Listall.Click

        ' Any click puts the totals back to the full list figures.
        Me.PriEmlPanel.Visible = False
        Me.nottagbut_Click(0, e)

    End Sub
    Private Sub Listall_DoubleClick(sender As Object, e As System.EventArgs) Handles Listall.DoubleClick

        nottagbut_Click(0, e)

        ' A double click opens the record only when fewer than two rows are selected, so it does
        ' not act on a multiple selection.
        If Listall.SelectedIndices.Count < 2 AndAlso listPanel.Enabled Then showbut_Click(0, e)

    End Sub
    Private Sub Listall_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Listall.KeyDown

        'mark totals enter show selected item
        nottagbut_Click(0, e)

        If e.KeyData = Keys.Return AndAlso listPanel.Enabled Then showbut_Click(0, e)

        ' Arrow moves clear the typed search so the next key starts a fresh match; other keys stop
        ' Timer1.
        If e.KeyData = Keys.Up Then keysfind = "" : Exit Sub
        If e.KeyData = Keys.Down Then keysfind = "" : Exit Sub
        Timer1.Enabled = False
    End Sub

    Private Sub listall_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Listall.KeyPress

        ' Control and non-ASCII characters end the search and clear keysfind.
        If Asc(e.KeyChar) < 32 Or Asc(e.KeyChar) > 126 Then keysfind = "" : Exit Sub
        If Listall.Items.Count = 0 Then Exit Sub
' The search matches on prefix plus number, so the list is first re-sorted on column 1 if another
' column is sorted, keeping the focused record.
again:  If sort <> 1 Then

            Listall.Columns(sort).Text = Mid(Listall.Columns(sort).Text, 2, Len(Listall.Columns(sort).Text) - 1)
            sort = 1

            Listall.Columns(sort).Text = "*" & Listall.Columns(sort).Text
            listallindex = Listall.FocusedItem.Index ' for postition
            listallnum = listallindex + 1
            InvNumber = Val(IvAray0(listallnum).recordnum0) 'for updating array
            Pre = IvAray0(listallnum).IPre0    'not 0 prevent no invoices in list
            resetlistall()
            Listall.Focus() 'or help selects red slider botton
        End If

        keysfind = keysfind & e.KeyChar
        For I = 1 To IvArayEndi
            ' The match compares keysfind against the start of prefix plus record number, ignoring
            ' case, and stops at the first record that fits.
            If Mid(UCase(IvAray0(I).IPre0 & IvAray0(I).recordnum0), 1, Len(keysfind)) = UCase(keysfind) Then listallnum = I : repeat = 0 : Exit For
        Next
        ' On a miss, the first failure beeps, clears keysfind and retries with only the current
        ' character; a second miss beeps and gives up, so typing "A1" then "X" with no match for
        ' "A1X" next searches "X".
        If I = IvArayEndi + 1 Then
            If repeat = 1 Then keysfind = "" : Beep() : repeat = 0 : Exit Sub
            Beep() : keysfind = "" : repeat = 1 : GoTo again
        End If
        ' The key is swallowed so the list's own type-ahead does not move the selection again.
        e.KeyChar = ChrW(0)
        listallindex = listallnum - 1
        ' MultiSelect is turned off while focusing so only the found row stays selected, then
        ' turned back on.
        Listall.MultiSelect = 0
        Listall.Items.Item(listallindex).Focused = 1
        Listall.Items.Item(listallindex).Selected = 1
        Listall.EnsureVisible(listallindex)
        Listall.Focus()
        Listall.MultiSelect = 1

    End Sub
    Private Sub findBut_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub Tminbut_Click(sender As Object, e As System.EventArgs) Handles Tminbut.Click

        Me.WindowState = FormWindowState.Minimized

    End Sub

    Private Sub exitbut_MouseEnter(sender As Object, e As System.EventArgs) Handles PayBut.MouseEnter, salesbut.MouseEnter, cashbut.MouseEnter, printBut.MouseEnter, OneActBut.MouseEnter, showbut.MouseEnter, exitbut.MouseEnter, taggedbut.MouseEnter, nottagbut.MouseEnter, tmaxbut.MouseEnter, texitbut.MouseEnter, Tminbut.MouseEnter, helpbox.MouseEnter, helpBut.MouseEnter, findBox.MouseEnter, ExitListSetupBut.MouseEnter, bookBox.MouseEnter, AllActBut.MouseEnter, OkAllBut.MouseEnter, Ok20But.MouseEnter, OkTopBut.MouseEnter, PHBox.MouseEnter, Mobbox.MouseEnter, copyIvBut.MouseEnter, newIvBut.MouseEnter, Button2.MouseEnter, Button3.MouseEnter
        ' Every listed control shows its Tag text in the help box when the mouse enters it.
        helpbox.Text = sender.tag
    End Sub

    Private Sub printBut_Click(sender As Object, e As System.EventArgs) Handles printBut.Click
        'CNT is re-used

        Listall.Select()
        If Listall.Items.Count = 0 Then MsgBox("No Items In List ") : Exit Sub
        CNT = 0
        If Listall.SelectedIndices.Count > 1 Then
            ' MsgBox returns 6 for Yes, so CNT stays 6 to print only the selected rows and any
            ' other answer sets it to 0 for all rows.
            CNT = MsgBox("Press YES to print Selected Items Only" + Chr(13) + "Press NO to print All items.", vbQuestion + vbYesNo, "More than one Item was selected")
            If CNT <> 6 Then CNT = 0 'none selected
            ' The selected totals are shown before printing so the labels match what is printed.
            taggedbut_Click(0, e)

        End If
        doctype = 4 : copys = 1 : printtype()
        Activate() : BringToFront()


    End Sub
End Class
