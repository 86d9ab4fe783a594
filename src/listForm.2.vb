' Runs a virtual invoice list window. On load it sizes the form from setup flags, fills two staff
' combos and calls one of three book checkbox handlers. Each time it becomes visible it re-sorts
' the shared invoice array and reselects the remembered record. The list view holds no items of
' its own: RetrieveVirtualItem builds each row on demand from IvAray0, which is 1-based while list
' indices are 0-based, so every lookup adds one. Column clicks and typed keys change the shared
' sort column and remember the focused record by prefix and number, so resetlistall can reselect
' it after sorting.
Imports System
Imports System.Data

Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    Private Sub listForm_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        Me.Text = CurDir() + "\" + " Invoices - " + bizName
        Hgt = Screen.FromControl(Me).WorkingArea.Size.Height
        ' Centres the window vertically, for example a working height of 1040 with Ht of 700 gives
        ' topp 170; short screens pin it near the top instead.
        topp = (Hgt - Ht) / 2
        If Hgt < 780 Then topp = 5


        ' MaxList0 is tested first, so it wins when both flags are "1"; otherwise the window keeps
        ' a full-height or a centred standard layout.
        If pinSetup0.MaxList0 = "1" Then
            Me.WindowState = FormWindowState.Maximized

        ElseIf pinSetup0.Maxheight0 = "1" Then
            Me.Top = 5
            Me.Height = Hgt - 40
            Me.Width = wt


        Else
            Me.Top = topp
            Me.Height = Ht
            Me.Width = wt
        End If
        If pinSetup0.scrollbut0 = "1" Then
            scrollPanel.Visible = True : openSBarBut.Visible = False
        End If

        ' OrElse stops Asc from being called on an empty string, which would raise an error; a
        ' value starting with Chr(0) also counts as blank. The list prefix falls back to the
        ' invoice prefix, and if that is blank too, both become "A".
        If Trim(CompSetup0.ivprelist0) = "" OrElse Asc(CompSetup0.ivprelist0) = 0 Then CompSetup0.ivprelist0 = CompSetup0.ivprefix0
        If Trim(CompSetup0.ivprelist0) = "" OrElse Asc(CompSetup0.ivprelist0) = 0 Then CompSetup0.ivprelist0 = "A" : CompSetup0.ivprefix0 = "A"

        bookBox.Text = CompSetup0.ivprelist0
        BookAllCk.Checked = False
        CurrentBkCk.Checked = False
        EnteredBkCk.Checked = False

        ' The loop body runs before the test, so each combo gets exactly 50 entries, for User0
        ' slots 1 to 50; slot 0 is never listed.
        I = 1
        Do
            salesCombo.Items.Add(User0(I).userNum0 & " - " & User0(I).username0)
            serviceCombo.Items.Add(User0(I).userNum0 & " - " & User0(I).username0)
            I = I + 1
        Loop While I <= 50

        ' Values other than 0, 1 or 2 call no handler and leave all three checkboxes cleared as
        ' set above.
        If Val(CompSetup0.listbooktype0) = 0 Then BookAllCk_Click(Nothing, Nothing)
        If Val(CompSetup0.listbooktype0) = 1 Then CurrentBkCk_Click(Nothing, Nothing)
        If Val(CompSetup0.listbooktype0) = 2 Then EnteredBkCk_Click(Nothing, Nothing)

    End Sub

    Private Sub listForm_VisibleChanged(sender As Object, e As System.EventArgs) Handles Me.VisibleChanged
        ' In a single-line If, every statement after Then is conditional, so hiding only resets
        ' tagpay1 and skips the refresh.
        If Me.Visible = False Then tagpay1 = 0 : Exit Sub
        ' A listreturn of 2 is the value texitbut_Click uses to return to custForm; only then is
        ' the book filter reapplied before re-sorting.
        If listreturn = 2 Then
            If Val(CompSetup0.listbooktype0) = 0 Then BookAllCk_Click(Nothing, Nothing)
            If Val(CompSetup0.listbooktype0) = 1 Then CurrentBkCk_Click(Nothing, Nothing)
            If Val(CompSetup0.listbooktype0) = 2 Then EnteredBkCk_Click(Nothing, Nothing)
        End If
        listPanel.Enabled = True : totalPanel.Visible = True
        resetlistall()

        ' Column indices 17, 10 and 11 match the code, job and order subitems added in
        ' Listall_RetrieveVirtualItem.
        Listall.Columns(17).Text = "  " & Trim(AllSetup0.InvCodeName0)
        Listall.Columns(10).Text = "  " & Trim(AllSetup0.InvjobName0)
        Listall.Columns(11).Text = "  " & Trim(AllSetup0.InvOrderName0)
        findBox.Text = ""
        Listall.Focus()
    End Sub


    Sub resetlistall()
        ' Any failing statement is skipped and the rest still runs, so the labels and cursor are
        ' reset even if a selection step fails.
        On Error Resume Next
        LoadingLabel.Visible = True : LoadingLabel.Text = " Sorting List " : LoadingLabel.Refresh()
        Cursor = Cursors.WaitCursor
        ' Clamps the remembered row into 1..IvArayEndi; for example 40 with 25 entries becomes 1.
        If listallnum = 0 Or listallnum > IvArayEndi Then listallnum = 1

        Listall.BeginUpdate()

        ' Sorts entries 1..IvArayEndi on the current sort column; with one or no entries there is
        ' nothing to sort.
        If IvArayEndi > 1 Then ArraySort(IvAray0, sort, 1, IvArayEndi)

        ' A positive InvNumber means a record to reselect, matched on both number and prefix; if
        ' none matches, the clamped row is kept. Otherwise the last row is selected.
        If InvNumber > 0 Then
            For I = 1 To IvArayEndi
                If InvNumber = Val(IvAray0(I).recordnum0) And Pre = IvAray0(I).IPre0 Then
                    listallnum = I
                    Exit For
                End If
            Next
        Else
            listallnum = IvArayEndi
        End If

        ' Sets how many rows the list will request through RetrieveVirtualItem; rows are then
        ' addressed 0-based.
        Listall.VirtualListSize = IvArayEndi
        listallindex = listallnum - 1
        ' The row is selected with MultiSelect off so that it becomes the only selected row;
        ' multi-selection is restored afterwards.
        Listall.MultiSelect = False
        If IvArayEndi > 0 Then
            Listall.Items(listallindex).Focused = True
            Listall.Items(listallindex).Selected = True
            Listall.EnsureVisible(listallindex)
        End If

        Listall.Focus()
        Listall.MultiSelect = True
        NotPaidLabel.BackColor = Color.Lavender
        PaidLabel.BackColor = Color.Lavender
        totLabel.BackColor = Color.Lavender
        ' Lavender labels show whole-list totals from listNPaid, listpaid and listtot;
        ' taggedbut_Click paints them yellow for selection subtotals.
        NotPaidLabel.Text = Format(listNPaid, "currency")
        PaidLabel.Text = Format(listpaid, "currency")
        totLabel.Text = Format(listtot, "currency")
        Cursor = Cursors.Default


        LoadingLabel.Visible = False : LoadingLabel.Refresh()

        Listall.EndUpdate()

        Timer1.Enabled = True
        If IvArayEndi < 1 Then howToLabel.Visible = True Else howToLabel.Visible = False
    End Sub
    ''' <summary>
    ''' Builds row n from IvAray0(n + 1). The subitem order here must match the column order,
    ''' because column numbers are used for sorting and captions.
    ''' </summary>
    Private Sub Listall_RetrieveVirtualItem(sender As Object, e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles Listall.RetrieveVirtualItem

        e.Item = New ListViewItem(IvAray0(e.ItemIndex + 1).ArayRecNum0)
        taglink = "    "

        ' Stat0 picks the status text and colour; for N, H and L, a hiretag0 of "O" switches to an
        ' overdue label in crimson.
        Select Case IvAray0(e.ItemIndex + 1).Stat0

            Case "N"

                If IvAray0(e.ItemIndex + 1).hiretag0 <> "O" Then
                    listage = "Invoice"
                    e.Item.ForeColor = Color.Navy
                Else

                    listage = "Inv-Odue"
                    e.Item.ForeColor = Color.Crimson
                End If

            Case "H"
                If IvAray0(e.ItemIndex + 1).hiretag0 <> "O" Then
                    listage = "Hire Inv."
                    e.Item.ForeColor = Color.Blue
                Else

                    listage = "Hire=Odue"
                    e.Item.ForeColor = Color.Crimson
                End If
            Case "L"
                If IvAray0(e.ItemIndex + 1).hiretag0 <> "O" Then
                    listage = "Lay By"
                    e.Item.ForeColor = Color.Sienna
                Else

                    listage = "LBuy=Odue"
                    e.Item.ForeColor = Color.Crimson
                End If
            Case "P"
                listage = "Paid"
                e.Item.ForeColor = RGB(32, 32, 32)

            Case "J"

                listage = "Job"
                e.Item.ForeColor = Color.Green

            Case "E"
                listage = "Estimate"
                e.Item.ForeColor = Color.Teal
            Case "Q"
                listage = "Quote"
                e.Item.ForeColor = Color.DarkViolet

            Case "B"

                listage = "Backorder"
                e.Item.ForeColor = RGB(255, 128, 0)
        End Select

        ' Open statuses whose balance is below -0.04 show as Credit; for example, a total of 100
        ' with 100.05 paid gives -0.05 and becomes Credit, while 100.03 paid does not.
        If Val(IvAray0(e.ItemIndex + 1).invTotal0) - Val(IvAray0(e.ItemIndex + 1).PartPaid0) < -0.04 And InStr(" NLHB", IvAray0(e.ItemIndex + 1).Stat0) > 0 Then
            listage = "Credit" : e.Item.ForeColor = Color.Black
        End If
        ' Val drops leading zeros, so a prefix "A" with record "000123" displays as "A123".
        e.Item.SubItems.Add(Trim(IvAray0(e.ItemIndex + 1).IPre0) & Val(IvAray0(e.ItemIndex + 1).recordnum0).ToString)

        ' The "# " marker goes on both the account and name columns when a linked account exists.
        If Val(IvAray0(e.ItemIndex + 1).LinkedActnum0) > 0 Then taglink = "# " Else taglink = "  "
        e.Item.SubItems.Add(taglink & Val(IvAray0(e.ItemIndex + 1).Actnum0).ToString)
        e.Item.SubItems.Add(taglink & Trim(IvAray0(e.ItemIndex + 1).name0) & "  " & Trim(IvAray0(e.ItemIndex + 1).first0))

        e.Item.SubItems.Add(listage)
        e.Item.SubItems.Add(Trim(IvAray0(e.ItemIndex + 1).md0 & "-" & IvAray0(e.ItemIndex + 1).term0))

        ' Reorders crdate0 characters 7-8, 5-6 and 1-4 into a day-month-year text followed by the
        ' time.
        e.Item.SubItems.Add((Trim(Mid(IvAray0(e.ItemIndex + 1).crdate0, 7, 2) & "-" & Mid(IvAray0(e.ItemIndex + 1).crdate0, 5, 2) & "-" & Mid(IvAray0(e.ItemIndex + 1).crdate0, 1, 4)) & "  " & (IvAray0(e.ItemIndex + 1).time0)))

        e.Item.SubItems.Add(Trim(IvAray0(e.ItemIndex + 1).IDay0 & "-" & IvAray0(e.ItemIndex + 1).IMonth0 & "-" & IvAray0(e.ItemIndex + 1).IYear0))
        taglink = " No "

        ' Later tests override earlier ones, so printed and emailed together gives Email+Print,
        ' and neither leaves " No ".
        If IvAray0(e.ItemIndex + 1).sentEmail0 = "2" Then taglink = "Emailed"
        If IvAray0(e.ItemIndex + 1).printStat0 = "1" Then taglink = "Printed"
        If IvAray0(e.ItemIndex + 1).printStat0 = "1" And IvAray0(e.ItemIndex + 1).sentEmail0 = "2" Then taglink = "Email+Print"
        e.Item.SubItems.Add(taglink)

        ' A trailing "<" flags a part-paid balance; for example, 250 with 100 paid shows 150 as
        ' currency followed by "<".
        If Val(IvAray0(e.ItemIndex + 1).PartPaid0) <> 0 Then taglink = "<" Else : taglink = " "
        e.Item.SubItems.Add(Format(Val(IvAray0(e.ItemIndex + 1).invTotal0) - Val(IvAray0(e.ItemIndex + 1).PartPaid0), "c") & taglink)
        e.Item.SubItems.Add(Trim(IvAray0(e.ItemIndex + 1).job0))
        e.Item.SubItems.Add(Trim(IvAray0(e.ItemIndex + 1).order0))
        e.Item.SubItems.Add(Trim(IvAray0(e.ItemIndex + 1).contact0))
        e.Item.SubItems.Add(Trim(IvAray0(e.ItemIndex + 1).PaymentType0))
        ' Staff0 "7" displays as "07 - " plus the trimmed name in User0(7).
        e.Item.SubItems.Add(Format(Val(IvAray0(e.ItemIndex + 1).Staff0), "00") & " - " & Trim(User0(Val(IvAray0(e.ItemIndex + 1).Staff0)).username0))
        e.Item.SubItems.Add(Format(Val(IvAray0(e.ItemIndex + 1).ServiceMan0), "00") & " - " & Trim(User0(Val(IvAray0(e.ItemIndex + 1).ServiceMan0)).username0))
        e.Item.SubItems.Add(Trim(IvAray0(e.ItemIndex + 1).pda0))
        e.Item.SubItems.Add(Trim(IvAray0(e.ItemIndex + 1).code0))

        ' Alternating row bands, which are overridden by a yellow tint for rows neither printed
        ' nor emailed.
        If (e.ItemIndex + 1) Mod 2 = 0 Then e.Item.BackColor = Color.FromArgb(247, 250, 255)

        If (e.ItemIndex + 1) Mod 2 <> 0 Then e.Item.BackColor = Color.FromArgb(235, 245, 255)
        If IvAray0(e.ItemIndex + 1).printStat0 = "0" And IvAray0(e.ItemIndex + 1).sentEmail0 = "0" Then e.Item.BackColor = Color.LightGoldenrodYellow

    End Sub

    ''' <summary>
    ''' Drops the first character of the old sort column caption to remove its "*" and marks the new
    ''' one. It stores the focused record's number and prefix so resetlistall reselects it after
    ''' sorting.
    ''' </summary>
    Private Sub listall_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Listall.ColumnClick
        If Listall.Items.Count = 0 Then Exit Sub
        Listall.Columns(sort).Text = Mid(Listall.Columns(sort).Text, 2, Len(Listall.Columns(sort).Text) - 1)
        sort = e.Column
        Listall.Columns(sort).Text = "*" & Listall.Columns(sort).Text
        If Listall.FocusedItem IsNot Nothing Then
            listallindex = Listall.FocusedItem.Index
            listallnum = listallindex + 1
            InvNumber = Val(IvAray0(listallnum).recordnum0)
            Pre = IvAray0(listallnum).IPre0
        End If

        resetlistall() : Listall.Focus()

    End Sub
    Private Sub Listall_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Listall.MouseEnter
        If rf = 1 And Utilfile0.windowsXP0 = "1" Then Listall.Refresh() : rf = 0
        If listPanel.Enabled = True Then Listall.Focus()
        ' Shows the hovered control's Tag as help text through late binding.
        helpbox.Text = sender.tag

    End Sub

    Private Sub texitbut_Click(sender As Object, e As System.EventArgs) Handles texitbut.Click
        ' listreturn 3, 2 or 1 picks the form to reopen and is reset to 0; any other value returns
        ' to invform.
        If listreturn = 3 Then listreturn = 0 : invform.Show() : Me.Hide() : Exit Sub


        If listreturn = 2 Then listreturn = 0 : custForm.Show() : Me.Hide() : Exit Sub

        If listreturn = 1 Then listreturn = 0 : ageForm.Show() : Me.Hide() : ageForm.refreshBut_Click(Nothing, Nothing) : Exit Sub
        invform.Show() : Me.Hide()
    End Sub
    ''' <summary>
    ''' Cycles window sizes. For example, at the standard size with Maxheight0 "1" and MaxList0 "0",
    ''' the first press gives full height, the next maximizes, and the next restores a centred
    ''' standard window.
    ''' </summary>
    Private Sub tmaxbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmaxbut.Click
        Listall.Focus()
        If Me.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Normal
            Me.Top = topp
            Me.Height = Ht
            Me.Width = wt
            Me.Left = Screen.FromControl(Me).WorkingArea.Left + (Screen.FromControl(Me).WorkingArea.Size.Width - Me.Width) / 2
            Exit Sub
        End If

        ' A two-pixel tolerance treats a window slightly smaller than standard as shrunk, and it
        ' is restored to the standard size.
        If Me.Height < Ht - 2 Or Me.Width < wt - 2 Then
            Me.Top = topp
            Me.Height = Ht
            Me.Width = wt

        Else
            ' A window taller than standard, or any screen under 780 high, goes straight to
            ' maximized.
            If (Me.Height > Ht + 1 And Me.WindowState <> FormWindowState.Maximized) Or Hgt < 780 Then
                Me.WindowState = FormWindowState.Maximized
            Else
                If Val(pinSetup0.Maxheight0) > 0 And Val(pinSetup0.MaxList0) = 0 Then
                    Me.Top = 5
                    Me.Height = Hgt - 20
                    Me.Width = wt
                Else
                    Me.WindowState = FormWindowState.Maximized
                End If

            End If

        End If
    End Sub

    Private Sub exitbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles exitbut.Click
        ' The sender is not used by texitbut_Click, so 0 is passed.
        texitbut_Click(0, e)
    End Sub

    Private Sub nottagbut_Click(sender As Object, e As System.EventArgs) Handles nottagbut.Click
        NotPaidLabel.BackColor = Color.Lavender
        PaidLabel.BackColor = Color.Lavender
        totLabel.BackColor = Color.Lavender
        NotPaidLabel.Text = Format(listNPaid, "currency")
        PaidLabel.Text = Format(listpaid, "currency")
        totLabel.Text = Format(listtot, "currency")
        Listall.Focus()
    End Sub

    ''' <summary>
    ''' Sums only the selected rows. Paid rows count their full total as paid; others add PartPaid0
    ''' to paid and the remainder to not paid. For example, a paid 100 plus a 200 with 50 part paid
    ''' gives 300 total, 150 paid and 150 not paid.
    ''' </summary>
    Private Sub taggedbut_Click(sender As Object, e As System.EventArgs) Handles taggedbut.Click
        NotPaidLabel.BackColor = Color.Yellow
        PaidLabel.BackColor = Color.Yellow
        totLabel.BackColor = Color.Yellow
        I = 0 : sublisttot = 0 : sublistNPaid = 0 : sublistpaid = 0
        For Each I In Listall.SelectedIndices()
            sublisttot = sublisttot + CDec(Val(IvAray0(I + 1).invTotal0))
            If IvAray0(I + 1).Stat0 = "P" Then
                sublistpaid = sublistpaid + CDec(Val(IvAray0(I + 1).invTotal0))
            Else
                sublistpaid = sublistpaid + CDec(Val(IvAray0(I + 1).PartPaid0))
                sublistNPaid = sublistNPaid + CDec(Val(IvAray0(I + 1).invTotal0) - Val(IvAray0(I + 1).PartPaid0))
            End If

        Next I
        NotPaidLabel.Text = Format(sublistNPaid, "currency")
        PaidLabel.Text = Format(sublistpaid, "currency")
        totLabel.Text = Format(sublisttot, "currency")

        Listall.Focus()
    End Sub

    Private Sub Listall_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Listall.Click
        ' Any click reverts to whole-list totals, so selection subtotals last only until the next
        ' click.
        PriEmlPanel.Visible = False
        nottagbut_Click(0, e)
    End Sub

    Private Sub Listall_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles Listall.DoubleClick
        nottagbut_Click(0, e)

        ' Opening needs exactly one selected row and an enabled list panel.
        If Listall.SelectedIndices.Count >= 2 OrElse listPanel.Enabled = False Then Exit Sub

        showbut_Click(0, e)

    End Sub
    Private Sub Listall_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Listall.KeyDown
        nottagbut_Click(0, e)
        ' Every key first restores whole-list totals; Enter opens the focused record.
        If e.KeyData = Keys.Enter AndAlso listPanel.Enabled = True Then showbut_Click(0, e)

        ' Arrow keys clear the typed search so that the next character starts a new match.
        If e.KeyData = Keys.Up Then keysfind = "" : Exit Sub
        If e.KeyData = Keys.Down Then keysfind = "" : Exit Sub
        Timer1.Enabled = False
    End Sub
    ''' <summary>
    ''' Type-ahead search. It first switches sorting to column 1, keeping the focused record, so
    ''' matches follow the numbered column order.
    ''' </summary>
    Private Sub listall_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Listall.KeyPress
retryFind:
        ' Control and non-ASCII characters end the search and clear the typed text.
        If Asc(e.KeyChar) < 32 Or Asc(e.KeyChar) > 126 Then keysfind = "" : Exit Sub

        If sort <> 1 AndAlso Listall.FocusedItem IsNot Nothing Then
            Listall.Columns(sort).Text = Mid(Listall.Columns(sort).Text, 2, Len(Listall.Columns(sort).Text) - 1)
            sort = 1
            Listall.Columns(sort).Text = "*" & Listall.Columns(sort).Text
            listallindex = Listall.FocusedItem.Index
            listallnum = listallindex + 1
            InvNumber = Val(IvAray0(listallnum).recordnum0)
            Pre = IvAray0(listallnum).IPre0
            resetlistall()
            Listall.Focus()
        End If
        keysfind = keysfind & e.KeyChar

        For I = 1 To IvArayEndi
            ' Finds the first entry whose stored IPre0 and recordnum0, compared without regard to
            ' case, begin with the typed text.
            If Mid(UCase(IvAray0(I).IPre0 & IvAray0(I).recordnum0), 1, Len(keysfind)) = UCase(keysfind) Then listallnum = I : repeat = 0 : Exit For

        Next I

        If I = IvArayEndi + 1 Then
            If repeat = 1 Then keysfind = "" : Beep() : repeat = 0 : Exit Sub
            Beep()
            keysfind = ""
            repeat = 1
            GoTo retryFind
        End If
        e.KeyChar = Chr(0)

        listallindex = listallnum - 1
        Listall.MultiSelect = False
        Listall.Items(listallindex).Focused = True
        Listall.Items(listallindex).Selected = True
        Listall.EnsureVisible(listallindex)
        Listall.Focus()
        Listall.MultiSelect = True

    End Sub

    Private Sub findBut_Click(sender As Object, e As System.EventArgs)

    End Sub

    Private Sub Tminbut_Click(sender As Object, e As System.EventArgs) Handles Tminbut.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' Shared hover handler that puts each control's Tag into helpbox.
    ''' </summary>
    Private Sub exitbut_MouseEnter(sender As Object, e As System.EventArgs) Handles PayBut.MouseEnter, salesbut.MouseEnter, cashbut.MouseEnter, printBut.MouseEnter, OneActBut.MouseEnter, showbut.MouseEnter, exitbut.MouseEnter, taggedbut.MouseEnter, nottagbut.MouseEnter, tmaxbut.MouseEnter, texitbut.MouseEnter, Tminbut.MouseEnter, helpbox.MouseEnter, helpBut.MouseEnter, findBox.MouseEnter, ExitListSetupBut.MouseEnter, bookBox.MouseEnter, AllActBut.MouseEnter, OkAllBut.MouseEnter, Ok20But.MouseEnter, OkTopBut.MouseEnter, PHBox.MouseEnter, Mobbox.MouseEnter, copyIvBut.MouseEnter, newIvBut.MouseEnter, Button2.MouseEnter, Button3.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    Private Sub printBut_Click(sender As Object, e As System.EventArgs) Handles printBut.Click
        Listall.Select()
        If Listall.Items.Count = 0 Then MsgBox("No Items In List ") : Exit Sub
        CNT = 0
        If Listall.SelectedIndices.Count > 1 Then
            CNT = MsgBox("Press YES to print Selected Items Only" & Chr(13) & "Press NO to print All items.", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "More than one Item was selected")
            ' CNT keeps 6, the Yes result, only when selected items are chosen and is otherwise 0;
            ' with one or no row selected, it stays 0 without asking.
            If CNT <> 6 Then CNT = 0
            taggedbut_Click(0, e)
        End If
        doctype = 4
        copys = 1
        printtype()
        Me.Activate()
        Me.BringToFront()

    End Sub

End Class
