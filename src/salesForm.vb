' Lists the sales-history lines of the selected invoices in a virtual ListView, shows their
' totals, profit and average gross-profit percentage, and prints or exports that list. Each time
' the form is shown, salesForm_VisibleChanged copies rows from the shared plist0 array into temp0
' through the chosen filter: all lines, non-part lines, part lines, or part lines collated by file
' and part number. While copying it adds up SlistTot, SlistProf and SlistGP. resetlistall then
' sorts temp0 and sets the list size, and Listall_RetrieveVirtualItem draws each row from temp0
' when the list asks for it. Totals for the selected rows go into the subSlist fields, which
' printing reuses when only selected rows are printed. Printing and export both call printlist
' page by page through the shared J and pageNum counters, which are reset before each job.
Imports RareFind.DigitalDocumentCreation

Public Class salesForm
    ''' <summary>
    ''' Index of the column temp0 is sorted on. That column's header carries a leading "*", which is
    ''' stripped and moved whenever the sort changes.
    ''' </summary>
    Dim sort As Integer
    Dim taglink As String
    Dim listage As String
    ''' <summary>
    ''' bin0 value of the row to select again after resetlistall re-sorts temp0.
    ''' </summary>
    Dim recnum As Integer
    ''' <summary>
    ''' Type-ahead retry flag: 1 means the buffer was already cleared once for the current
    ''' keystroke.
    ''' </summary>
    Dim repeat As Integer
    Dim pag As Integer
    Dim start As Integer
    Dim z As New Color
    ''' <summary>
    ''' Set to 1 when the pointer leaves the list, so the next MouseEnter repaints it once.
    ''' </summary>
    Dim rf As Integer = 0
    ''' <summary>
    ''' Height of the working area of the screen the form is on, read at load.
    ''' </summary>
    Dim Hgt As Integer
    ''' <summary>
    ''' Top position that centres the standard 730-high window vertically.
    ''' </summary>
    Dim topp As Integer
    ''' <summary>
    ''' Standard window size. tmaxbut_Click toggles between it and a near-full-height window.
    ''' </summary>
    Dim wt As Integer = 1024
    Dim Ht As Integer = 730
    ''' <summary>
    ''' Sets the caption and sizes the window: full working height if either maximise setting is
    ''' "1", otherwise the standard centred size.
    ''' </summary>
    Private Sub salesForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = CurDir() & "\" & " Invoices - " & bizName
        listtype = 1
        Hgt = Screen.FromControl(Me).WorkingArea.Size.Height
        ' For example, a working height of 1040 gives (1040 - 730) / 2 = 155. On screens under 780
        ' high the window is pinned at 5 instead.
        topp = (Hgt - Ht) / 2

        If Hgt < 780 Then topp = 5
        If pinSetup0.Maxheight0 = "1" Or pinSetup0.MaxList0 = "1" Then
            Top = 5
            Height = Hgt - 20
            Width = wt
        Else
            Top = topp
            Height = Ht
            Width = wt
        End If
        ' With the scroll-button setting on, the scroll panel starts open and the button that
        ' opens it is hidden.
        If pinSetup0.scrollbut0 = "1" Then scrollPanel.Visible = True : openSBarBut.Visible = False
    End Sub
    ''' <summary>
    ''' Rebuilds temp0 and the totals from plist0 for the current filter, then refreshes the list.
    ''' allOpt_Click also calls it directly after any filter option changes.
    ''' </summary>
    Private Sub salesForm_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        On Error Resume Next

        ' The event also fires when the form hides, and nothing needs to be rebuilt then.
        If Visible = False Then Exit Sub
        Refresh()
        listPanel.Enabled = False
        totalPanel.Visible = True
        ' temp0 is sized so that every plist0 index from 1 to saleslistendi fits, since no filter
        ' yields more rows than that.
        ReDim temp0(saleslistendi + 2)
        ' The option tests run in order, so a checked collate box overrides the radio choice and
        ' sets listtype 4.
        If allOpt.Checked = True Then listtype = 1
        If OtherOpt.Checked = True Then listtype = 2
        If PartsOpt.Checked = True Then listtype = 3
        If CollateCk.Checked = True Then
            SLoadingLabel.Visible = True
            SLoadingLabel.Refresh()
            Cursor = Cursors.WaitCursor
            listtype = 4
            ' Collating merges only adjacent rows with equal file name and part number, so plist0
            ' is sorted first by ArraySort with key 1.
            If saleslistendi > 1 Then ArraySort(plist0, 1, 1, saleslistendi)
            SLoadingLabel.Visible = False
            SLoadingLabel.Refresh()
            Cursor = Cursors.Default
        End If
        ' Columns 6 and 7 get their invoice and date captions back here, because collate mode
        ' renames them. The "*" is kept when either one is the sort column.
        If sort = 6 Then
            saleslist.Columns.Item(6).Text = "*Invoice"
        Else
            saleslist.Columns.Item(6).Text = " Invoice"
        End If
        If sort = 7 Then
            saleslist.Columns.Item(7).Text = "*  Date  "
        Else
            saleslist.Columns.Item(7).Text = "   Date  "
        End If
        LoadIvbut.Enabled = True
        ' Each case resets the totals and fills temp0 from index 1. tempENDI ends as the row count
        ' shown in countLabel.
        Select Case listtype
            Case 1
                toplabel.Text = "Sales History items in Selected Invoices"
                tempENDI = 0
                SlistTot = 0
                SlistProf = 0
                SlistGP = 0
                subSlistTot = 0
                subSlistProf = 0
                subSlistGP = 0
                ' Counts only rows with a non-zero pre-tax price, so SlistGP becomes a plain mean
                ' of per-row percentages rather than one weighted by sales.
                Dim c As Integer = 0
                For I = 1 To saleslistendi
                    tempENDI = tempENDI + 1
                    temp0(tempENDI) = plist0(I)
                    ' A row with a price but no quantity counts as quantity 1. For example, Sell0
                    ' 50 with an empty Qty0 adds 50 to the total.
                    If Val(temp0(tempENDI).Qty0) = 0 And Val(temp0(tempENDI).Sell0) <> 0 Then temp0(tempENDI).Qty0 = "1 "
                    SlistTot = SlistTot + Val(temp0(tempENDI).Sell0) * Val(temp0(tempENDI).Qty0)
                    ' GetTaxF's result is taken as the tax inside Sell0, so subtot is the unit
                    ' price before tax.
                    tax = GetTaxF(Val(temp0(tempENDI).cost0), Val(temp0(tempENDI).Sell0), Val(temp0(tempENDI).tax0), Val(temp0(tempENDI).TaxBeforMarkup0))
                    subtot = Val(temp0(tempENDI).Sell0) - tax
                    If subtot <> 0 Then
                        SlistProf = SlistProf + (subtot - Val(temp0(tempENDI).cost0)) * Val(temp0(tempENDI).Qty0)
                        ' Example: Sell0 110, tax 10 and cost 60 give subtot 100, unit profit 40
                        ' and GP 40%. With quantity 3, SlistProf grows by 120.
                        SlistGP = SlistGP + ((subtot - Val(temp0(tempENDI).cost0)) / subtot) * 100
                        c = c + 1
                    End If
                Next

                If c <> 0 Then SlistGP = SlistGP / c
                resetlistall()
                listPanel.Enabled = True
            Case 2
                tempENDI = 0
                SlistTot = 0
                SlistProf = 0
                SlistGP = 0
                subSlistTot = 0
                subSlistProf = 0
                subSlistGP = 0
                Dim c As Integer = 0
                For I = 1 To saleslistendi
                    ' Non-part lines are those with a blank FileName0.
                    If Trim(plist0(I).FileName0) = "" Then
                        tempENDI = tempENDI + 1
                        temp0(tempENDI) = plist0(I)
                        If Val(temp0(tempENDI).Qty0) = 0 And Val(temp0(tempENDI).Sell0) <> 0 Then temp0(tempENDI).Qty0 = "1 "
                        SlistTot = SlistTot + Val(temp0(tempENDI).Sell0) * Val(temp0(tempENDI).Qty0)
                        tax = GetTaxF(Val(temp0(tempENDI).cost0), Val(temp0(tempENDI).Sell0), Val(temp0(tempENDI).tax0), Val(temp0(tempENDI).TaxBeforMarkup0))
                        subtot = Val(temp0(tempENDI).Sell0) - tax
                        If subtot <> 0 Then
                            SlistProf = SlistProf + (subtot - Val(temp0(tempENDI).cost0)) * Val(temp0(tempENDI).Qty0)
                            SlistGP = SlistGP + ((subtot - Val(temp0(tempENDI).cost0)) / subtot) * 100
                            c = c + 1
                        End If
                    End If
                Next
                If c <> 0 Then SlistGP = SlistGP / c
                toplabel.Text = "Sales History items Other than Parts in Selected Invoices"
                resetlistall()
                listPanel.Enabled = True
            Case 3
                tempENDI = 0
                SlistTot = 0
                SlistProf = 0
                SlistGP = 0
                subSlistTot = 0
                subSlistProf = 0
                subSlistGP = 0
                Dim c As Integer = 0
                For I = 1 To saleslistendi
                    ' Part lines are those with a non-blank FileName0.
                    If Trim(plist0(I).FileName0) <> "" Then
                        tempENDI = tempENDI + 1
                        temp0(tempENDI) = plist0(I)
                        If Val(temp0(tempENDI).Qty0) = 0 And Val(temp0(tempENDI).Sell0) <> 0 Then temp0(tempENDI).Qty0 = "1 "
                        SlistTot = SlistTot + Val(temp0(tempENDI).Sell0) * Val(temp0(tempENDI).Qty0)
                        tax = GetTaxF(Val(temp0(tempENDI).cost0), Val(temp0(tempENDI).Sell0), Val(temp0(tempENDI).tax0), Val(temp0(tempENDI).TaxBeforMarkup0))
                        subtot = Val(temp0(tempENDI).Sell0) - tax
                        If subtot <> 0 Then
                            SlistProf = SlistProf + (subtot - Val(temp0(tempENDI).cost0)) * Val(temp0(tempENDI).Qty0)
                            SlistGP = SlistGP + ((subtot - Val(temp0(tempENDI).cost0)) / subtot) * 100
                            c = c + 1
                        End If
                    End If
                Next
                If c <> 0 Then SlistGP = SlistGP / c
                toplabel.Text = "Sales History Stock Parts in Selected Invoices"
                resetlistall()
                listPanel.Enabled = True
            Case 4
                ' Collated rows hold no invoice number, so loading an invoice is turned off here
                ' and blocked again in LoadIvbut_Click.
                LoadIvbut.Enabled = False
                ' Strips the "*" from the current sort header before the sort is forced to column
                ' 1. The captions of columns 6 and 7 are then replaced with the profit headings.
                saleslist.Columns.Item(sort).Text = Mid(saleslist.Columns.Item(sort).Text, 2, Len(saleslist.Columns.Item(sort).Text) - 1)
                sort = 1
                saleslist.Columns.Item(6).Text = "G.Profit%"
                saleslist.Columns.Item(7).Text = "Profit$  "
                saleslist.Columns.Item(1).Text = "*" & saleslist.Columns.Item(sort).Text
                tempENDI = 0
                SlistTot = 0
                SlistProf = 0
                SlistGP = 0
                subSlistTot = 0
                subSlistProf = 0
                subSlistGP = 0
                ' gg counts the rows that go into the GP average. hh and jj hold the file name and
                ' part number of the group being built, and nn, nc, nz and nt are that group's
                ' running sell, cost, tax and quantity totals.
                Dim gg As Integer = 0
                Dim hh As String = ""
                Dim jj As String = ""
                Dim nn, nc, nz, nt As Decimal
                For I = 1 To saleslistendi
                    If Trim(plist0(I).FileName0) <> "" Then
                        ' A change in file name or part number starts a new temp0 row. Matching
                        ' rows merge into the last one, which only works because plist0 was sorted
                        ' above.
                        If Trim(plist0(I).FileName0) <> hh Or Trim(plist0(I).partnum0) <> jj Then
                            hh = Trim(plist0(I).FileName0)
                            jj = Trim(plist0(I).partnum0)
                            tempENDI = tempENDI + 1
                            temp0(tempENDI) = plist0(I)
                            ' In this branch the quantity default is written to the plist0 entry
                            ' itself, and all the following reads use plist0.
                            If Val(plist0(I).Qty0) = 0 And Val(plist0(I).Sell0) <> 0 Then plist0(I).Qty0 = "1 "
                            nn = Val(plist0(I).Sell0) * Val(plist0(I).Qty0)
                            nc = Val(plist0(I).cost0) * Val(plist0(I).Qty0)
                            tax = GetTaxF(Val(plist0(I).cost0), Val(plist0(I).Sell0), Val(plist0(I).tax0), Val(plist0(I).TaxBeforMarkup0))
                            nz = tax * Val(plist0(I).Qty0)
                            nt = Val(plist0(I).Qty0)
                            SlistTot = SlistTot + Val(plist0(I).Sell0) * Val(plist0(I).Qty0)
                            subtot = Val(plist0(I).Sell0) - tax
                            If subtot <> 0 Then
                                SlistProf = SlistProf + (subtot - Val(plist0(I).cost0)) * Val(plist0(I).Qty0)
                                SlistGP = SlistGP + ((subtot - Val(plist0(I).cost0)) / subtot) * 100
                                gg = gg + 1
                            End If

                            If subtot <> 0 Then
                                ' linkQty0 and Retail0 are reused in collate mode to hold the
                                ' row's GP% and profit amount, which the list and the printout
                                ' show in the renamed columns.
                                temp0(tempENDI).linkQty0 = Format(((subtot - Val(plist0(I).cost0)) / subtot) * 100, "0.00")
                            Else
                                temp0(tempENDI).linkQty0 = "0"
                            End If
                            temp0(tempENDI).Retail0 = ((subtot - Val(plist0(I).cost0)) * Val(plist0(I).Qty0)).ToString
                            ' spare0 becomes " " so the GP column drawn from spare0 & linkQty0
                            ' starts with a space.
                            temp0(tempENDI).spare0 = " "
                        Else
                            ' A continuing group adds this line to the group sums and rewrites the
                            ' group's row as quantity-weighted averages.
                            If Val(plist0(I).Qty0) = 0 And Val(plist0(I).Sell0) <> 0 Then plist0(I).Qty0 = "1 "
                            nn += Val(plist0(I).Sell0) * Val(plist0(I).Qty0)
                            nc += Val(plist0(I).cost0) * Val(plist0(I).Qty0)
                            tax = GetTaxF(Val(plist0(I).cost0), Val(plist0(I).Sell0), Val(plist0(I).tax0), Val(plist0(I).TaxBeforMarkup0))
                            nz += tax * Val(plist0(I).Qty0)
                            nt += Val(plist0(I).Qty0)

                            ' Example: lines of 110 × 1 and 99 × 2 give nn 308 and nt 3, so the
                            ' row's Sell0 is 102.67.
                            If nt <> 0 Then
                                temp0(tempENDI).Sell0 = (nn / (nt)).ToString
                                temp0(tempENDI).cost0 = (nc / (nt)).ToString
                                tot = (nz / (nt))
                                ' Stores tax as a percentage of the pre-tax price. Taxes of 10 and
                                ' 9 per unit give nz 28, tot 9.33, and 9.33 / (102.67 - 9.33) ×
                                ' 100 = 10.
                                temp0(tempENDI).tax0 = Format((tot / ((nn / nt) - tot)) * 100, "0.##")
                                temp0(tempENDI).Qty0 = nt.ToString
                            End If

                            ' The list totals still add each raw line, so they match the
                            ' uncollated figures for the same parts.
                            SlistTot = SlistTot + Val(plist0(I).Sell0) * Val(plist0(I).Qty0)

                            subtot = Val(plist0(I).Sell0) - tax
                            If subtot <> 0 Then
                                SlistProf = SlistProf + (subtot - Val(plist0(I).cost0)) * Val(plist0(I).Qty0)
                                SlistGP = SlistGP + ((subtot - Val(plist0(I).cost0)) / subtot) * 100
                                gg = gg + 1
                            End If

                            ' Group profit is recomputed from the sums: pre-tax revenue nn - nz
                            ' minus group cost nc.
                            subtot = nn - nz
                            If subtot <> 0 Then
                                temp0(tempENDI).linkQty0 = Format(((subtot - nc) / subtot) * 100, "0.00")
                            End If
                            temp0(tempENDI).Retail0 = (subtot - nc).ToString
                            temp0(tempENDI).spare0 = " "
                        End If
                    End If
                Next
                ' Averages over every contributing line, not over the collated rows.
                If gg <> 0 Then SlistGP = SlistGP / gg
                toplabel.Text = "Collated Sales History Stock Parts in Selected Invoices"
                resetlistall()
                listPanel.Enabled = True
        End Select
        countLabel.Text = tempENDI.ToString
        saleslist.Focus()
    End Sub
    ''' <summary>
    ''' Sorts temp0 on the current column, sizes the virtual list, selects the row whose bin0 equals
    ''' recnum (or else row Slistnum), and shows the full-list totals. With On Error Resume Next, a
    ''' failing statement, such as selecting a row in an empty list, is skipped.
    ''' </summary>
    Sub resetlistall()
        On Error Resume Next
        SLoadingLabel.Visible = True
        SLoadingLabel.Refresh()
        Cursor = Cursors.WaitCursor
        ' Falls back to the first row when the remembered position is unset or past the end of a
        ' shorter list.
        If Slistnum = 0 Or Slistnum > tempENDI Then Slistnum = 1
        saleslist.BeginUpdate()
        If tempENDI > 1 Then ArraySort(temp0, sort, 1, tempENDI)

        ' Sorting moves rows, so the row to select is found again by its bin0 value and not by its
        ' old position.
        For I = 1 To tempENDI
            If recnum = Val(temp0(I).bin0) Then
                Slistnum = I : Exit For
            End If
        Next

        saleslist.VirtualListSize = tempENDI
        Slistindex = Slistnum - 1
        saleslist.MultiSelect = False
        saleslist.Items(Slistindex).Focused = True
        saleslist.Items(Slistindex).Selected = True
        saleslist.EnsureVisible(Slistindex)
        saleslist.Focus()
        saleslist.MultiSelect = True
        profLabel.Text = Format(SlistProf, "currency")
        GpLabel.Text = Format(SlistGP, "0.00")
        totLabel.Text = Format(SlistTot, "currency")
        saleslist.EndUpdate()
        SLoadingLabel.Visible = False
        ' Resets the total labels to the lavender full-list view, dropping any tagged subtotals.
        nottagbut_Click(Nothing, Nothing)
        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Builds a list row on demand. ItemIndex starts at 0 and temp0 starts at 1, hence the + 1.
    ''' </summary>
    Private Sub Listall_RetrieveVirtualItem(ByVal sender As Object, ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles saleslist.RetrieveVirtualItem
        e.Item = New ListViewItem(Val(temp0(e.ItemIndex + 1).bin0).ToString)
        ' Rows alternate colours: even 1-based rows are white and odd rows are light green.
        If (e.ItemIndex + 1) Mod 2 = 0 Then
            e.Item.BackColor = Color.FromArgb(255, 255, 255)
        Else
            e.Item.BackColor = Color.FromArgb(243, 255, 233)
        End If
        ' Part rows show the part number and name in separate columns. Other rows leave the part
        ' column blank and join both fields into the description.
        If Trim(temp0(e.ItemIndex + 1).FileName0) <> "" Then
            e.Item.SubItems.Add(Trim(temp0(e.ItemIndex + 1).partnum0))
            e.Item.SubItems.Add(Trim(temp0(e.ItemIndex + 1).partname0))
        Else
            e.Item.SubItems.Add(" ")
            e.Item.SubItems.Add(Trim(temp0(e.ItemIndex + 1).partnum0 & temp0(e.ItemIndex + 1).partname0))
        End If
        e.Item.SubItems.Add(Format(Val(temp0(e.ItemIndex + 1).Sell0), "currency"))

        e.Item.SubItems.Add(Trim(temp0(e.ItemIndex + 1).Qty0))
        e.Item.SubItems.Add(Format(Val(temp0(e.ItemIndex + 1).Sell0) * Val(temp0(e.ItemIndex + 1).Qty0), "currency"))
        ' Outside collate mode this shows the invoice prefix followed by the invoice number. In
        ' collate mode it shows a space followed by the GP%.
        e.Item.SubItems.Add(temp0(e.ItemIndex + 1).spare0 & Val(temp0(e.ItemIndex + 1).linkQty0).ToString)
        If listtype = 4 Then
            e.Item.SubItems.Add(Format(Val(temp0(e.ItemIndex + 1).Retail0), "c"))
        Else
            ' Reorders Retail0 into the date column as characters 7-8, 5-6, then 1-4, joined by
            ' dashes. For example, "ABCDEFGH" is shown as "GH-EF-ABCD".
            e.Item.SubItems.Add(Mid(temp0(e.ItemIndex + 1).Retail0, 7, 2) & "-" & Mid(temp0(e.ItemIndex + 1).Retail0, 5, 2) & "-" & Mid(temp0(e.ItemIndex + 1).Retail0, 1, 4))
        End If
    End Sub
    ''' <summary>
    ''' Moves the "*" marker to the clicked column and re-sorts on it, keeping the focused row
    ''' selected through recnum.
    ''' </summary>
    Private Sub List_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles saleslist.ColumnClick
        If saleslist.Items.Count = 0 Then Exit Sub
        saleslist.Columns.Item(sort).Text = Mid(saleslist.Columns.Item(sort).Text, 2, Len(saleslist.Columns.Item(sort).Text) - 1)
        'give the new sort column name the current sort character appended to the left of it
        sort = e.Column
        saleslist.Columns.Item(sort).Text = "*" & saleslist.Columns.Item(sort).Text
        Slistindex = saleslist.FocusedItem.Index
        Slistnum = Slistindex + 1
        ' Stores the focused row's bin0 before sorting so resetlistall can find and select that
        ' row again afterwards.
        recnum = Val(temp0(Slistnum).bin0)
        resetlistall()
        saleslist.Focus()
    End Sub
    ''' <summary>
    ''' When rf is set and the windowsXP0 setting is "1", the list is repainted once on re-entry.
    ''' Either way the control's Tag text goes to the help box.
    ''' </summary>
    Private Sub List_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles saleslist.MouseEnter
        If rf = 1 And Utilfile0.windowsXP0 = "1" Then
            saleslist.Refresh()
            rf = 0
        End If
        saleslist.Focus()
        helpbox.Text = sender.tag
    End Sub
    ''' <summary>
    ''' Returns to listForm. Escape and exitbut also reach this handler.
    ''' </summary>
    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texitbut.Click
        listForm.Show()
        Me.Hide()
    End Sub
    ''' <summary>
    ''' If the window is smaller than standard in either direction, it goes back to the standard
    ''' size, centred. A taller window returns to standard height. Otherwise it grows to the working
    ''' height.
    ''' </summary>
    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmaxbut.Click
        saleslist.Focus()
        If Me.Height < Ht - 2 Or Me.Width < wt - 2 Then
            Top = topp
            Height = Ht
            Width = wt
            Left = Screen.FromControl(Me).WorkingArea.Left + CInt((Screen.FromControl(Me).WorkingArea.Size.Width - Width) / 2)
        Else
            If Me.Height > Ht + 5 Then
                Top = topp
                Height = Ht
                Width = wt
            Else
                Top = 5
                ' Working height less 20, but never below 730. For example, a working height of
                ' 1040 gives 1020.
                If Hgt - 20 < Ht Then Height = Ht Else Height = (Hgt - 20)
                Width = wt
            End If
        End If
    End Sub
    Private Sub exitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitbut.Click
        texitbut_Click(0, e)
    End Sub
    ''' <summary>
    ''' Shows the full-list totals on a lavender background. Clicks and key presses in the list call
    ''' it, so tagged subtotals are dropped as soon as the list is used.
    ''' </summary>
    Private Sub nottagbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nottagbut.Click
        profLabel.BackColor = Color.Lavender
        GpLabel.BackColor = Color.Lavender
        totLabel.BackColor = Color.Lavender
        profLabel.Text = Format(SlistProf, "currency")
        GpLabel.Text = Format(SlistGP, "0.00")
        totLabel.Text = Format(SlistTot, "currency")
        saleslist.Focus()
    End Sub
    ''' <summary>
    ''' Totals only the selected rows, shown on yellow, using the same tax, profit and GP rules as
    ''' the full list.
    ''' </summary>
    Private Sub taggedbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles taggedbut.Click
        profLabel.BackColor = Color.Yellow
        GpLabel.BackColor = Color.Yellow
        totLabel.BackColor = Color.Yellow
        I = 0
        subSlistTot = 0
        subSlistGP = 0
        subSlistProf = 0
        Dim c As Integer = 0
        ' SelectedIndices are 0-based, so each one is shifted by 1 to index temp0.
        For Each I In Me.saleslist.SelectedIndices
            subSlistTot = subSlistTot + CDec(Val(temp0(I + 1).Sell0) * Val(temp0(I + 1).Qty0))
            tax = GetTaxF(Val(temp0(I + 1).cost0), Val(temp0(I + 1).Sell0), Val(temp0(I + 1).tax0), Val(temp0(I + 1).TaxBeforMarkup0))
            subtot = CDec(Val(temp0(I + 1).Sell0)) - tax
            If subtot <> 0 Then
                subSlistProf = subSlistProf + (subtot - CDec(Val(temp0(I + 1).cost0))) * CDec(Val(temp0(I + 1).Qty0))
                subSlistGP = subSlistGP + ((subtot - CDec(Val(temp0(I + 1).cost0))) / subtot) * 100
                c = c + 1
            End If
        Next
        ' The tagged GP average divides by the selected lines whose price before tax is not 0.
        If c <> 0 Then subSlistGP = subSlistGP / c
        profLabel.Text = Format(subSlistProf, "currency")
        GpLabel.Text = Format(subSlistGP, "0.00")
        totLabel.Text = Format(subSlistTot, "currency")
        saleslist.Focus()
    End Sub
    Private Sub Listall_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles saleslist.Click
        nottagbut_Click(0, e)
    End Sub
    Private Sub Listall_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles saleslist.DoubleClick
        nottagbut_Click(0, e)
        LoadIvbut_Click(0, e)
    End Sub
    ''' <summary>
    ''' Every key restores the full totals. Enter opens the invoice. Up and Down clear the
    ''' type-ahead buffer so the next search starts fresh.
    ''' </summary>
    Private Sub List_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles saleslist.KeyDown
        nottagbut_Click(0, e)
        If e.KeyData = Keys.Enter Then LoadIvbut_Click(0, e)
        If e.KeyData = Keys.Up Then
            keysfind = ""
            Exit Sub
        End If
        If e.KeyData = Keys.Down Then
            keysfind = ""
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Type-ahead search: printable keys build a buffer that is matched, ignoring case, against the
    ''' start of each partnum0, and the first match is selected.
    ''' </summary>
    Private Sub saleslist_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles saleslist.KeyPress
        Do
            ' A control or non-ASCII key clears the buffer and leaves the list to handle the key.
            If Asc(e.KeyChar) < 32 Or Asc(e.KeyChar) > 126 Then
                keysfind = ""
                Exit Sub
            End If
            keysfind += e.KeyChar

            For I = 1 To tempENDI
                If Mid(UCase(temp0(I).partnum0), 1, Len(keysfind)) = UCase(keysfind) Then
                    Slistnum = I : repeat = 0 : Exit For
                End If
            Next
            If I <> tempENDI + 1 Then Exit Do
            ' On a miss the buffer is cleared and the loop runs once more, so that only the new
            ' key is searched. For example, "ABC" with no match retries "C". A second miss beeps
            ' and gives up.
            If repeat = 1 Then
                keysfind = ""
                Beep()
                repeat = 0
                Exit Sub
            End If
            Beep()
            keysfind = ""
            repeat = 1
        Loop

        ' Clearing KeyChar keeps the ListView from running its own search after this one.
        e.KeyChar = Chr(0)
        Slistindex = Slistnum - 1
        saleslist.MultiSelect = False
        saleslist.Items(Slistindex).Focused = True
        saleslist.Items(Slistindex).Selected = True
        saleslist.EnsureVisible(Slistindex)
        saleslist.Focus()
        saleslist.MultiSelect = True
    End Sub
    ''' <summary>
    ''' Opens the invoice of the single focused row in InvTopForm. The prefix comes from spare0 and
    ''' the number from linkQty0.
    ''' </summary>
    Private Sub LoadIvbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadIvbut.Click
        saleslist.Select()
        ' In collate mode those fields hold " " and a GP%, not an invoice reference, so loading is
        ' refused.
        If listtype = 4 Then MsgBox("Can not show Invoice in Collate mode ", MsgBoxStyle.Critical, "Can Not Show ") : Exit Sub
        If saleslist.Items.Count = 0 Then MsgBox("No Items In List ", MsgBoxStyle.Critical, "Can Not Show ") : Exit Sub
        If saleslist.SelectedIndices.Count = 0 Then MsgBox("A Reccord Was Not Selected", MsgBoxStyle.Critical, "Can Not Show ") : Exit Sub
        If saleslist.SelectedIndices.Count > 1 Then MsgBox("More then one Item was Highlighted please reselect!", MsgBoxStyle.Critical, "Can Not Show ") : Exit Sub

        Slistindex = saleslist.FocusedItem.Index
        Slistnum = Slistindex + 1
        recnum = Val(temp0(Slistnum).bin0)
        InvNumber = Val(temp0(Slistnum).linkQty0)
        Pre = temp0(Slistnum).spare0
        loadInvoice(Pre, InvNumber)
        invreturn = 4
        InvTopForm.Show()
        Me.Hide()
        Exit Sub
    End Sub
    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        WindowState = FormWindowState.Minimized
    End Sub
    ''' <summary>
    ''' Puts the hovered control's Tag text in the help box.
    ''' </summary>
    Private Sub exitbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles exitbut.MouseEnter, helpbox.MouseEnter, Tminbut.MouseEnter, texitbut.MouseEnter, LoadIvbut.MouseEnter, helpBut.MouseEnter, _
        printBut.MouseEnter, allOpt.MouseEnter, PartsOpt.MouseEnter, OtherOpt.MouseEnter, CollateCk.MouseEnter,
        quickBut.MouseEnter, NewBut.MouseEnter, tmaxbut.MouseEnter, taggedbut.MouseEnter, nottagbut.MouseEnter
        helpbox.Text = sender.tag
    End Sub
    ''' <summary>
    ''' Prints or exports the list. When several rows are selected, the user chooses between
    ''' printing only those rows (CNT 6, the Yes result) and printing all rows.
    ''' </summary>
    Private Sub printBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printBut.Click
        saleslist.Select()
        If saleslist.Items.Count = 0 Then
            MsgBox("No Items In List ")
            Exit Sub
        End If
        CNT = 0
        If saleslist.SelectedIndices.Count > 1 Then
            CNT = MsgBox("Press YES to print Selected Items Only" & Chr(13) & "Press NO to print All items.", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "More than one Item was selected")
            If CNT <> 6 Then CNT = 0
            ' The selected-row subtotals are computed here so that printlist can print them when
            ' CNT is 6.
            taggedbut_Click(0, e)
        End If
        ' doctype 4 tells PrintPage and the export loop to draw with printlist.
        doctype = 4
        printtype()
        Activate()
        BringToFront()
    End Sub
    ''' <summary>
    ''' Shows utilform and acts on the choice read back through K: 0 cancels, 1 prints, 2 opens
    ''' printer setup and shows the dialog again, 3 exports. For export, the format choice is read
    ''' back through I.
    ''' </summary>
    Sub printtype()
        Do
            ' K and P are cleared before the dialog is shown, so closing it without a choice
            ' cancels.
            K = 0
            P = 0
            utilform.viewbut.Visible = False
            utilform.condPrintbut.Visible = False
            utilform.PrintPanel.Visible = True
            utilform.Width = 239
            utilform.ShowDialog()
            BringToFront()
            If K = 0 Then Exit Sub

            If K = 1 Then
                Cursor = Cursors.WaitCursor
                ' Both print and export scale the stored alignment offsets by the same factor.
                alinex = Val(CompSetup0.LEFTaline0) * 3.935
                aliney = Val(CompSetup0.TOPaline0) * 3.935
                ' Printing starts from row 1 on page 1, and printlist moves J and pageNum forward
                ' from there.
                J = 0
                I = 0
                pageNum = 1
                temptot = 0
                tot = 0
                subtot = 0
                Gtot = 0
                If paperbin IsNot Nothing Then PrintDocument1.DefaultPageSettings.PaperSource = paperbin
                PrintDocument1.Print()
                start = 0
            End If
            If K = 2 Then
                Cursor = Cursors.WaitCursor
                pag = PrinterSetup(PrintDocument1, True, False, System.Drawing.Printing.PaperKind.A4, 1)
                Cursor = Cursors.Default
            Else
                Exit Do
            End If
        Loop
        If K = 3 Then
            I = 0
            utilform.formatPanel.Visible = True
            utilform.Width = 239
            utilform.ShowDialog()
            Activate()
            BringToFront()
            If I = 0 Then Exit Sub
            Dim curpath = CurDir() & "\"
            Cursor = Cursors.WaitCursor
            Dim RareGraphicsExport As New Graphics
            Dim RareGraphicsExport0 As Printing.PrintGraphicsWrapper = New Printing.PrintGraphicsWrapper(RareGraphicsExport)
            RareGraphicsExport.LicenseKey = "YOUR-LICENSE-KEY"
            If I = 1 Then RareGraphicsExport.SelectedFormat = DocumentFormats.Pdf
            If I = 2 Then RareGraphicsExport.SelectedFormat = DocumentFormats.HTML
            If I = 3 Then RareGraphicsExport.SelectedFormat = DocumentFormats.Word
            If I = 4 Then RareGraphicsExport.SelectedFormat = DocumentFormats.Jpeg
            If I = 5 Then RareGraphicsExport.SelectedFormat = DocumentFormats.EXCEL
            RareGraphicsExport.SilentMode = False
            RareGraphicsExport.ShowPropertiesDialog = True

            On Error Resume Next

            ' Errors are ignored while deleting old exports, so an empty folder does not stop the
            ' export. From the next line on, errors go to ExportError.
            If MsgBox("It is recommended to clear all old export files before doing a new Export" & Chr(13) & Chr(13) & "Press Yes to Clear Files", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Export") = MsgBoxResult.Yes Then Kill(NetPath & "documents\computer" & computer & "\*.*")
            On Error GoTo ExportError

            RareGraphicsExport.DOCProperties.Save.FileName = NetPath & "documents\computer" & computer & "\page.DOC"
            RareGraphicsExport.DOCProperties.Save.ViewCreatedFile = False
            RareGraphicsExport.DOCProperties.Save.OpenFolder = True
            RareGraphicsExport.DOCProperties.Save.CreateNewFolder = False

            RareGraphicsExport.HTMLProperties.Save.FileName = NetPath & "documents\computer" & computer & "\page.HTM"
            RareGraphicsExport.HTMLProperties.Save.ViewCreatedFile = False
            RareGraphicsExport.HTMLProperties.Save.OpenFolder = True
            RareGraphicsExport.HTMLProperties.Save.CreateNewFolder = False

            RareGraphicsExport.HTMLProperties.ImageFolder = NetPath & "documents\computer" & computer & "\"
            RareGraphicsExport.HTMLProperties.Pages.AllPagesInSingleFile = False
            RareGraphicsExport.HTMLProperties.Pages.PageEndLines = True
            RareGraphicsExport.HTMLProperties.StyleSheet.SaveStylesInCSSFile = False
            RareGraphicsExport.HTMLProperties.Navigator.ShowNavigator = False

            RareGraphicsExport.ImageProperties.Save.FileName = NetPath & "documents\computer" & computer & "\page.JPG"
            RareGraphicsExport.ImageProperties.Save.ViewCreatedFile = False
            RareGraphicsExport.ImageProperties.Save.OpenFolder = True
            RareGraphicsExport.ImageProperties.Save.CreateNewFolder = False

            RareGraphicsExport.PDFProperties.Save.FileName = NetPath & "documents\computer" & computer & "\Page.PDF"
            RareGraphicsExport.PDFProperties.Save.ViewCreatedFile = False
            RareGraphicsExport.PDFProperties.Save.OpenFolder = True
            RareGraphicsExport.PDFProperties.Save.CreateNewFolder = False

            RareGraphicsExport.ExcelProperties.Save.FileName = NetPath & "documents\computer" & computer & "\page.XLS"
            RareGraphicsExport.ExcelProperties.Save.ViewCreatedFile = False
            RareGraphicsExport.ExcelProperties.Save.OpenFolder = True
            RareGraphicsExport.ExcelProperties.Save.CreateNewFolder = False

            J = 0
            I = 0
            pageNum = 1
            temptot = 0
            tot = 0
            subtot = 0
            Gtot = 0
            alinex = Val(CompSetup0.LEFTaline0) * 3.935
            aliney = Val(CompSetup0.TOPaline0) * 3.935
            ' Export draws pages through the same printlist as printing. printlist sets pageNum to
            ' 0 after the last row, which ends the loop. A larger pageNum means another page must
            ' be opened.
            RareGraphicsExport.BeginDoc()
            RareGraphicsExport.BeginPage()
            ChDir(curpath)
            Do While pageNum <> 0
                If doctype = 4 Then printlist(RareGraphicsExport0)
                If pageNum > 0 Then
                    RareGraphicsExport.EndPage()
                    RareGraphicsExport.BeginPage()
                End If
            Loop
            Focus()
            RareGraphicsExport.EndPage()
            RareGraphicsExport.EndDoc()
        End If
        Cursor = Cursors.Default
        Exit Sub
ExportError:
        Cursor = Cursors.Default
        MsgBox("Error in export " & Str(Err.Number) & " " & Err.Description)
    End Sub
    ''' <summary>
    ''' Draws one page per call. The print job keeps asking for pages until printlist sets pageNum
    ''' to 0.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        On Error Resume Next
        If doctype = 4 Then printlist(e)
        If pageNum = 0 Then e.HasMorePages = False Else e.HasMorePages = True
        Focus()
    End Sub
    ''' <summary>
    ''' Draws the framed title box: the caption centred about x = w + 390, the first HEAD0 line,
    ''' today's long date and the page number. A caption 200 wide starts at 290 when w is 0.
    ''' </summary>
    Sub PrintTopBox(ByVal e As Object, ByVal captions As String, ByVal w As Integer)
        PDrawWidth = 0.5
        PForeColor = Color.Black
        PFillColor = Color.DarkGray
        PrintRectangle(e, w + 25, 10, 720, 48, 0, 5)
        PFontName = Trim(CompSetup0.PrintFont0)
        PFontUnderline = False
        PForeColor = Color.Black
        PFontItalic = False
        PFontSize = 16
        PFontBold = True
        Dim length As Integer = TextWidth(e, captions)
        PrintText(e, captions, w + 390 - (length / 2), 18, True)
        PFontSize = 8
        PFontBold = False
        Dim headtext As String = Trim(HEAD0(1).textdata0)
        PrintText(e, headtext, w + 35, 42, True)
        headtext = Format(Now, "Long Date")
        PrintText(e, headtext, w + 735, 42, False)
        headtext = "PAGE" & Str(pageNum)
        PrintText(e, headtext, w + 35, 11, True)
    End Sub
    ''' <summary>
    ''' Draws one page: column headings, rows from J onward until the page fills or the list ends,
    ''' the column rules, and the totals on the final page.
    ''' </summary>
    Sub printlist(ByVal e As Object)
        Dim tx As String
        ' J is 0 after a reset and is treated as the first row.
        If J = 0 Then J = 1
        On Error GoTo listerr
        Rub = toplabel.Text
        ' The title says "Selected" when only the selected rows are printed.
        If CNT = 6 Then Rub = "Selected " & Rub
        PrintTopBox(e, Rub, 0)
        PFontSize = 10 : PFontBold = True : PFontItalic = True
        Dim ysls As Integer = 70
        tx = "Part/Barcode"
        PrintText(e, tx, 10, ysls, True)
        tx = "Description"
        PrintText(e, tx, 200, ysls, True)
        tx = "Unit Sell+T"
        PrintText(e, tx, 383, ysls, True)
        tx = "Qty Sold"
        PrintText(e, tx, 470, ysls, True)
        tx = "Total+Tax"
        PrintText(e, tx, 550, ysls, True)
        ' Collate mode prints GP% and profit headings in place of invoice and date.
        If CollateCk.Checked = True Then
            tx = "G.Profit%"
            PrintText(e, tx, 623, ysls, True)
            tx = "Profit $"
            PrintText(e, tx, 705, ysls, True)
        Else
            tx = "Invoice"
            PrintText(e, tx, 630, ysls, True)
            tx = "Date"
            PrintText(e, tx, 710, ysls, True)
        End If
        ysls = ysls + 20
        PDrawWidth = 1.5
        PrintLine(e, 0, ysls, 765, ysls)
        PDrawWidth = 1
        PFontName = "Arial"
        PFontSize = 8
        PFontBold = False
        PFontItalic = False
        ysls = ysls + 5
        PFontSize = 8
        ' CNT 6 walks every row but prints only the selected ones. Any other value prints all
        ' rows.
        If CNT <> 6 Then GoTo ccs
