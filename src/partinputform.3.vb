' Handles the part entry form's events. The OK handler copies every field of the form into the
' shared record partrec0 and writes it, and other handlers move focus, adjust prices, stamp the
' price date and show help text. okbut_Click does the core work. OkNextBut and OkCOPYBut call it,
' then read nopartnum, which it sets to 1 on any failure, before they prepare the form for another
' new part. The flag partnew chooses the save path. At 0 the record is rechecked for changes made
' by another user and then overwritten. At 1 a record is appended, zeroed sales records are
' written to three yearly files, and partnew returns to 0. The arrays part0 and parttemp0 are
' updated alongside each file write.
Partial Class partInputForm
    Inherits System.Windows.Forms.Form

    Private Sub okbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles okbut.Click

        ' When an existing part is being edited, loadone is called first. The six CHECKPart0
        ' fields are then joined and compared with the same six fields of partrec0 as they were
        ' before this save. Any difference in part number, cost, buy, retail, stock or on-order
        ' cancels the save.
        If partnew = 0 Then
            Call loadone(FILENAME & ".Pbr", partarayENDI, partrecnum, 8, 448)
            If (CHECKPart0.partnum0 & CHECKPart0.cost0 & CHECKPart0.buy0 & CHECKPart0.Retail0 & CHECKPart0.Stock0 & CHECKPart0.OnOrder0 <> partrec0.partnum0 & partrec0.cost0 & partrec0.buy0 & partrec0.Retail0 & partrec0.Stock0 & partrec0.OnOrder0) Then
                MsgBox("Part has been changed by someone else selling or changing the item" & Chr(13) & "Please Redo the changes you have made!", MsgBoxStyle.Critical)
                ' nopartnum = 1 tells OkNextBut and OkCOPYBut that the save failed, so they stop
                ' before resetting the form.
                nopartnum = 1
                exitbut_Click(0, e)
                Exit Sub
            End If
        End If

        ' ReDim gives salesmonth0 thirteen elements, indexed 0 to 12, which is the range the
        ' new-record loop fills.
        ReDim salefileRec0.salesmonth0(12)
        If Trim(PartBox.Text) = "" Then
            MsgBox("No Part Number has been entered", MsgBoxStyle.Critical)
            PartBox.Focus()
            nopartnum = 1
            Exit Sub
        End If
        ' setToQut 2 adds the extra quantity to stock: stock 5 with 3 added becomes "8". setToQut
        ' 3 replaces stock with the entered amount. Any other value leaves stock alone, but the
        ' box is still cleared.
        If Trim(addQutBox.Text) <> "" And addQutBox.Enabled = True Then

            If setToQut = 2 Then Stockbox.Text = Trim(Str(Val(Stockbox.Text) + Val(addQutBox.Text)))
            If setToQut = 3 Then Stockbox.Text = Trim(Str(Val(addQutBox.Text)))
            addQutBox.Text = ""
        End If

        If Val(partrec0.Documents0) <> 0 Then
            Docbut.BackColor = Color.DeepSkyBlue
        Else
            Docbut.BackColor = Color.Transparent
        End If

        ' PadRight only pads, so text longer than the width is stored at its full length.
        partrec0.partnum0 = UCase(Trim(PartBox.Text)).PadRight(15)


        partrec0.catalogNum0 = UCase(Trim(Catologbox.Text)).PadRight(20)

        partrec0.groupNam0 = BCaseF(Trim(groupComboBox.Text), 0, 0).PadRight(15)
        partrec0.partname0 = BCaseF(Trim(Desbox.Text), 0, 1).PadRight(45)

        partrec0.LinkPartNum0 = UCase(Trim(LinkPartnumBox.Text)) + " "
        If Trim(partrec0.LinkPartNum0) = "" Then

            LinkrecnumBox.Text = " "
            LinkQtyBox.Text = " "
        End If


        partrec0.LinkPartrecnum0 = Trim(LinkrecnumBox.Text) + " "
        partrec0.LinkPartQut0 = Trim(LinkQtyBox.Text) + " "
        ' Val reads only the leading number and gives 0 for text that does not start with one. Str
        ' adds a leading space for positive values, which Trim removes. For example, "12abc"
        ' becomes "12 ".
        partrec0.buy0 = Trim(Str(Val(buyBox.Text))) + " "
        partrec0.cost0 = Trim(Str(Val(Pricebox.Text))) + " "

        partrec0.tax0 = Trim(Str(Val(Taxbox.Text))) + " "
        ' The stored flag is the inverse of the checkbox: checked stores "0" and unchecked stores
        ' "1".
        If GSTCk.Checked = True Then
            partrec0.TaxBeforMarkup0 = "0"
        Else
            partrec0.TaxBeforMarkup0 = "1"
        End If
        partrec0.Points0 = Trim(Str(Val(pointsBox.Text))) + " "
        partrec0.wholeSale0 = Trim(WSalebox.Text) + " "
        partrec0.Bulk0 = Trim(bulkBox.Text) + " "
        partrec0.Trade0 = Trim(Tradebox.Text) + " "
        partrec0.Retail0 = Trim(Retailbox.Text) + " "


        'addional rrb pricecodes

        partrec0.buy20 = Trim(Str(Buy2)) + " "
        ' These second price codes come from the form variables Buy2, Price2, Points2, wSale2,
        ' bulk2, Trade2 and Retail2, not from text boxes.
        partrec0.cost20 = Trim(Str(Price2)) + " "
        partrec0.RBPoints0 = Trim(Str(Points2)) + " "
        partrec0.wholeSale20 = Trim(Str(wSale2)) + " "
        partrec0.bulk20 = Trim(Str(bulk2)) + " "
        partrec0.Trade20 = Trim(Str(Trade2)) + " "
        ' Retail20 has a fixed layout of at least five integer digits and two to four decimals, so
        ' 12.5 becomes "00012.50" and 3.14159 becomes "00003.1416".
        partrec0.Retail20 = Format(Retail2, "00000.00##")

        partrec0.Height0 = Trim(HeightBox.Text) + " "
        partrec0.Width0 = Trim(WidthBox.Text) + " "
        partrec0.Thick0 = Trim(DepthBox.Text) + " "
        partrec0.Weight0 = Trim(WeightBox.Text) + " "
        partrec0.RollBackCode0 = Trim(RBackNum.Text) + " "
        partrec0.PartDate0 = Trim(dateBox.Text) + " "
        ' An empty date becomes a two-digit month, a dash and the last two digits of the year.
        ' Trim is needed because Str puts a space before the year; without it, Mid(…, 3, 2) would
        ' take the first three digits' middle pair instead of the last two.
        If Trim(dateBox.Text) = "" Then partrec0.PartDate0 = Format(Month(Now), "00") & "-" & Mid(Trim(Str(Year(Now))), 3, 2)

        If MustHaveCk.Checked = True Then

            partrec0.Musthave0 = "1"
        Else
            partrec0.Musthave0 = "0"
        End If

        If AskQutCk.Checked = True Then
            partrec0.AskQut0 = "1"
        Else
            partrec0.AskQut0 = "0"
        End If

        If AskPriceCk.Checked = True Then
            partrec0.AskPrice0 = "1"
        Else
            partrec0.AskPrice0 = "0"
        End If

        If AskDisCk.Checked = True Then
            partrec0.AskDiscount0 = "1"
        Else
            partrec0.AskDiscount0 = "0"
        End If

        If AskCostCk.Checked = True Then
            partrec0.AskCostAt0 = "1"
        Else
            partrec0.AskCostAt0 = "0"
        End If

        ' If the prompt is cancelled it returns an empty string, and Val of that stores stock as
        ' 0.
        If Trim(Stockbox.Text) = "" Then Stockbox.Text = InputBox("No stock Amount has been entered ", , "0")
        ' Appending eight spaces and taking the first eight characters always gives exactly eight
        ' characters. For example, "12" is padded to "12      ", and longer numbers are cut to
        ' eight.
        partrec0.Stock0 = Mid(Val(Stockbox.Text).ToString & "        ", 1, 8)
        partrec0.NormHeld0 = Trim(Normbox.Text) + " "
        partrec0.ReOrderAt0 = Trim(ReOrderBox.Text) + " "
        partrec0.PerPack0 = Trim(PackBox.Text) + " "
        partrec0.backord0 = Trim(bOrdBox.Text) + " "
        partrec0.OnOrder0 = Trim(OnOrderBox.Text) + " "
        partrec0.bin0 = Trim(BinBox.Text) + " "
        partrec0.order0 = Trim(OrdernoBox.Text) + " "
        partrec0.AddValInStock0 = UCase(Trim(addvaluebox.Text))
        ' Any value other than "N", including an empty box, is stored as "Y".
        If Trim(partrec0.AddValInStock0) <> "N" Then partrec0.AddValInStock0 = "Y"
        If minStkCk.Checked = True Then

            partrec0.minstk0 = "1"
        Else
            partrec0.minstk0 = "0"
        End If

        If BuildCk.Checked = True Then
            partrec0.Build0 = "1"
        Else
            partrec0.Build0 = "0"
        End If

        If DontPrnRetailCk.Checked = True Then
            partrec0.NoPrint0 = "1"
        Else
            partrec0.NoPrint0 = "0"
        End If

        If HireCk.Checked = True Then
            partrec0.Hire0 = "1"
        Else
            partrec0.Hire0 = "0"

        End If
        ' OnHireCk overrides HireCk, so an on-hire part stores "2" whether or not Hire is ticked.
        If OnHireCk.Checked = True Then partrec0.Hire0 = "2"

        If TempTagCk.Checked = True Then
            partrec0.TempTag0 = "1"
        Else
            partrec0.TempTag0 = "0"
        End If

        partrec0.SuppAct0 = Trim(supplierbox.Text) + " "
        ' Categories outside 101 to 150, and text that is not a number (Val 0), are reset to 101.
        ' So "99" becomes "101", while "150" is kept.
        If Val(Catbox.Text) < 101 Or Val(Catbox.Text) > 150 Then Catbox.Text = "101"
        partrec0.categoryNum0 = Trim(Catbox.Text) + " "

        ' The first character of the note records noteCk: "*" when ticked and "-" when not.
        If noteCk.Checked = True Then
            partrec0.partnote0 = "*" + Trim(NoteBox.Text) + " "
        Else
            partrec0.partnote0 = "-" + Trim(NoteBox.Text) + " "
        End If
        ' Trim removes the trailing space added above before the note is padded to 50.
        partrec0.partnote0 = Trim(partrec0.partnote0).PadRight(50)
        partrec0.partpict0 = Trim(PictureBox.Text).PadRight(35)

        ' The edit path stores the record number without padding (for example 7 becomes "7"). It
        ' updates both arrays at their current positions and then writes the record in place with
        ' saveone.
        If partnew = 0 Then
            partrec0.recordNum0 = Format(partrecnum, "####0")
            part0(partrecnum) = partrec0

            parttemp0(plistnum) = partrec0

            Call saveone(FILENAME & ".Pbr", 0, partrecnum, 1, 448)

        Else
            ' SaveNewRec is given partarayENDI and partrecnum. A partarayENDI of 0 afterwards is
            ' treated as a failed save, and the form's partnew stays 1 so the user can retry.
            Call SaveNewRec(FILENAME & ".Pbr", partarayENDI, partrecnum, 448)
            If partarayENDI = 0 Then
                MsgBox("There was an error saving reccord file full or bad file")
                nopartnum = 1
                Exit Sub

            Else
                partrec0.recordNum0 = Format(partrecnum, "####0")
                part0(partrecnum) = partrec0
                ' The new record is appended to parttemp0 by advancing temparayENDI, so the list
                ' count grows by one.
                temparayENDI += 1
                parttemp0(temparayENDI) = part0(partrecnum)
                ' All thirteen months get the four sales fields set to "0" followed by eleven
                ' spaces, twelve characters in all.
                For i = 0 To 12

                    salefileRec0.salesmonth0(i).partcost0 = "0" + Space(11)
                    salefileRec0.salesmonth0(i).partSoldEx0 = "0" + Space(11)
                    salefileRec0.salesmonth0(i).partsold0 = "0" + Space(11)
                    salefileRec0.salesmonth0(i).partsoldQut0 = "0" + Space(11)
                Next i

                ' The zeroed sales record is written at the same record number in the files for
                ' taxyear and the two years before it. For example, taxyear "12" gives
                ' FILENAME12.Pbs, FILENAME11.Pbs and FILENAME10.Pbs.
                Call saveone(FILENAME & taxyear & ".Pbs", 0, partrecnum, 24, saleLn)
                Call saveone(FILENAME & Trim(Str(Val(taxyear) - 1)) & ".Pbs", 0, partrecnum, 24, saleLn)
                Call saveone(FILENAME & Trim(Str(Val(taxyear) - 2)) & ".Pbs", 0, partrecnum, 24, saleLn)

                ' Resetting partnew means a second OK on the same part overwrites it instead of
                ' appending a duplicate.
                partnew = 0
            End If


        End If

        PartBox.Focus()
        ' The form is hidden only when the OK button itself was the sender. OkNextBut and
        ' OkCOPYBut pass their own sender, so the form stays open for the next part.
        If sender.NAME = "okbut" Then Me.Hide()

    End Sub

    Private Sub OkNextBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OkNextBut.Click

        PartBox.Focus()
        ' The flag is cleared before the call so that only a failure in this save can stop the
        ' reset below.
        nopartnum = 0
        okbut_Click(sender, e)
        If nopartnum = 1 Then
            nopartnum = 0
            Exit Sub
        End If

        savenote.Visible = True
        setToQut = 0
        Timer1.Interval = 1700
        Timer1.Enabled = True
        ' After a successful save, partrec0 is cleared and partnew is set to 1 so the next OK
        ' appends a new part. The VisibleChanged handler is then run directly against the cleared
        ' record.
        clearpart(partrec0)
        partnew = 1
        partinputform_VisibleChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Unlike OkNextBut, this does not clear partrec0. The saved values stay in place as the
    ''' starting point for a new part.
    ''' </summary>
    Private Sub OkCOPYBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OkCOPYBut.Click
        PartBox.Focus()
        PartBox.BackColor = Color.LimeGreen
        nopartnum = 0
        okbut_Click(sender, e)

        If nopartnum = 1 Then
            nopartnum = 0
            Exit Sub
        End If
        savenote.Visible = True
        addQutBox.BackColor = RGB(220, 240, 190)
        ' Adding quantity is disabled for the copy.
        addQutBox.Enabled = False
        instocklabel.Enabled = False
        setToQut = 0
        Timer1.Interval = 1700
        Timer1.Enabled = True
        partnew = 1
        ' The copy starts with no documents, matching the transparent Docbut.
        partrec0.Documents0 = "0"
        Docbut.BackColor = Color.Transparent
        partinputform_VisibleChanged(Nothing, Nothing)
    End Sub


    Private Sub exitbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles exitbut.Click
        PartBox.Focus()
        Me.Hide()
    End Sub

    Private Sub texitbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles texitbut.Click
        ' Passes 0 as sender, which exitbut_Click ignores.
        exitbut_Click(0, e)
    End Sub

    Private Sub PartBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PartBox.KeyDown, Desbox.KeyDown, Catologbox.KeyDown, Catbox.KeyDown, supplierbox.KeyDown, Normbox.KeyDown, Stockbox.KeyDown, RBackNum.KeyDown, ReOrderBox.KeyDown, OnOrderBox.KeyDown, PictureBox.KeyDown, pointsBox.KeyDown, GSTCk.KeyDown, dateBox.KeyDown, RollbackCk.KeyDown, AskQutCk.KeyDown, AskCostCk.KeyDown, AskDisCk.KeyDown, AskPriceCk.KeyDown, PackBox.KeyDown, BinBox.KeyDown, TempTagCk.KeyDown, DontPrnRetailCk.KeyDown, HireCk.KeyDown, OnHireCk.KeyDown, addvaluebox.KeyDown, LinkQtyBox.KeyDown, LinkPartnumBox.KeyDown, MustHaveCk.KeyDown, BuildCk.KeyDown, minStkCk.KeyDown, bOrdBox.KeyDown, groupComboBox.KeyDown, WeightBox.KeyDown, DepthBox.KeyDown, WidthBox.KeyDown, HeightBox.KeyDown


        ' Enter and Down move forward through the tab order, wrapping at the end, and Up moves
        ' backward. SuppressKeyPress keeps the key from reaching the control.
        If (e.KeyData = Keys.Enter) Or (e.KeyData = Keys.Down) Then

            SelectNextControl(CType(sender, System.Windows.Forms.Control), True, True, True, True)
            e.SuppressKeyPress = True
            Exit Sub

        End If
        If (e.KeyData = Keys.Up) Then
            SelectNextControl(CType(sender, System.Windows.Forms.Control), False, True, True, True)
            e.SuppressKeyPress = True
            Exit Sub

        End If
    End Sub

    Private Sub buyBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles buyBox.KeyUp, Pricebox.KeyUp

        ' Runs on key release, after the X or minus character has been typed into the box. Val
        ' stops at that character, so "110x" still reads as 110.
        If (e.KeyData = Keys.X Or e.KeyData = Keys.OemMinus Or e.KeyData = Keys.Subtract) Then

            e.SuppressKeyPress = True
            If sender.name = "Pricebox" Then
                ' Removing a tenth of the value divided by 110 leaves 100/110 of it. For example,
                ' 110 becomes 100, formatted as "100.00".
                Pricebox.Text = Format(Val(Pricebox.Text) - CDec(Val(Pricebox.Text) / 110) * 10, "0.00##")
                SelectNextControl(CType(sender, System.Windows.Forms.Control), True, True, True, True)
                e.SuppressKeyPress = True
            End If
            If sender.name = "buyBox" Then
                e.SuppressKeyPress = True
                buyBox.Text = Format(Val(buyBox.Text) - CDec(Val(buyBox.Text) / 110) * 10, "0.00##")
                SelectNextControl(CType(sender, System.Windows.Forms.Control), True, True, True, True)
            End If



        End If


    End Sub
    Private Sub buyBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Taxbox.KeyDown, WSalebox.KeyDown, Pricebox.KeyDown, Retailbox.KeyDown, Tradebox.KeyDown, RetailPerBox.KeyDown, TradePerBox.KeyDown, WSalePerBox.KeyDown, BulkPerBox.KeyDown, bulkBox.KeyDown, buyBox.KeyDown


        If (e.KeyData = Keys.Enter) Or (e.KeyData = Keys.Down) Then

            SelectNextControl(CType(sender, System.Windows.Forms.Control), True, True, True, True)
            e.SuppressKeyPress = True
            Exit Sub

        End If
        If (e.KeyData = Keys.Up) Then
            SelectNextControl(CType(sender, System.Windows.Forms.Control), False, True, True, True)
            e.SuppressKeyPress = True
            Exit Sub

        End If


        ' Any other key in these price boxes stamps the current MM-YY into dateBox; for the
        ' wholesale, bulk, trade and retail boxes only when chDatePrice0 is 0.
        If Val(AllSetup0.chDatePrice0) = 0 OrElse Not (sender Is WSalebox Or sender Is bulkBox Or sender Is Tradebox Or sender Is Retailbox) Then
            dateBox.Text = Format(Month(Now), "00") & "-" & Mid(Trim(Str(Year(Now))), 3, 2)
        End If


    End Sub
    Private Sub AmountBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles WSalebox.KeyDown, Retailbox.KeyDown, Tradebox.KeyDown, bulkBox.KeyDown


        ' C or the keypad plus adds the Taxbox percentage to the box's amount. For example, 100
        ' with a tax of 10 becomes "110.00". A tax of 0, or text that is not a number, only
        ' reformats the amount.
        If (e.KeyData = Keys.C Or e.KeyData = Keys.Add) Then


            If sender.name = "WSalebox" Then

                WSalebox.Text = Format(Val(WSalebox.Text) + (Val(WSalebox.Text) * (Val(Taxbox.Text) / 100)), "0.00##")
            End If
            If sender.name = "bulkBox" Then

                bulkBox.Text = Format(Val(bulkBox.Text) + (Val(bulkBox.Text) * (Val(Taxbox.Text) / 100)), "0.00##")
            End If
            If sender.name = "Tradebox" Then

                Tradebox.Text = Format(Val(Tradebox.Text) + (Val(Tradebox.Text) * (Val(Taxbox.Text) / 100)), "0.00##")
            End If
            If sender.name = "Retailbox" Then

                Retailbox.Text = Format(Val(Retailbox.Text) + (Val(Retailbox.Text) * (Val(Taxbox.Text) / 100)), "0.00##")
            End If
            SelectNextControl(CType(sender, System.Windows.Forms.Control), True, True, True, True)
            e.SuppressKeyPress = True
            Exit Sub
        End If


        If (e.KeyData = Keys.Enter) Or (e.KeyData = Keys.Down) Then

            SelectNextControl(CType(sender, System.Windows.Forms.Control), True, True, True, True)
            e.SuppressKeyPress = True
            Exit Sub

        End If
        If (e.KeyData = Keys.Up) Then
            SelectNextControl(CType(sender, System.Windows.Forms.Control), False, True, True, True)
            e.SuppressKeyPress = True
            Exit Sub

        End If

        ' Typing any other key here stamps the current two-digit month and year into dateBox, but
        ' only when chDatePrice0 is 0.
        If Val(AllSetup0.chDatePrice0) = 0 Then
            dateBox.Text = Format(Month(Now), "00") & "-" & Mid(Trim(Str(Year(Now))), 3, 2)
        End If

    End Sub


    Private Sub Tminbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub tmaxbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmaxbut.Click


        PartBox.Focus()


        ' Restores a fixed size of 768 by 700 rather than maximising the form.
        Me.Height = 700
        Me.Width = 768

    End Sub

    Private Sub exitbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles exitbut.MouseEnter, AskQutCk.MouseEnter, AskCostCk.MouseEnter, AskDisCk.MouseEnter, AskPriceCk.MouseEnter, PackBox.MouseEnter, BinBox.MouseEnter, TempTagCk.MouseEnter, DontPrnRetailCk.MouseEnter, HireCk.MouseEnter, OnHireCk.MouseEnter, addvaluebox.MouseEnter, listsuppBut.MouseEnter, LinkQtyBox.MouseEnter, LinkPartnumBox.MouseEnter, catLabel.MouseEnter, supLabel.MouseEnter, PictBut.MouseEnter, PictBut.Enter, OkNextBut.MouseEnter, OkNextBut.Enter, OkCOPYBut.MouseEnter, OkCOPYBut.Enter, MustHaveCk.MouseEnter, BuildCk.MouseEnter, minStkCk.MouseEnter, addQutBox.MouseEnter

        ' Shows the hovered or focused control's Tag as help text, read late-bound from sender.
        helpbox.Text = sender.tag
    End Sub

    Private Sub helpBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles helpBut.Click

        PartBox.Focus()
        loadhelp("stadd.htm")

    End Sub

    Private Sub desbox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Desbox.Leave, groupComboBox.Leave
        Dim t As String

        ' Padding to 45 and keeping one plus 44 characters always leaves 45 characters, with the
        ' first letter capitalised. For example, "widget" becomes "Widget" followed by 39 spaces,
        ' and longer text is cut to 45.
        t = CStr(sender.Text).PadRight(45)
        sender.Text = UCase(Mid(t, 1, 1)) & Mid(t, 2, 44)

    End Sub

    Private Sub memoBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NoteBox.KeyDown
        ' Enter jumps straight to OK, and suppressing the key keeps it from adding a line to the
        ' note. Down also jumps to OK but is not suppressed.
        If (e.KeyData = Keys.Enter) Then
            okbut.Focus()
            e.SuppressKeyPress = True
        End If

        If (e.KeyData = Keys.Down) Then
            okbut.Focus()


        End If
        If (e.KeyData = Keys.Up) Then
            SelectNextControl(CType(sender, System.Windows.Forms.Control), False, True, True, True)


        End If
    End Sub

    Private Sub namebox_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PartBox.MouseEnter, helpBut.MouseEnter, tmaxbut.MouseEnter, texitbut.MouseEnter, Tminbut.MouseEnter, okbut.MouseEnter, Docbut.MouseEnter, Printbut.MouseEnter, Desbox.MouseEnter, Taxbox.MouseEnter, WSalebox.MouseEnter, Pricebox.MouseEnter, Catologbox.MouseEnter, Catbox.MouseEnter, supplierbox.MouseEnter, Normbox.MouseEnter, Stockbox.MouseEnter, RBackNum.MouseEnter, Retailbox.MouseEnter, Tradebox.MouseEnter, ReOrderBox.MouseEnter, OnOrderBox.MouseEnter, PictureBox.MouseEnter, pointsBox.MouseEnter, BuildBut.MouseEnter, NoteBox.MouseEnter, listCatBut.MouseEnter, GSTCk.MouseEnter, RetailPerBox.MouseEnter, TradePerBox.MouseEnter, WSalePerBox.MouseEnter, TaxRBox.MouseEnter, TaxTBox.MouseEnter, Taxwbox.MouseEnter, dateBox.MouseEnter, RollbackCk.MouseEnter, TaxBBox.MouseEnter, BulkPerBox.MouseEnter, bulkBox.MouseEnter, buyBox.MouseEnter, bOrdBox.MouseEnter, groupComboBox.MouseEnter
        helpbox.Text = sender.tag

    End Sub

    Private Sub PictBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictBut.Click
        ' Any failure below, such as a cancelled dialog or an existing folder, is skipped
        ' without a message. A failed copy stops before the file name is stored.
        On Error Resume Next
        Dim defaultdir As String
        Dim defaultdir2 As String, FILE As String
        ' The starting folder is saved here so ChDir can restore it after the file dialog, which
        ' may change the current directory.
        defaultdir = CurDir() & "\"

        ' Spelt as MkDir below and the picture viewers spell it, for file systems that tell case apart.
        If Trim(NetPath) = "" Then
            defaultdir2 = CurDir() & "\Pictures\"
        Else
            defaultdir2 = NetPath & "Pictures\"


        End If
        ' With an empty NetPath this creates a relative Pictures folder in the current directory,
        ' which is the same folder as defaultdir2.
        MkDir(NetPath & "Pictures")
        docmanform.OpenFileDialog1.InitialDirectory = defaultdir2

        docmanform.OpenFileDialog1.FileName = ""
        docmanform.OpenFileDialog1.Filter = "Documents ( *.bmp *.jpg *.gif *.wmf *.tif *.pif)|*.bmp;*.gif;*.jpg;*.wmf;*.tif;*.pif|All files (*.*)|*.*"
        docmanform.OpenFileDialog1.ShowDialog()
        ' Brings this form back in front after the dialog, which belongs to docmanform.
        Activate()
        Me.BringToFront()

        FILE = docmanform.OpenFileDialog1.FileName
        ChDir(defaultdir)

        ' A cancelled dialog leaves FileName empty. LastIndexOfAny then returns -1 and Substring(0)
        ' is empty, so the routine exits here.
        If FILE.Substring(FILE.LastIndexOfAny("\/".ToCharArray()) + 1) = "" Then Exit Sub


        ' A file already in the pictures folder (compared without regard to case) is used as it
        ' is. Any other file is copied into that folder under the same name.
        If Trim(UCase(FILE)) = UCase(defaultdir2 & FILE.Substring(FILE.LastIndexOfAny("\/".ToCharArray()) + 1)) Then
            Rub = FILE.Substring(FILE.LastIndexOfAny("\/".ToCharArray()) + 1)
        Else
            Rub = FILE.Substring(FILE.LastIndexOfAny("\/".ToCharArray()) + 1)
            Err.Clear()
            FileCopy(FILE, defaultdir2 & Rub)
            If Err.Number <> 0 Then
                MsgBox("The picture could not be copied to the pictures folder", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End If

        ' Only the bare file name is stored. The viewer rebuilds the full path from NetPath and
        ' the Pictures folder.
        PictureBox.Text = Trim(Rub)
        PictureBox.Focus()

        ' A picture that fails to load leaves the stored name unchanged, and no message is shown.
        On Error Resume Next
        Pictureview.ImageLocation = NetPath & "Pictures\" & PictureBox.Text
        Pictureview.Load()
    End Sub


End Class
