' Handles the invoice form's part search and list controls, and adds a chosen stock part to the
' invoice lines. The search checkboxes and list-size buttons resize and relabel the parts list.
' Selecting a row in scan mode sets partrecnum, which AddPartToInv uses. AddPartToInv prompts for
' quantity, price and discount, checks stock, then merges the part into a matching line or writes
' it to the current blank row. Row, Rub, J, qty, sell, tot1 and checkstop are shared fields that
' these handlers read and overwrite in turn.
Imports System.Windows.Forms.ListView
Imports System.Math
Partial Public Class InvTopForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Switches to a fresh search: when no search field is ticked it ticks part number,
    ''' description, catalog and group, then relabels the controls and reloads every part with
    ''' loadAllParts.
    ''' </summary>
    Private Sub FindCk_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FindCk.CheckedChanged

        If FindCk.Checked = True Then
            If partnumCk.Checked = False And descripCk.Checked = False And catalogCk.Checked = False And groupCk.Checked = False And noteCk.Checked = False Then
                ' Only the shown RetailCk_CheckedChanged reads checkstop: a pending 1 makes it
                ' clear the flag and skip one run.
                checkstop = 1
                partnumCk.Checked = True
                checkstop = 1
                descripCk.Checked = True
                checkstop = 1
                catalogCk.Checked = True
                groupCk.Checked = True
            End If

            OkScanBut.Text = "&Search"
            ScanFindLabel.Text = "Type Data to Find"
            If listfullCk.Checked Then
                ListSizeLgBut_Click(Nothing, Nothing)
            End If
            loadAllParts()


        End If
    End Sub
    ''' <summary>
    ''' Same setup as FindCk, but the current list is not reloaded, so the next search refines what
    ''' is already shown.
    ''' </summary>
    Private Sub RefindCK_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RefindCK.CheckedChanged

        If RefindCK.Checked = True Then
            If partnumCk.Checked = False And descripCk.Checked = False And catalogCk.Checked = False And groupCk.Checked = False And noteCk.Checked = False Then
                checkstop = 1
                partnumCk.Checked = True
                checkstop = 1
                descripCk.Checked = True
                checkstop = 1
                catalogCk.Checked = True
                groupCk.Checked = True
            End If

            ScanFindLabel.Text = "Type Data to Refine Find"
            OkScanBut.Text = "&Search"
            If listfullCk.Checked Then
                ListSizeLgBut_Click(Nothing, Nothing)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Stretches StockPanel down to the top of HotKeyPanel when that panel is visible, otherwise
    ''' down to botpanel, and hides Panel4 while the size changes.
    ''' </summary>
    Private Sub ListSizeLgBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListSizeLgBut.Click

        PartsList.BeginUpdate()
        Panel4.Visible = False
        If HotKeyPanel.Visible = True Then
            StockPanel.Height = HotKeyPanel.Top - StockPanel.Top
        Else
            StockPanel.Height = botpanel.Top - StockPanel.Top

        End If
        FindOPTPanel.Top = 224
        FindOPTPanel.Left = 720
        PartsList.EndUpdate()
        Panel4.Visible = True
    End Sub
    ''' <summary>
    ''' Restores the fixed 170-pixel list height and puts FindOPTPanel back in the same spot the
    ''' large layout uses.
    ''' </summary>
    Private Sub ListSizeSmBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListSizeSmBut.Click

        StockPanel.Height = 170
        FindOPTPanel.Top = 224
        FindOPTPanel.Left = 720
    End Sub
    ''' <summary>
    ''' One handler serves all four price-tier boxes and rebuilds the price column header from the
    ''' ticked tier.
    ''' </summary>
    Private Sub RetailCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WholeCk.CheckedChanged, BulkCk.CheckedChanged, TradeCk.CheckedChanged, RetailCk.CheckedChanged

        If checkstop = 1 Then
            checkstop = 0
            Exit Sub
        End If
        ' Checks run in order Wholesale, Bulk, Trade, Retail, so if several are ticked the last
        ' match wins the label in Rub.
        If WholeCk.Checked = True Then
            Rub = "W/Sale  "
        End If
        If BulkCk.Checked = True Then
            Rub = "Bulk  "
        End If
        If TradeCk.Checked = True Then
            Rub = "Trade  "
        End If
        If RetailCk.Checked = True Then
            Rub = "Price  "
        End If


        ' Column 4 gets a "*" prefix when the header of the column at index sort contains "*",
        ' otherwise three spaces, so the header width stays the same.
        If InStr(PartsList.Columns(sort).Text, "*") > 0 Then
            PartsList.Columns(4).Text = "*  " & Rub
        Else
            PartsList.Columns(4).Text = "   " & Rub
        End If
        PartsList.Refresh()

        ScanBox.Select()
    End Sub


    ''' <summary>
    ''' Acts only in scan mode with focus inside the list, so selection changes made by code
    ''' elsewhere do not overwrite ScanBox.
    ''' </summary>
    Private Sub PartsList_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles PartsList.ItemSelectionChanged

        If ScanCk.Checked = True And PartsList.ContainsFocus = True Then
            plistindex = PartsList.FocusedItem.Index
            ' partTemp0 is read one-based, so list item 0 maps to partTemp0(1).
            plistnum = plistindex + 1
            partrecnum = Val(partTemp0(plistnum).recordNum0)
            ScanBox.Text = UCase(partTemp0(plistnum).partnum0)
        End If
    End Sub
    ''' <summary>
    ''' Adds the part at partrecnum to invoice line Row, either merging it into an identical
    ''' existing line or filling a blank one, and then moves Row on to the next blank line.
    ''' </summary>
    Private Sub AddPartToInv()
        Dim QutAdd As String
        Dim FilePBR As String
        Dim matchSell As String

        QutAdd = ""
        ' Status "P" blocks every change, before any file read.
        If IvTopRec0.Stat0 = "P" Then
            MsgBox("Parts on Paid Invoices can not be Added." & vbCr & "To Edit, change Invoice Status to Not Paid", MsgBoxStyle.Critical, "Edit Invoice Bottom")

            Exit Sub
        End If

        FilePBR = FILENAME & ".Pbr"
        ' After loadone, partrec0's part number must still equal the cached part0 entry; if it
        ' differs, the add is abandoned.
        rwmod.loadone(FilePBR, 0, partrecnum, 1, 448)
        If UCase(Trim(partrec0.partnum0)) <> UCase(Trim(part0(partrecnum).partnum0)) Then
            MsgBox("This has been move or changed by another user")
            Exit Sub
        End If

        ' A line counts as blank only when part number and name are empty and cost and sell are
        ' zero; a used Row is stepped past until a blank one is found.
        If Trim(ivlist0(Row).partnum0) <> "" Or Trim(ivlist0(Row).partname0) <> "" Or Val(ivlist0(Row).cost0) <> 0 Or Val(ivlist0(Row).Sell0) <> 0 Then



            Do While True

                ' Each step moves the highlight (white part box) to the new row; at row 80 the
                ' invoice is treated as full and edit mode is called instead.
                If Row < 80 Then
                    partbox(Row).BackColor = RGB(240, 240, 240)
                    costbox(Row).BackColor = RGB(240, 240, 240)
                    taxbox(Row).BackColor = RGB(240, 240, 240)
                    sellbox(Row).BackColor = RGB(240, 240, 240)
                    Qtybox(Row).BackColor = RGB(240, 240, 240)
                    Row = Row + 1
                    partbox(Row).BackColor = System.Drawing.Color.White
                    costbox(Row).BackColor = RGB(240, 240, 240)
                    taxbox(Row).BackColor = RGB(240, 240, 240)
                    sellbox(Row).BackColor = RGB(240, 240, 240)
                    Qtybox(Row).BackColor = RGB(240, 240, 240)
                Else
                    MsgBox("BW did not find a blank line on this Invoice or Invoice full")
                    editBut_Click(Nothing, Nothing)
                    Exit Sub

                End If
                If Trim(ivlist0(Row).partnum0) = "" And Trim(ivlist0(Row).partname0) = "" And Val(ivlist0(Row).cost0) = 0 And Val(ivlist0(Row).Sell0) = 0 Then Exit Do

            Loop
        End If



        ' J = 0 means the quantity prompt appears only when the part or askQutCk asks for it; the
        ' stock checks set J = 1 to force it on re-entry.
        J = 0
Loop1:
        ' Parts priced by amount (AskCostAt0 = 1) skip the quantity prompt; their quantity is
        ' worked out from the entered amount further down.
        If Val(partrec0.AskCostAt0) = 0 Then
            If Val(partrec0.AskQut0) = 1 Or askQutCk.Checked Or J = 1 Then
                utilform.inputPanel.Visible = True
                utilform.InputLabel.Text = "Input Quantity"
                utilform.InputLabel.BackColor = System.Drawing.Color.LightGray
                utilform.TextBox.Text = "1"
                utilform.Width = 239
                utilform.ShowDialog()

                Activate()
                Me.BringToFront()

                ' Val keeps the leading number and getstring keeps the non-numeric rest as a unit
                ' suffix, e.g. "12BOX" gives qty 12 and QutAdd "BOX".
                qty = Val(Rub)
                QutAdd = UCase(Trim(Rub))
                getstring(QutAdd)
                ' Quantities above 999999 are rejected and the prompt is shown again.
                If qty > 999999 Then
                    Beep()
                    MsgBox("Quantity to big! " & qty.ToString, MsgBoxStyle.Critical, "QUANTITY ERROR")
                    qty = 0
                    GoTo loop1
                End If
                ' Empty input cancels the add; a sound plays unless sound is turned off, in which
                ' case it beeps.
                If Rub = "" Then
                    If CompSetup0.Isoundoff0 <> "1" Then
                        On Error Resume Next
                        Dim player As New System.Media.SoundPlayer("poscans.wav")
                        player.Play()
                    Else
                        Beep()
                        Exit Sub
                    End If
                    Exit Sub


                End If
            Else
                qty = 1
            End If
        End If
        ' Retail is the default price, replaced by Wholesale, Trade or Bulk when ticked; Bulk is
        ' checked last, so it wins over the others.
        sell = Val(partrec0.Retail0)
        If WholeCk.Checked = True Then
            sell = Val(partrec0.wholeSale0)

        End If
        If TradeCk.Checked = True Then
            sell = Val(partrec0.Trade0)
        End If
        If BulkCk.Checked = True Then
            sell = Val(partrec0.Bulk0)
        End If

        ' tot1 keeps the unit price for the amount-to-quantity step, since sell may be replaced by
        ' the prompt.
        tot1 = sell


        ' A zero unit price always forces the price prompt, as do the part flags and AskPriceCk.
        If Val(partrec0.AskCostAt0) = 1 Or Val(partrec0.AskPrice0) = 1 Or AskPriceCk.Checked Or sell = 0 Then
Loop2:
            utilform.inputPanel.Visible = True
            utilform.InputLabel.Text = "Input Sell Price" & vbCr & "with tax"

            utilform.InputLabel.BackColor = System.Drawing.Color.PaleGreen
            utilform.TextBox.Text = sell.ToString
            utilform.Width = 239
            utilform.NoteLabel.Visible = True
            utilform.NoteLabel.Text = "To Add Tax Type [ + ] after amount"
            ' dialogkeytag is 1 only while this price dialog is open and is reset right after.
            dialogkeytag = 1

            utilform.ShowDialog()
            utilform.NoteLabel.Visible = False
            utilform.NoteLabel.Text = ""
            dialogkeytag = 0

            Activate()
            Me.BringToFront()
            sell = Val(Rub)

            ' Prices above 9999999 are refused and asked for again; blank input cancels the add as
            ' with quantity.
            If sell > 9999999 Then
                Beep()
                MsgBox("Price to big! " & sell.ToString, MsgBoxStyle.Critical, "PRICE ERROR")
                GoTo loop2
            End If

            If Trim(Rub) = "" Then
                If CompSetup0.Isoundoff0 <> "1" Then
                    On Error Resume Next
                    Dim player As New System.Media.SoundPlayer("poscans.wav")
                    player.Play()
                Else
                    Beep()
                    Exit Sub
                End If
                Exit Sub
            End If
        End If
        ' Amount pricing: the entered amount divided by the unit price gives the quantity, e.g. 10
        ' at 2.50 gives qty 4, and sell goes back to the unit price.
        If Val(partrec0.AskCostAt0) = 1 Then
            If tot1 <> 0 Then
                qty = sell / tot1
            Else
                qty = 1
            End If
            sell = tot1


        End If
        ' A linked part draws stock from another record, loaded into linkpartrec0, so the need is
        ' qty times LinkPartQut0.
        If Val(partrec0.LinkPartrecnum0) > 0 Then
            FilePBR = FILENAME & ".Pbr"
            rwmod.loadone(FilePBR, 0, CInt(Val(partrec0.LinkPartrecnum0)), 23, 448)

            ' The check is skipped when the invoice status is B, E or Q, because InStr finds the
            ' status in "BEQ".
            If Val(linkpartrec0.Stock0) < (qty * Val(partrec0.LinkPartQut0)) And InStr("BEQ", IvTopRec0.Stat0) = 0 Then
                If Val(partrec0.Musthave0) = 1 Or Val(linkpartrec0.Musthave0) = 1 Then
                    ' Answering No sets J = 1 and goes back to Loop1, so the quantity is asked for
                    ' again; Yes keeps the short-stock quantity.
                    If MsgBox("The Must have Stock option was Ticked and the linked stock item does not have enough stock!" & vbCr & "In stock -> " & linkpartrec0.Stock0 & "Needed -> " & CDec(qty).ToString & " * " & partrec0.LinkPartQut0 & " = " & (CDec(qty) * Val(partrec0.LinkPartQut0)).ToString & vbCr & "Press YES to overide Must have Stock  OR  No to re-Enter Quantity.", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then
                        J = 1
                        GoTo loop1
                    End If
                End If
            End If
        Else
            If Val(partrec0.Musthave0) = 1 Then
                If Val(partrec0.Stock0) < CDec(qty) And InStr("BEQ", IvTopRec0.Stat0) = 0 Then
                    If MsgBox("The Must have Stock option was Ticked and this item does not have enough stock!" & vbCr & "In stock -> " & partrec0.Stock0 & "Needed -> " & CDec(qty).ToString & vbCr & "Press YES to overide Must have Stock  OR  No to re-Enter Quantity.", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then
                        J = 1
                        GoTo loop1
                    End If
                End If
            End If

        End If

        '******** discount
        If Val(partrec0.AskDiscount0) = 1 Or AskDisCk.Checked Then
' The discount is a percentage: 15 on a sell of 20 gives 17; values over 100 are asked for again,
' and 0 or blank leaves the price unchanged.
loop3:
            utilform.inputPanel.Visible = True
            utilform.InputLabel.Text = "Input Discount" & vbCr & "Eg. 15"
            utilform.InputLabel.BackColor = System.Drawing.Color.Orange
            utilform.TextBox.Text = " "
            utilform.Width = 239
            utilform.ShowDialog()

            Activate()
            Me.BringToFront()
            If Val(Rub) > 100 Then GoTo loop3
            tot1 = Val(Rub)
            If tot1 <> 0 Then
                sell = sell - (sell * (tot1 / 100))

            End If
        End If

        ' Copies the freshly loaded record into the cached part list.
        part0(partrecnum) = partrec0

        J = 1
        ' A taxed line stores its sell with the tax taken off, so the match uses that stored value.
        matchSell = sell.ToString
        If notaxCk.Checked = False And Val(partrec0.tax0) <> 0 Then matchSell = (sell - GetTaxF(Val(partrec0.cost0), sell, Val(partrec0.tax0), Val(partrec0.TaxBeforMarkup0))).ToString
Loop4:  ' check if item is already added to invoice
        ' A linked part is matched by its linked record number, the same value that gets stored on
        ' the line.
        If Trim(partrec0.LinkPartrecnum0) <> "" Then
            Rub = Trim(partrec0.LinkPartrecnum0)
        Else
            Rub = Trim(partrec0.recordNum0)
        End If

        ' Lines match only when record number, file name, cost and stored sell are all equal, so
        ' one part at two prices stays on two lines.
        If Trim(ivlist0(J).recordNum0) = Rub And Trim(UCase(ivlist0(J).FileName0)) = UCase(FILENAME) And Val(ivlist0(J).cost0) = Val(partrec0.cost0) And Val(ivlist0(J).Sell0) = Val(matchSell) Then
            ' note = 1 stops the part note from being added again for a repeat.
            note = 1
            If CompSetup0.Isoundoff0 <> "1" Then
                On Error Resume Next
                Dim player As New System.Media.SoundPlayer("posrep.wav")
                player.Play()
            End If
            ' Build parts and collate mode go to Loop5 and get a new line even when a match
            ' exists.
            If partrec0.Build0 = "1" Then GoTo loop5
            If collateCk.Checked = True Then GoTo loop5
            partbox(Row).BackColor = RGB(240, 240, 240)
            costbox(Row).BackColor = RGB(240, 240, 240)
            taxbox(Row).BackColor = RGB(240, 240, 240)
            sellbox(Row).BackColor = RGB(240, 240, 240)
            Qtybox(Row).BackColor = RGB(240, 240, 240)
            ' Row moves to the matching line, and Loop6 skips the clearing so that line's quantity
            ' grows.
            Row = J
            partbox(Row).BackColor = System.Drawing.Color.White
            costbox(Row).BackColor = RGB(240, 240, 240)
            taxbox(Row).BackColor = RGB(240, 240, 240)
            sellbox(Row).BackColor = RGB(240, 240, 240)
            Qtybox(Row).BackColor = RGB(240, 240, 240)
            GoTo loop6
        End If
        J = J + 1
        If J <= 80 Then GoTo loop4

        If CompSetup0.Isoundoff0 <> "1" Then
            On Error Resume Next
            Dim player As New System.Media.SoundPlayer("posdone.wav")
            player.Play()
        End If
' A new line is cleared first, so its old quantity reads as 0 before qty is added.
Loop5:

        cleanInvline(ivlist0(Row))

Loop6:
        If Trim(partrec0.LinkPartrecnum0) <> "" Then
            ivlist0(Row).recordNum0 = Trim(partrec0.LinkPartrecnum0).PadRight(5)
            ivlist0(Row).linkQty0 = Val(partrec0.LinkPartQut0).ToString.PadRight(6)
            ivlist0(Row).bin0 = Trim(linkpartrec0.bin0).PadRight(6)
        Else
            ivlist0(Row).recordNum0 = Trim(partrec0.recordNum0).PadRight(5)
            ivlist0(Row).linkQty0 = Space(6)
            ivlist0(Row).bin0 = Trim(partrec0.bin0).PadRight(6)
        End If

        ivlist0(Row).FileName0 = FILENAME.PadRight(8)
        ' Quantities add up with the unit suffix appended, e.g. an existing "3" plus qty 2 with
        ' QutAdd "" becomes "5".
        ivlist0(Row).Qty0 = ((Val(ivlist0(Row).Qty0) + qty).ToString & QutAdd).PadRight(6)
        ivlist0(Row).partnum0 = Trim(partrec0.partnum0).PadRight(15)
        ivlist0(Row).partname0 = Trim(partrec0.partname0).PadRight(45)
        ivlist0(Row).Points0 = Trim(partrec0.Points0).PadRight(1)
        ivlist0(Row).cost0 = Trim(partrec0.cost0).PadRight(10)
        ivlist0(Row).tax0 = Trim(partrec0.tax0).PadRight(4)
        ' For a taxed part, tax is taken off the sell and retail prices and tax0 is set to "0", so
        ' stored line prices are net of that tax.
        If notaxCk.Checked = False And Val(ivlist0(Row).tax0) <> 0 Then
            tax = GetTaxF(Val(ivlist0(Row).cost0), sell, Val(ivlist0(Row).tax0), Val(partrec0.TaxBeforMarkup0))
            ivlist0(Row).Sell0 = (sell - tax).ToString.PadRight(10)
            ivlist0(Row).Retail0 = (Val(partrec0.Retail0) - tax).ToString.PadRight(10)
            ivlist0(Row).tax0 = "0"

        Else
            ivlist0(Row).Sell0 = sell.ToString.PadRight(10)
            ivlist0(Row).Retail0 = Trim(partrec0.Retail0).PadRight(10)
        End If
        ivlist0(Row).TaxBeforMarkup0 = Trim(partrec0.TaxBeforMarkup0)

        ' Totals are recalculated right after the line changes, before the note and build prompts.
        InvReTotal()

        ' A part note starting with "*" is added only on a part's first appearance, not on a
        ' merge.
        If partrec0.partnote0.Substring(0, 1) = "*" And note = 0 Then
            addPartNote()
        End If
        note = 0
        ' The build prompts use the line's full quantity; the offer to build more appears only
        ' when buildAskQty0 is 0.
        If partrec0.Build0 = "1" Then
            If Val(CompSetup0.buildAskQty0) = 0 Then
                If MsgBox("This part has a Build List do you wish to Build More Now and Reduce Component Stock.", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Question, "Build List") = MsgBoxResult.Yes Then
                    qty = Val(ivlist0(Row).Qty0)
                    Buildmore(qty)
                End If
            End If
            If MsgBox("This part has a Build List do You wish to show items Build Details on Invoice.", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Question, "Build List") = MsgBoxResult.Yes Then
                qty = Val(ivlist0(Row).Qty0)
                addBuild(0)
            End If

        End If


' Moves the highlight on to the next blank line, repeating past used lines; at row 80 it switches
' to edit mode instead.
Loop8:   If Row < 80 Then
            partbox(Row).BackColor = RGB(240, 240, 240)
            costbox(Row).BackColor = RGB(240, 240, 240)
            taxbox(Row).BackColor = RGB(240, 240, 240)
            sellbox(Row).BackColor = RGB(240, 240, 240)
            Qtybox(Row).BackColor = RGB(240, 240, 240)
            Row = Row + 1
            partbox(Row).BackColor = System.Drawing.Color.White
            costbox(Row).BackColor = RGB(240, 240, 240)
            taxbox(Row).BackColor = RGB(240, 240, 240)
            sellbox(Row).BackColor = RGB(240, 240, 240)
            Qtybox(Row).BackColor = RGB(240, 240, 240)
        Else
            editBut_Click(Nothing, Nothing)
            Exit Sub

        End If
        If Trim(ivlist0(Row).partnum0) <> "" Or Trim(ivlist0(Row).partname0) <> "" Or Val(ivlist0(Row).cost0) <> 0 Or Val(ivlist0(Row).Sell0) <> 0 Then GoTo loop8
        ' Goes back to scan mode when scanbackCk asks for it, and shrinks the list if the focus
        ' has left it.
        If scanbackCk.Checked Then
            ScanCk.Checked = True
        End If
        If PartsList.ContainsFocus = False Then
            ListSizeSmBut_Click(Nothing, Nothing)
        End If
        partbox(Row).Select()
        System.Windows.Forms.Application.DoEvents()

        ScanBox.Select()

        ' Restarting Timer1 with a 300 ms interval only while the stock list is shown delays its
        ' next tick after this add.
        If StockPanel.Visible = True Then
            Timer1.Enabled = False
            Timer1.Interval = 300
            Timer1.Enabled = True
        End If
    End Sub

    Sub getstring(ByRef qutext As String)
        Dim tempstring As String
        Dim end1 As Integer

        tempstring = ""
        end1 = Len(qutext)
        I = 1
        Do While I <= end1
            If InStr(",-0123456789.", Mid(qutext, I, 1)) = 0 Then
                tempstring = tempstring + Mid(qutext, I, 1)
            End If
            I = I + 1
        Loop
        qutext = tempstring
    End Sub

End Class