alls:   If J > tempENDI Then GoTo om
        If saleslist.Items(J - 1).Selected Then
            PrintListLine(e, ysls, J)
            ' Past y 1050 the page is full. J moves past the printed row here, because this jump
            ' skips the J += 1 below. Rows start at y 95 and step 13, so a page holds 74 rows.
            If ysls > 1050 Then J += 1 : pageNum += 1 : GoTo cont
        End If
        J += 1
        GoTo alls
ccs:
        If J > tempENDI Then GoTo om
        PrintListLine(e, ysls, J)
        J += 1
        If ysls > 1050 Then pageNum += 1 : GoTo cont
        GoTo ccs
' End of list: a closing rule is drawn and pageNum is set to 0 to stop further pages.
om:
        ysls = ysls + 5
        PDrawWidth = 1
        PrintLine(e, 0, ysls, 765, ysls)
        PDrawWidth = 1
        pageNum = 0
' Vertical column rules run from the heading line down to the last printed row.
cont:
        PDrawWidth = 1
        PrintLine(e, 0, 90, 0, ysls)
        PDrawWidth = 0.25
        PrintLine(e, 380, 90, 380, ysls)
        PrintLine(e, 455, 90, 455, ysls)
        PrintLine(e, 535, 90, 535, ysls)
        PrintLine(e, 625, 90, 625, ysls)
        PrintLine(e, 680, 90, 680, ysls)
        PDrawWidth = 1
        PrintLine(e, 765, 90, 765, ysls)
        ' A page that is not the last gets a continuation note and no totals.
        If pageNum > 0 Then
            PDrawWidth = 0.25
            PrintLine(e, 0, ysls, 765, ysls)
            ysls = ysls + 10
            tx = "*** MORE ON NEXT PAGE ***"
            PrintText(e, tx, 5, ysls, True)
            Exit Sub
        End If
        PrintLine(e, 0, ysls, 765, ysls)
        PDrawWidth = 0.25
        ysls = ysls + 10
        PFontBold = True
        ' Selected-only printouts show the selected-row subtotals. Full printouts show the
        ' full-list totals.
        If CNT = 6 Then
            tx = Format(subSlistTot, "currency")
            PrintText(e, tx, 623, ysls, False)
            If CollateCk.Checked = True Then
                tx = Format(subSlistGP, "0.00")
                PrintText(e, tx, 673, ysls, False)
                tx = Format(subSlistProf, "currency")
                PrintText(e, tx, 763, ysls, False)
            End If
        Else
            tx = Format(SlistTot, "currency")
            PrintText(e, tx, 623, ysls, False)
            If CollateCk.Checked = True Then
                tx = Format(SlistGP, "0.00")
                PrintText(e, tx, 673, ysls, False)
                tx = Format(SlistProf, "currency")
                PrintText(e, tx, 763, ysls, False)
            End If
        End If
        PFontBold = False
        Exit Sub
