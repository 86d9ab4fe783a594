' Event handlers for a part-entry form. They check typed part and link numbers against the
' in-memory array part0 (indices 1 to partarayENDI) and keep the buy cost, cost, four sell prices,
' their percentage boxes and their tax boxes in step. They also set help text, colours, the
' picture preview and keyboard shortcuts. Price edits run as a chain: buyBox_Leave shifts the
' cost, Pricebox_Leave either keeps the sell prices or rebuilds them from the percentages, and
' CALCbox_Leave rebuilds the percentages and tax from the prices and reformats every price box.
' OLDBUY, OLDCOST and OLDTAX are set on Enter and compared on Leave, and stopCk = 1 mutes two
' checkbox handlers.
Option Strict Off
Option Explicit On
Partial Public Class partInputForm
    Inherits System.Windows.Forms.Form
    Private Sub LinkPartnumBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkPartnumBox.Leave

        ' A blank link number, or a blank part number, clears the link and sets its quantity to
        ' "0" without searching.
        If Trim(LinkPartnumBox.Text) = "" Or Trim(PartBox.Text) = "" Then
            LinkPartnumBox.Text = ""
            LinkQtyBox.Text = "0"
            Exit Sub
        End If

        Dim endrec As Integer
        endrec = partarayENDI
        ' Linear scan. Only the typed text is uppercased, so a stored number holding lowercase
        ' letters never matches here.
        For I = 1 To endrec 'find part
            If Trim(part0(I).partnum0) = UCase(Trim(LinkPartnumBox.Text)) Then
                ' When partnew is 0 and the match is the record held in partrec0, the match is
                ' skipped and the scan goes on, so a part cannot link to itself.
                If partnew = 0 And partrec0.recordNum0 = part0(I).recordNum0 Then
                    'ok error part cant link to itself ok proceed 
                Else
                    ' Only the first valid match is used. The linked part's number and name are
                    ' shown, and the add-value, reorder, stock and norm boxes are reset to "N" and
                    ' zeros.
                    LinkrecnumBox.Text = part0(I).recordNum0
                    linknameLabel.Text = Trim(part0(I).partname0)
                    addvaluebox.Text = "N"
                    ReOrderBox.Text = "0"
                    Stockbox.Text = "0"
                    Normbox.Text = "0"
                    Exit sub
                End If
            End If
        Next I
        ' Reached only when no valid match exists. Focus goes back so the user must correct the
        ' number, or blank it to clear the link on the next Leave.
        MsgBox("Link not found in this File !", MsgBoxStyle.Critical, "Linked Part")
        LinkPartnumBox.Focus()
    End Sub
    Private Sub BuildCk_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BuildCk.CheckedChanged
        ' Focus is moved off the checkbox first, and the button colour then shows the new state.
        PartBox.Focus()
        If BuildCk.Checked = True Then
            BuildBut.BackColor = System.Drawing.Color.LawnGreen
        Else
            BuildBut.BackColor = RGB(220, 240, 190)
        End If
    End Sub

    Private Sub PartBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PartBox.Leave
        ' Applies only when an existing record with a stored number is open. Cancel puts the
        ' stored number back. OK keeps the new number on the same record rather than making a
        ' copy.
        If Trim(partrec0.partnum0) <> "" And partnew = 0 Then
            If UCase(Trim(partrec0.partnum0)) <> UCase(Trim(PartBox.Text)) Then
                If MsgBox("Part Number was changed", MsgBoxStyle.OkCancel + MsgBoxStyle.Information, "THIS IS NOT A COPY") = MsgBoxResult.Cancel Then
                    PartBox.Text = UCase(Trim(partrec0.partnum0))
                End If
            End If
        End If
        ' A blank number is flagged red, and the duplicate check below is skipped.
        If Trim(PartBox.Text) = "" Then
            PartBox.BackColor = System.Drawing.Color.Tomato
            Beep()
            Exit Sub
        End If

        ' The number is normalised to uppercase before the comparisons that follow.
        PartBox.Text = UCase(Trim(PartBox.Text))

        ' An unchanged number on an existing record needs no duplicate scan.
        If partnew = 0 And PartBox.Text = Trim(partrec0.partnum0) Then
            Exit Sub
        End If

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Dim endrec As Integer
        endrec = partarayENDI
        For I = 1 To endrec 'find part
            If Trim(part0(I).partnum0) = PartBox.Text Then
                ' The record being edited is recognised by the numeric value of its record number
                ' and is not counted as a duplicate.
                If partnew = 0 And Val(partrec0.recordNum0) = Val(part0(I).recordNum0) Then
                    'ok error part cant link to itself ok proceed 
                Else
                    ' A match on the catalogue number as well gets an extra message. Any duplicate
                    ' part number is still flagged with red and repLabel, and the cursor is
                    ' restored before exiting.
                    If UCase(Trim(part0(I).catalogNum0)) = UCase(Trim(Catologbox.Text)) Then
                        MsgBox("Part/Barcode number and Catelogue number are the same as another part in the list Please change one of these numbers so they not the same as the other part! It's best to change the Part/Barcode number.", MsgBoxStyle.Critical, " PART INPUT ERROR ")
                    End If
                    PartBox.BackColor = System.Drawing.Color.Tomato
                    repLabel.Visible = True
                    Beep()
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
                End If
            End If
        Next I
        ' No other part uses this number, so the duplicate flags are cleared.
        PartBox.BackColor = System.Drawing.Color.White
        repLabel.Visible = False
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    Private Sub PartBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PartBox.Enter
        ' The flags are reset on entry, so a red box stays white until the next Leave checks it
        ' again.
        PartBox.Text = Trim(PartBox.Text)
        helpbox.Text = sender.tag
        PartBox.BackColor = System.Drawing.Color.White
        repLabel.Visible = False
    End Sub


    Private Sub buyBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles buyBox.Enter
        helpbox.Text = sender.tag
        ' Saved so buyBox_Leave can measure how far the buy cost moved. The CALCbox_Leave call
        ' with sender 0 refreshes the percentages and tax first.
        OLDBUY = Val(buyBox.Text)
        CALCbox_Leave(0, e)
    End Sub

    Private Sub Pricebox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pricebox.Enter
        helpbox.Text = sender.tag
        ' Saved so Pricebox_Leave only recalculates when the cost really changed.
        OLDCOST = Val(Pricebox.Text)
        CALCbox_Leave(0, e)
    End Sub

    Private Sub buyBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles buyBox.Leave
        ' The change in buy cost is added to the cost. For example, buy 5.00 to 6.50 with cost
        ' 8.00 gives cost 9.50. OLDCOST takes the pre-change cost so Pricebox_Leave sees a
        ' difference.
        If OLDBUY <> CDec(Val(buyBox.Text)) Then
            OLDCOST = Val(Pricebox.Text)
            Pricebox.Text = Format(Val(Pricebox.Text) + (Val(buyBox.Text) - OLDBUY), "0.00##")
            Pricebox_Leave(0, e)
        End If
    End Sub

    Private Sub Pricebox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pricebox.Leave
        ' The cost is never left below the buy cost. Buy 6 with cost 5 makes the cost text "6".
        If Val(buyBox.Text) > Val(Pricebox.Text) Then
            Pricebox.Text = buyBox.Text
        End If

        If OLDCOST <> CDec(Val(Pricebox.Text)) Then
            ' If any percentage is non-zero the user chooses. Yes keeps the sell prices and only
            ' recomputes the percentages and tax. No, or all percentages zero, rebuilds each sell
            ' price from its percentage.
            If Val(RetailPerBox.Text) <> 0 Or Val(TradePerBox.Text) <> 0 Or Val(BulkPerBox.Text) <> 0 Or Val(WSalePerBox.Text) <> 0 Then
                If MsgBox("Do you wish to keep sell prices?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Re-calc sell Prices") = MsgBoxResult.Yes Then
                    CALCbox_Leave(0, e)
                    Exit Sub
                End If
            End If
            ' The sell boxes are written first, so the CALCbox_Leave call after them reads the new
            ' prices.
            WSalePerBox_Leave(0, e)
            BulkPerBox_Leave(0, e)
            TradePerBox_Leave(0, e)
            RetailPerBox_Leave(0, e)
            CALCbox_Leave(0, e)
        End If
    End Sub

    Private Sub CALCbox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles bulkBox.Leave, Retailbox.Leave, Tradebox.Leave, WSalebox.Leave
        ' When the cost differs from the stored cost0, the date box gets a two-digit month and the
        ' last two digits of the year. Str adds a leading space, Trim removes it, and Mid takes
        ' characters 3 and 4 of the four-digit year.
        If Val(Pricebox.Text) <> Val(partrec0.cost0) Then
            dateBox.Text = Format(Month(Now), "00") + "-" + Mid(Trim(Str(Year(Now))), 3, 2)
        End If

        Dim OKGST As Decimal

        ' OKGST is 0 when GST is checked and 1 otherwise. It is passed as the last argument to
        ' GetMarkupF, GetTaxF and GetSellF.
        If GSTCk.Checked = True Then OKGST = 0 Else OKGST = 1

        ' Percentages use up to six decimals and tax amounts two. Both read the sell boxes before
        ' the reformatting below.
        WSalePerBox.Text = Format(GetMarkupF(CDec(Val(Pricebox.Text)), CDec(Val(WSalebox.Text)), CDec(Val(Taxbox.Text)), OKGST), "0.00####")
        BulkPerBox.Text = Format(GetMarkupF(CDec(Val(Pricebox.Text)), CDec(Val(bulkBox.Text)), CDec(Val(Taxbox.Text)), OKGST), "0.00####")
        TradePerBox.Text = Format(GetMarkupF(CDec(Val(Pricebox.Text)), CDec(Val(Tradebox.Text)), CDec(Val(Taxbox.Text)), OKGST), "0.00####")
        RetailPerBox.Text = Format(GetMarkupF(CDec(Val(Pricebox.Text)), CDec(Val(Retailbox.Text)), CDec(Val(Taxbox.Text)), OKGST), "0.00####")

        Taxwbox.Text = Format(GetTaxF(CDec(Val(Pricebox.Text)), CDec(Val(WSalebox.Text)), CDec(Val(Taxbox.Text)), OKGST), "0.00")
        TaxBBox.Text = Format(GetTaxF(CDec(Val(Pricebox.Text)), CDec(Val(bulkBox.Text)), CDec(Val(Taxbox.Text)), OKGST), "0.00")
        TaxTBox.Text = Format(GetTaxF(CDec(Val(Pricebox.Text)), CDec(Val(Tradebox.Text)), CDec(Val(Taxbox.Text)), OKGST), "0.00")
        TaxRBox.Text = Format(GetTaxF(CDec(Val(Pricebox.Text)), CDec(Val(Retailbox.Text)), CDec(Val(Taxbox.Text)), OKGST), "0.00")

        ' Reformatting happens last, to two to four decimals, so the calculations above run on the
        ' raw text.
        WSalebox.Text = Format(Val(WSalebox.Text), "0.00##")
        bulkBox.Text = Format(Val(bulkBox.Text), "0.00##")
        Tradebox.Text = Format(Val(Tradebox.Text), "0.00##")
        Retailbox.Text = Format(Val(Retailbox.Text), "0.00##")
        Pricebox.Text = Format(Val(Pricebox.Text), "0.00##")
        buyBox.Text = Format(Val(buyBox.Text), "0.00##")
    End Sub

    Private Sub Taxbox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Taxbox.Enter
        ' Saved so Taxbox_Leave can take the old rate's tax out of each sell price.
        OLDTAX = Val(Taxbox.Text)
        helpbox.Text = sender.tag
    End Sub

    Private Sub Taxbox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Taxbox.Leave
        Dim TAXAMOUNTOLD As Decimal
        Dim GETTAX, OKGST As Decimal

        If GSTCk.Checked = True Then OKGST = 0 Else OKGST = 1

        ' For each sell price, GETTAX is the tax at the old rate and is subtracted. The new rate
        ' is then applied to the remainder when OKGST is 0, or to the cost when it is 1. For
        ' example, with OKGST 0, if GetTaxF returns 1.00 for 11.00 and the new rate is 15, the
        ' price becomes 10.00 + 1.50 = 11.50.
        GETTAX = GetTaxF(CDec(Val(Pricebox.Text)), CDec(Val(WSalebox.Text)), OLDTAX, OKGST)
        If OKGST = 0 Then
            TAXAMOUNTOLD = (Val(WSalebox.Text) - GETTAX) * (Val(Taxbox.Text) / 100)
        Else
            TAXAMOUNTOLD = Val(Pricebox.Text) * (Val(Taxbox.Text) / 100)
        End If
        WSalebox.Text = Format((Val(WSalebox.Text) - GETTAX) + TAXAMOUNTOLD, "0.00##")

        GETTAX = GetTaxF(CDec(Val(Pricebox.Text)), CDec(Val(bulkBox.Text)), OLDTAX, OKGST)
        If OKGST = 0 Then
            TAXAMOUNTOLD = (Val(bulkBox.Text) - GETTAX) * (Val(Taxbox.Text) / 100)
        Else
            TAXAMOUNTOLD = Val(Pricebox.Text) * (Val(Taxbox.Text) / 100)
        End If
        bulkBox.Text = Format((Val(bulkBox.Text) - GETTAX) + TAXAMOUNTOLD, "0.00##")

        GETTAX = GetTaxF(CDec(Val(Pricebox.Text)), CDec(Val(Tradebox.Text)), OLDTAX, OKGST)
        If OKGST = 0 Then
            TAXAMOUNTOLD = (Val(Tradebox.Text) - GETTAX) * (Val(Taxbox.Text) / 100)
        Else
            TAXAMOUNTOLD = Val(Pricebox.Text) * (Val(Taxbox.Text) / 100)
        End If
        Tradebox.Text = Format((Val(Tradebox.Text) - GETTAX) + TAXAMOUNTOLD, "0.00##")

        GETTAX = GetTaxF(CDec(Val(Pricebox.Text)), CDec(Val(Retailbox.Text)), OLDTAX, OKGST)
        If OKGST = 0 Then
            TAXAMOUNTOLD = (Val(Retailbox.Text) - GETTAX) * (Val(Taxbox.Text) / 100)
        Else
            TAXAMOUNTOLD = Val(Pricebox.Text) * (Val(Taxbox.Text) / 100)
        End If
        Retailbox.Text = Format((Val(Retailbox.Text) - GETTAX) + TAXAMOUNTOLD, "0.00##")

        ' Percentages and tax boxes are rebuilt from the adjusted prices.
        CALCbox_Leave(sender, e)
    End Sub

    Private Sub WSalePerBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles WSalePerBox.Leave
        Dim OKGST As Decimal
        If GSTCk.Checked = True Then OKGST = 0 Else OKGST = 1
        ' The price is set from the cost and percentage before its tax is computed, because
        ' GetTaxF reads the box just written.
        WSalebox.Text = Format(GetSellF(CDec(Val(Pricebox.Text)), CDec(Val(WSalePerBox.Text)), CDec(Val(Taxbox.Text)), OKGST), "0.00##")
        Taxwbox.Text = Format(GetTaxF(CDec(Val(Pricebox.Text)), CDec(Val(WSalebox.Text)), CDec(Val(Taxbox.Text)), OKGST), "0.00")
    End Sub

    Private Sub BulkPerBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BulkPerBox.Leave
        Dim OKGST As Decimal
        If GSTCk.Checked = True Then OKGST = 0 Else OKGST = 1
        ' Same order as the wholesale box: price first, then tax from that price.
        bulkBox.Text = Format(GetSellF(CDec(Val(Pricebox.Text)), CDec(Val(BulkPerBox.Text)), CDec(Val(Taxbox.Text)), OKGST), "0.00##")
        TaxBBox.Text = Format(GetTaxF(CDec(Val(Pricebox.Text)), CDec(Val(bulkBox.Text)), CDec(Val(Taxbox.Text)), OKGST), "0.00")
    End Sub

    Private Sub RetailPerBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RetailPerBox.Leave
        Dim OKGST As Decimal
        If GSTCk.Checked = True Then OKGST = 0 Else OKGST = 1
        ' Same order: the retail price is written before its tax is read.
        Retailbox.Text = Format(GetSellF(CDec(Val(Pricebox.Text)), CDec(Val(RetailPerBox.Text)), CDec(Val(Taxbox.Text)), OKGST), "0.00##")
        TaxRBox.Text = Format(GetTaxF(CDec(Val(Pricebox.Text)), CDec(Val(Retailbox.Text)), CDec(Val(Taxbox.Text)), OKGST), "0.00")
    End Sub

    Private Sub TradePerBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TradePerBox.Leave
        Dim OKGST As Decimal
        If GSTCk.Checked = True Then OKGST = 0 Else OKGST = 1
        ' Same order: the trade price is written before its tax is read.
        Tradebox.Text = Format(GetSellF(CDec(Val(Pricebox.Text)), CDec(Val(TradePerBox.Text)), CDec(Val(Taxbox.Text)), OKGST), "0.00##")
        TaxTBox.Text = Format(GetTaxF(CDec(Val(Pricebox.Text)), CDec(Val(Tradebox.Text)), CDec(Val(Taxbox.Text)), OKGST), "0.00")
    End Sub

    Private Sub GSTCk_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GSTCk.CheckStateChanged
        ' stopCk = 1 suppresses the recalculation. Otherwise the prices are re-derived under the
        ' new GST flag.
        If stopCk = 1 Then Exit Sub
        CALCbox_Leave(sender, e)
    End Sub

    Private Sub RollbackCk_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RollbackCk.CheckedChanged
        ' stopCk = 1 suppresses this handler too.
        If stopCk = 1 Then Exit Sub
        If RollbackCk.CheckState = CheckState.Checked Then
            ' Checking stores month*31+day (for example, month 3 and day 5 give 98) and saves the
            ' current prices into Buy2 to Retail2.
            RBackNum.Text = Trim(Str((Month(Now) * 31) + DateAndTime.Day(Now)))
            Beep()
            Buy2 = Val(buyBox.Text)
            Price2 = Val(Pricebox.Text)
            Points2 = Val(pointsBox.Text)
            wSale2 = Val(WSalebox.Text)
            bulk2 = Val(bulkBox.Text)
            Trade2 = Val(Tradebox.Text)
            Retail2 = Val(Retailbox.Text)
        Else
            ' Unchecking restores the saved values through Str. This drops the "0.00##" formatting
            ' until a recalculation runs.
            RBackNum.Text = "  "
            buyBox.Text = Trim(Str(Buy2))
            Pricebox.Text = Trim(Str(Price2))
            pointsBox.Text = Trim(Str(Points2))
            WSalebox.Text = Trim(Str(wSale2))
            bulkBox.Text = Trim(Str(bulk2))
            Tradebox.Text = Trim(Str(Trade2))
            Retailbox.Text = Trim(Str(Retail2))
        End If
    End Sub

    Private Sub Pictureview_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox.DoubleClick, Pictureview.DoubleClick
        ' Double-clicking the name box or the preview opens the picture the same way as the
        ' picture button.
        PictBut_Click(0, e)
    End Sub

    Private Sub addvaluebox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles addvaluebox.Leave
        ' Any entry other than "N", in any case and with spaces ignored, becomes "Y", so a blank
        ' becomes "Y".
        If Trim(UCase(addvaluebox.Text)) <> "N" Then addvaluebox.Text = "Y"
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' One-shot: the timer hides savenote, moves focus to the quantity box when setToQut > 1,
        ' and disables itself.
        savenote.Visible = False
        If setToQut > 1 Then
            addQutBox.Focus()
        End If
        Timer1.Enabled = False
    End Sub

    Private Sub PictureBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox.Leave
        ' Any error in the file check or the image load is skipped silently.
        On Error Resume Next
        ' A blank name, or a file missing under NetPath's Pictures folder, shows white.JPG.
        If Trim(PictureBox.Text) = "" Then
            Pictureview.ImageLocation = NetPath + "white.JPG"
        Else
            Dim fsee As New IO.FileInfo(NetPath + "Pictures\" + Trim(PictureBox.Text))
            If fsee.Exists Then
                Pictureview.ImageLocation = NetPath + "Pictures\" + Trim(PictureBox.Text)
            Else
                Pictureview.ImageLocation = NetPath + "white.JPG"
            End If
            fsee = Nothing
        End If
        Pictureview.Load()
    End Sub

    Private Sub addQutBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles addQutBox.KeyDown
        ' Enter is swallowed. A quantity of 1,000,000 or more plays an error sound and clears the
        ' box. Anything else runs okbut_Click and hides the form.
        If e.KeyData = Keys.Enter Then
            e.SuppressKeyPress = True
            If Val(addQutBox.Text) >= 1000000 Then
                ' The relative file name is resolved against the process's current directory.
                Dim myPlayer As New System.Media.SoundPlayer("posqterrr.wav")
                myPlayer.Play()
                addQutBox.Text = ""
            Else
                okbut_Click(sender, e)
                Me.Hide()
            End If
        End If
    End Sub

    Private Sub minStkCk_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GSTCk.Enter, RollbackCk.Enter, AskQutCk.Enter, AskCostCk.Enter, AskDisCk.Enter, AskPriceCk.Enter, TempTagCk.Enter, DontPrnRetailCk.Enter, HireCk.Enter, OnHireCk.Enter, MustHaveCk.Enter, BuildCk.Enter, minStkCk.Enter
        ' Focused checkboxes turn blue and show their Tag as help. Leave sets them back to dark
        ' green.
        sender.ForeColor = System.Drawing.Color.Blue
        helpbox.Text = sender.tag
    End Sub

    Private Sub minStkCk_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles GSTCk.Leave, RollbackCk.Leave, AskQutCk.Leave, AskCostCk.Leave, AskDisCk.Leave, AskPriceCk.Leave, TempTagCk.Leave, DontPrnRetailCk.Leave, HireCk.Leave, OnHireCk.Leave, MustHaveCk.Leave, BuildCk.Leave, minStkCk.Leave
        sender.ForeColor = RGB(0, 64, 0)
    End Sub

    Private Sub GroupcomboBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles groupComboBox.Enter
        ' The text is trimmed, help is shown, and the spell checker on InvTopForm is attached to
        ' this box.
        groupComboBox.Text = Trim(groupComboBox.Text)
        helpbox.Text = sender.tag
        InvTopForm.C1Spell1.CheckTyping(groupComboBox)
    End Sub

    Private Sub desboxhelp_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Retailbox.Enter, Catbox.Enter, bulkBox.Enter, WSalebox.Enter, ReOrderBox.Enter, Normbox.Enter, Tradebox.Enter, OnOrderBox.Enter, addvaluebox.Enter, Stockbox.Enter, RBackNum.Enter, addQutBox.Enter, BulkPerBox.Enter, supplierbox.Enter, BinBox.Enter, TradePerBox.Enter, PackBox.Enter, RetailPerBox.Enter, pointsBox.Enter, WSalePerBox.Enter, PictureBox.Enter, bOrdBox.Enter, BuildBut.Enter, listCatBut.Enter, okbut.Enter, exitbut.Enter, Tminbut.Enter, texitbut.Enter, tmaxbut.Enter, Docbut.Enter, Printbut.Enter, helpBut.Enter
        ' Shared handler that shows each control's Tag text as help.
        helpbox.Text = sender.tag
    End Sub

    Private Sub Desbox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Desbox.Enter
        ' The text is trimmed before spell-as-you-type is attached.
        Desbox.Text = Trim(Desbox.Text)
        helpbox.Text = sender.tag
        InvTopForm.C1Spell1.CheckTyping(Desbox)
    End Sub
    Private Sub NoteBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles NoteBox.Enter
        ' Help is shown and spell-as-you-type is attached.
        helpbox.Text = sender.tag
        InvTopForm.C1Spell1.CheckTyping(NoteBox)
    End Sub

    Private Sub partInputForm_KeyDown_1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape acts as the exit button and F1 as the help button, and both key presses are
        ' suppressed.
        If e.KeyData = Keys.Escape Then
            texitbut_Click(0, e)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.F1 Then
            helpBut_Click(0, e)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub Catologbox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Catologbox.Enter
        ' The catalogue number is trimmed and gets help text and spell-as-you-type.
        Catologbox.Text = Trim(Catologbox.Text)
        helpbox.Text = sender.tag
        InvTopForm.C1Spell1.CheckTyping(Catologbox)
    End Sub

End Class