' On error, J is reported and pageNum is set to 0 so that the print or export loop stops.
listerr:
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0
        Exit Sub
    End Sub
    ''' <summary>
    ''' Prints row AC at height T and moves T down 13 for the next row. T is passed by reference so
    ''' printlist sees the new height.
    ''' </summary>
    Private Sub PrintListLine(ByVal e As Object, ByRef T As Integer, ByVal AC As Integer)
        Dim tx As String
        ' Part rows print the part number and wrap the name in a 125-wide box at x 255. Other rows
        ' print the joined number and name.
        If Trim(temp0(AC).FileName0) <> "" Then
            tx = Trim(temp0(AC).partnum0)
            PrintText(e, tx, 7, T, True)
            TextLongprint(e, Trim(temp0(AC).partname0), 255, 125, T, 1, 0, 0)
        Else
            tx = Trim(temp0(AC).partnum0 & temp0(AC).partname0)
            PrintText(e, tx, 7, T, True)
        End If
        tx = Format(Val(temp0(AC).Sell0), "currency")
        PrintText(e, tx, 455, T, False)
        tx = Trim(temp0(AC).Qty0)
        PrintText(e, tx, 532, T, False)
        tx = Format(Val(temp0(AC).Sell0) * Val(temp0(AC).Qty0), "currency")
        PrintText(e, tx, 623, T, False)
        ' The last two columns follow the list view: GP% and profit in collate mode, invoice and
        ' reordered date otherwise.
        If CollateCk.Checked = True Then
            tx = Format(Val(temp0(AC).linkQty0), "0.00")
            PrintText(e, tx, 673, T, False)
            tx = Format(Val(temp0(AC).Retail0), "c")
            PrintText(e, tx, 763, T, False)
        Else
            tx = temp0(AC).spare0 & Val(temp0(AC).linkQty0).ToString
            PrintText(e, tx, 673, T, False)
            tx = Mid(temp0(AC).Retail0, 7, 2) & "-" & Mid(temp0(AC).Retail0, 5, 2) & "-" & Mid(temp0(AC).Retail0, 1, 4)
            PrintText(e, tx, 695, T, True)
        End If
        T = T + 13
    End Sub
    Private Sub List_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles saleslist.MouseDoubleClick
    End Sub
    Private Sub List_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles saleslist.MouseClick
        ' A right click also tries to open the invoice of the focused row.
        If e.Button = Windows.Forms.MouseButtons.Right Then LoadIvbut_Click(" ", e)
    End Sub
    Private Sub helpBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("ivhist.htm")
    End Sub
    ''' <summary>
    ''' Escape leaves the form and F1 opens help. Both keys are suppressed once handled.
    ''' </summary>
    Private Sub listForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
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
    ''' rf is set when the pointer leaves the list and cleared over the totals panel or top label,
    ''' so only some exits lead to a repaint on return.
    ''' </summary>
    Private Sub List_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles saleslist.MouseLeave
        rf = 1
    End Sub
    Private Sub totalPanel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles totalPanel.MouseEnter
        rf = 0
    End Sub
    Private Sub toplabel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles toplabel.MouseEnter
        rf = 0
    End Sub
    Private Sub exitbut_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles exitbut.Enter, helpBut.Enter, Tminbut.Enter, tmaxbut.Enter, texitbut.Enter, LoadIvbut.Enter, taggedbut.Enter, nottagbut.Enter _
        , printBut.Enter, quickBut.Enter, NewBut.Enter
        helpbox.Text = sender.tag
    End Sub
    ''' <summary>
    ''' The total labels also show their Tag text in the help box.
    ''' </summary>
    Private Sub perLabel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles totLabel.MouseEnter, profLabel.MouseEnter, GpLabel.MouseEnter
        helpbox.Text = sender.tag
    End Sub
    ''' <summary>
    ''' Collate is only offered when the parts filter is chosen. Any other filter unchecks it before
    ''' the list is rebuilt through salesForm_VisibleChanged.
    ''' </summary>
    Private Sub allOpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles allOpt.Click, PartsOpt.Click, OtherOpt.Click, CollateCk.Click
        saleslist.Select()
        If PartsOpt.Checked = True Then
            CollateCk.Enabled = True
        Else
            CollateCk.Enabled = False
            If CollateCk.Checked = True Then CollateCk.Checked = False
        End If
        salesForm_VisibleChanged(sender, e)
    End Sub
    ''' <summary>
    ''' Switches to invform. NewBut does the same but first runs invform's add handler.
    ''' </summary>
    Private Sub quickBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles quickBut.Click
        saleslist.Select()
        invform.Show()
        Me.Hide()
    End Sub
    Private Sub NewBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NewBut.Click
        saleslist.Select()
        invform.addbut_Click(sender, e)
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Toggles the scroll-button panel and the button that opens it, so that exactly one of the two
    ''' is visible.
    ''' </summary>
    Private Sub openSBarBut_Click(sender As Object, e As EventArgs) Handles openBut.Click, openSBarBut.Click
        If scrollPanel.Visible = True Then
            scrollPanel.Visible = False
            openSBarBut.Visible = True
        Else
            scrollPanel.Visible = True
            openSBarBut.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' SendKeys goes to the focused control, so the list is focused first to receive Home. PBotBut
    ''' does the same with End.
    ''' </summary>
    Private Sub PTopBut_Click(sender As Object, e As EventArgs) Handles PTopBut.Click
        saleslist.Focus()
        My.Computer.Keyboard.SendKeys("{HOME}", True)
    End Sub
    Private Sub PBotBut_Click(sender As Object, e As EventArgs) Handles PBotBut.Click
        saleslist.Focus()
        My.Computer.Keyboard.SendKeys("{END}", True)
    End Sub
    ''' <summary>
    ''' Each arrow and page button passes its key and the list to keyRepeat on MouseDown.
    ''' </summary>
    Private Sub upBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles upBut.MouseDown
        Dim tmr As Timer
        keyRepeat("{UP}", saleslist, tmr)
    End Sub
    Private Sub DnBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DnBut.MouseDown
        Dim tmr As Timer
        keyRepeat("{DOWN}", saleslist, tmr)
    End Sub
    Private Sub PUpBut_MouseDown(sender As Object, e As EventArgs) Handles PUpBut.MouseDown
        Dim tmr As Timer
        keyRepeat("{PGUP}", saleslist, tmr)
    End Sub
    Private Sub PDnBut_MouseDown(sender As Object, e As EventArgs) Handles PDnBut.MouseDown
        Dim tmr As Timer
        keyRepeat("{PGDN}", saleslist, tmr)
    End Sub
    ''' <summary>
    ''' Releasing any scroll button, or leaving it, clears the shared keyrept flag and gives focus
    ''' back to the list.
    ''' </summary>
    Private Sub upBut_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles upBut.MouseUp, PUpBut.MouseUp, DnBut.MouseUp, PDnBut.MouseUp, LeftBut.MouseUp, RighBut.MouseUp
        keyrept = 0
        saleslist.Focus()
    End Sub
    Private Sub upBut_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles upBut.MouseLeave, PUpBut.MouseLeave, DnBut.MouseLeave, PDnBut.MouseLeave, LeftBut.MouseLeave, RighBut.MouseLeave
        keyrept = 0
        saleslist.Focus()
    End Sub
    Private Sub LeftBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LeftBut.MouseDown
        Dim tmr As Timer
        keyRepeat("{LEFT}", saleslist, tmr)
    End Sub
    Private Sub RighBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RighBut.MouseDown
        Dim tmr As Timer
        keyRepeat("{RIGHT}", saleslist, tmr)
    End Sub

End Class
