' Recalculates an invoice held in 80 line slots. Marker rows are turned into totals, sub-totals,
' discounts and box summaries, and ordinary rows are added into labour, parts, tax, points, weight
' and cubic totals. The work reads and writes shared form state: the line array ivlist0, its
' last-seen copy IvListOrig0, the header IvTopRec0 and the per-row text boxes. Any line that
' differs from its last-seen copy triggers stock and sales adjustments. After that the copy is
' refreshed, so the next recalculation adjusts only new changes.
Option Strict Off
Option Explicit On
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic.ControlChars
Imports Microsoft.Win32
Imports System.IO.Ports
Imports C1.Win.C1BarCode
Imports RareFind.DigitalDocumentCreation

Partial Public Class InvTopForm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Every running total is reset here, so each call rebuilds the totals from the rows alone. The
    ''' sub-total and box accumulators are also cleared partway through the loop, each time their
    ''' marker row is reached.
    ''' </summary>
    Private Sub InvReTotal()
        subtot = 0
        subtax = 0
        totsell = 0
        totcost = 0
        totTax = 0
        totlabour = 0
        labourcost = 0
        totparts = 0
        Partscost = 0
        PointsTot = 0
        Weighttot = 0
        Heighttot = 0
        Widthtot0 = 0
        Thicktot = 0
        cubicTot = 0
        unitcubic = 0
        Dim boxCount As Integer = 0
        ' Rows are handled in order. Marker rows can therefore only see the totals of the rows
        ' above them.
        For i As Integer = 1 To 80
            partbox(i).ForeColor = colorbut(Val(ivlist0(i).spare0))

            ' Raises a line's points rate to at least the setup's points-per-dollar value.
            If Val(ivlist0(i).Points0) < Val(AllSetup0.PointsPerDoll0) Then ivlist0(i).Points0 = Trim(AllSetup0.PointsPerDoll0)
            ' A TOTAL row takes the whole running total and shows tax as its cost split. Jumping
            ' to skipit keeps the row from being added into the totals again. It also clears the
            ' sub-total, so a later sub-total starts fresh.
            If UCase(Mid(ivlist0(i).partnum0, 1, 9)) = "- TOTAL -" Then
                ivlist0(i).Sell0 = totsell.ToString.PadRight(10)
                ivlist0(i).cost0 = (totsell - totTax).ToString.PadRight(10)
                sell = Val(ivlist0(i).Sell0)
                ivlist0(i).tax0 = "    "
                TaxPer = 0
                tax = totTax
                ivlist0(i).Qty0 = Space(6)
                qty = 1
                subtot = 0 : subtax = 0
                ivlist0(i).FileName0 = Space(8)
                ivlist0(i).Points0 = " "
                ivlist0(i).Retail0 = Space(10)
                ivlist0(i).bin0 = Space(6)
                ivlist0(i).linkQty0 = Space(6)
                GoTo skipit
            ElseIf UCase(Mid(ivlist0(i).partnum0, 1, 13)) = "- SUB-TOTAL -" Then
                ivlist0(i).Sell0 = subtot.ToString.PadRight(10)
                ivlist0(i).cost0 = (subtot - subtax).ToString.PadRight(10)
                sell = Val(ivlist0(i).Sell0)
                ivlist0(i).tax0 = "    "
                TaxPer = 0
                tax = subtax
                ivlist0(i).Qty0 = Space(6)
                qty = 1
                subtot = 0 : subtax = 0
                ivlist0(i).FileName0 = Space(8)
                ivlist0(i).Points0 = " "
                ivlist0(i).Retail0 = Space(10)
                ivlist0(i).bin0 = Space(6)
                ivlist0(i).linkQty0 = Space(6)
                GoTo skipit
            ElseIf UCase(Mid(ivlist0(i).partnum0, 1, 14)) = "-SUB DISCOUNT-" Then
                If subtot = 0 Then
                    ivlist0(i).partnum0 = ""
                    MsgBox("Can not be done with 0 subtotal", , "Sub Discount")
                Else
                    tot1 = 0 : tot2 = 0
                    tot1 = CDec(Val(InputBox("Type Sub Discount eg. [ 15 ]" & Chr(13) & _
                                     " OR  Sub Charge eg. [-15 ]" & Chr(13) & Chr(13) & _
                    "Note: If amounts are changed the Discount will not self adjust. Sub discount will need to be redone.", "DO SUB DISCOUNT", " ")))
                    ' A zero entry blanks the row. Jumping to skipit3 skips the accumulation
                    ' steps, so the row adds nothing.
                    If tot1 = 0 Then ivlist0(i).partnum0 = Space(15) : ivlist0(i).cost0 = "0".PadRight(10) : ivlist0(i).Sell0 = "0".PadRight(10) : sell = 0 : tax = 0 : GoTo skipit3
                    If tot1 > 0 Then
                        ivlist0(i).partnum0 = "-Sub Adjust " & tot1.ToString & "%".PadRight(15)
                        tot2 = tot1
                    Else
                        tot2 = 0 - tot1
                        ivlist0(i).partnum0 = "-Sub Charge " & tot2.ToString & "%".PadRight(15)
                    End If
                    ' Worked example: with subtot 115 and subtax 15, cost is 100 and TaxPer is 15.
                    ' An entry of 10 gives tot2 of 10, cost0 of -10 and Sell0 of -11.5, which then
                    ' reduces the sub-total and total.
                    cost = subtot - subtax
                    If cost <> 0 Then TaxPer = subtax / cost * 100
                    tot2 = cost * (tot2 / 100)
                    If tot1 > 0 Then
                        ivlist0(i).cost0 = Format(0 - tot2, CF)
                    Else
                        ivlist0(i).cost0 = Format(tot2, CF)
                    End If
                    ivlist0(i).tax0 = Format(TaxPer, "0.##").PadRight(4)
                    ivlist0(i).Sell0 = Format(Val(ivlist0(i).cost0) + Val(ivlist0(i).cost0) * (Val(ivlist0(i).tax0) / 100), "0.##")
                    ivlist0(i).Qty0 = Space(6)
                    ivlist0(i).FileName0 = Space(8)
                    ivlist0(i).Retail0 = Space(10)
                    ivlist0(i).bin0 = Space(6)
                    ivlist0(i).linkQty0 = Space(6)
                End If
            ElseIf UCase(Mid(ivlist0(i).partnum0, 1, 6)) = "|-BOX-" Or UCase(Mid(ivlist0(i).partnum0, 1, 5)) = "-BOX-" Then
                boxCount = boxCount + 1
                ivlist0(i).partnum0 = (Mid(ivlist0(i).partnum0, 1, 6) & boxCount.ToString).PadRight(15)
                ivlist0(i).partname0 = (" Weight = " & Trim(Weighttot.ToString) & "Kg.   Cubic =" & Format(cubicTot / 1000, "0.000") & "m\3").PadRight(45)
                ivlist0(i).Sell0 = Space(10)
                ivlist0(i).tax0 = 0.ToString.PadRight(4)
                ivlist0(i).Qty0 = Space(6)
                ivlist0(i).FileName0 = Space(8)
                ivlist0(i).Points0 = " "
                ivlist0(i).Retail0 = Space(10)
                ivlist0(i).bin0 = Space(6)
                ivlist0(i).linkQty0 = Space(6)
                Weighttot = 0 : Heighttot = 0 : Widthtot0 = 0 : Thicktot = 0 : cubicTot = 0 : unitcubic = 0
            End If

            ' Works like the sub discount, but on the whole invoice total so far. It prompts every
            ' time because the renamed row no longer matches.
            If UCase(Mid(ivlist0(i).partnum0, 1, 12)) = "- DISCOUNT -" Then
                tot1 = 0 : tot2 = 0
                tot1 = CDec(Val(inputboxf(Me, "Type Discount eg. [ 15 ]" & Chr(13) & _
                                 " OR  Surcharge eg. [-15 ]", "Note: Discounts Do Not Re-adjust.", Perdis)))
                If tot1 = 0 Then ivlist0(i).partnum0 = Space(15) : ivlist0(i).cost0 = "0".PadRight(10) : ivlist0(i).Sell0 = "0".PadRight(10) : sell = 0 : tax = 0 : GoTo skipit3
                If tot1 > 0 Then
                    ivlist0(i).partnum0 = "- Discount " & tot1.ToString & "%".PadRight(15)
                    tot2 = tot1
                Else
                    tot2 = 0 - tot1
                    ivlist0(i).partnum0 = "- Surcharge " & tot2.ToString & "%".PadRight(15)
                End If
                cost = totsell - totTax
                If cost <> 0 Then TaxPer = totTax / cost * 100
                tot2 = cost * (tot2 / 100)

                If tot1 > 0 Then
                    ivlist0(i).cost0 = Format(0 - tot2, CF)
                Else
                    ivlist0(i).cost0 = Format(tot2, CF)
                End If
                ivlist0(i).tax0 = Format(TaxPer, "0.##").PadRight(4)

                ivlist0(i).Sell0 = Format(Val(ivlist0(i).cost0) + Val(ivlist0(i).cost0) * (Val(ivlist0(i).tax0) / 100), "0.##")
                ivlist0(i).Qty0 = Space(6)
                ivlist0(i).FileName0 = Space(8)
                ivlist0(i).Retail0 = Space(10)
                ivlist0(i).bin0 = Space(6)
                ivlist0(i).linkQty0 = Space(6)
            End If
            sell = Val(ivlist0(i).Sell0)

            TaxPer = Val(ivlist0(i).tax0)
            ' Adjustment rows count with zero cost, so their whole sell amount affects only markup
            ' and tax.
            If Mid(ivlist0(i).partnum0, 1, 11) = "- Surcharge" Or Mid(ivlist0(i).partnum0, 1, 10) = "- Discount" _
            Or Mid(ivlist0(i).partnum0, 1, 11) = "-Sub Charge" Or Mid(ivlist0(i).partnum0, 1, 11) = "-Sub Adjust" Then
                cost = 0
            Else
                cost = Val(ivlist0(i).cost0)
            End If
            nogst = Val(ivlist0(i).TaxBeforMarkup0)
            ' A line whose tax-before-markup flag differs from the setup is forced to match it.
            ' taxchk is not reset in this method, so the warning box appears only until taxchk has
            ' been set once.
            If CInt(Val(ivlist0(i).TaxBeforMarkup0)) <> CInt(Val(AllSetup0.TaxBeforMarkup0)) Then
                ivlist0(i).TaxBeforMarkup0 = AllSetup0.TaxBeforMarkup0
                If taxchk = 0 Then MsgBox("Check GST or Sales Tax is set Right in Setups! ", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "DANGER TAX SETTING MAY BE WRONG")
                nogst = Val(AllSetup0.TaxBeforMarkup0)
                taxchk = 1
            End If
            qty = Val(ivlist0(i).Qty0)
            ' A blank quantity counts as 1, while an explicit "0" stays 0, so zero-quantity lines
            ' add nothing.
            If qty = 0 And Trim(ivlist0(i).Qty0) <> "0" Then qty = 1
            ' The tax is per unit and is multiplied by qty wherever it is added in.
            tax = GetTaxF(cost, sell, TaxPer, nogst)

            ' A line counts as labour when "LABOUR" appears in the first 8 characters of its part
            ' number. Everything else counts as parts.
            If InStr(UCase(Mid(ivlist0(i).partnum0, 1, 8)), "LABOUR") > 0 Then
                totlabour = totlabour + CDec(Val(Format(sell * qty, "0.00")))
                labourcost = labourcost + cost * qty
            Else
                totparts = totparts + CDec(Val(Format(sell * qty, "0.00")))
                Partscost = Partscost + cost * qty
            End If
            ' Weight and cubic totals are built only for stock-linked lines, and only when the
            ' company setup turns weight calculation on. If the part record points to a linked
            ' record, that linked record is loaded and used instead.
            If Trim(ivlist0(i).FileName0) <> "" And Val(CompSetup0.WeightCalc0) = 1 Then
                loadone(Trim(ivlist0(i).FileName0) + ".Pbr", 0, _
                        Val(ivlist0(i).recordNum0), 1, 448)
                If Val(partrec0.LinkPartrecnum0) > 0 Then
                    loadone(Trim(ivlist0(i).FileName0) + ".Pbr", 0, _
                           Val(partrec0.LinkPartrecnum0), 1, 448)
                End If
                If UCase(Trim(partrec0.partnum0)) = UCase(Trim(ivlist0(i).partnum0)) And Trim(ivlist0(i).Qty0) <> "0" Then
                    ' A negative dimension on the part discards the cubic built up so far before
                    ' this part's volume is added.
                    If Val(partrec0.Height0) < 0 Then cubicTot = 0
                    If Val(partrec0.Width0) < 0 Then cubicTot = 0
                    If Val(partrec0.Thick0) < 0 Then cubicTot = 0
                    Heighttot = Math.Abs(Val(partrec0.Height0)) : Widthtot0 = Math.Abs(Val(partrec0.Width0))
                    Thicktot = Math.Abs(Val(partrec0.Thick0))
                    unitcubic = Heighttot * Widthtot0 * Thicktot
                    ' A blank quantity counts as one unit, matching the qty default above.
                    If Trim(ivlist0(i).Qty0) = "" Then
                        cubicTot = cubicTot + unitcubic
                        Weighttot = Weighttot + CDec(Val(partrec0.Weight0))
                    Else
                        cubicTot = cubicTot + unitcubic * CDec(Val(ivlist0(i).Qty0))
                        Weighttot = Weighttot + CDec(Val(partrec0.Weight0) * Val(ivlist0(i).Qty0))
                    End If
                Else
                    MsgBox("Weight and Cubic Totals may not be right as a stock item was not found!")
                End If
            End If
            PointsTot = PointsTot + sell * qty * Val(ivlist0(i).Points0)
            ' Each line amount is rounded to 4 decimals before it is added. The totals are only
            ' cut to 2 decimals after the loop.
            subtot = subtot + CDec(Val(Format(sell * qty, "0.0000")))
            totsell = totsell + CDec(Val(Format(sell * qty, "0.0000")))


            totcost = totcost + cost * qty
            totTax = totTax + tax * qty
            subtax = subtax + tax * qty
skipit3:
' Both labels lead here, so marker rows and blanked rows still refresh their text boxes and go
' through the change check below.
skipit:
            If Trim(ivlist0(i).FileName0) <> "" Then
                partbox(i).Text = RTrim(ivlist0(i).partnum0 & " " & ivlist0(i).partname0)
            Else
                partbox(i).Text = RTrim(ivlist0(i).partnum0 & ivlist0(i).partname0)
            End If
            ' Shows the ex-tax amount. For a TOTAL row this is totsell minus totTax, because qty
            ' is 1.
            costbox(i).Text = CY & Format((sell - tax) * qty, CF)
            taxbox(i).Text = Trim(ivlist0(i).tax0)

            sellbox(i).Text = Format(sell * qty, "c")
            Qtybox(i).Text = Trim(ivlist0(i).Qty0)
            ' When the loop ends, PageLen0 holds the index of the last row that has any content.
            If Trim(ivlist0(i).partnum0) <> "" Or Trim(ivlist0(i).partname0) <> "" Or _
            Val(ivlist0(i).Sell0) <> 0 Or Val(ivlist0(i).cost0) <> 0 Then IvTopRec0.PageLen0 = i.ToString

            ' The old version of the line is passed with flag 1 and the new version with flag 0.
            ' The month comes from characters 5-6 of crdate and the year from characters 1-4. Only
            ' invoices whose status letter is one of N, J, L, H or B are adjusted.
            If IvListOrig0(i).recordNum0 <> ivlist0(i).recordNum0 Or _
            Val(IvListOrig0(i).cost0) <> Val(ivlist0(i).cost0) Or Val(IvListOrig0(i).Sell0) <> _
            Val(ivlist0(i).Sell0) Or Val(IvListOrig0(i).Qty0) <> Val(ivlist0(i).Qty0) Then
                ' Get & preserve last totals to adjust stock and Sales

                If InStr("NJLHB", IvTopRec0.Stat0) > 0 Then
                    AdjustStockAndSales(0, IvListOrig0(i), IvTopRec0.Stat0, _
                   Val(Mid(Trim(IvTopRec0.crdate0), 5, 2)), Val(Mid(Trim(IvTopRec0.crdate0), 1, 4)), 1)
                    AdjustStockAndSales(0, ivlist0(i), IvTopRec0.Stat0, _
                   Val(Mid(Trim(IvTopRec0.crdate0), 5, 2)), Val(Mid(Trim(IvTopRec0.crdate0), 1, 4)), 0)

                End If
            End If
            ' Refreshing the copy here makes sure an unchanged line is not adjusted again on the
            ' next call.
            IvListOrig0(i) = ivlist0(i)

        Next
        If Row = 0 Then
            Row = 1
        End If
        pointTxtBox.Text = (ivlist0(Row).Points0)
        ' Cash rounding moves the last cent digit to 0 or 5. For example, 12.32 becomes 12.30,
        ' 12.37 becomes 12.35 and 12.38 becomes 12.40. Negative totals are rounded by their
        ' absolute value. Only invTotal0 is rounded: InvTotLabel shows the unrounded totsell,
        ' while the outstanding amount uses the rounded total.
        If Val(CompSetup0.round0) = 1 Then
            IvTopRec0.invTotal0 = Format(totsell, "0.00")
            tot = Val(IvTopRec0.invTotal0)
            Dim tox As Decimal = Val(Strings.Right(IvTopRec0.invTotal0, 1)) / 100

            Dim negTot As Boolean = tot < 0
            If negTot Then tot = -tot
            If tox < 0.03 Then tot = tot - tox
            If tox > 0.02 And tox < 0.08 Then tot = tot - tox + 0.05
            If tox > 0.07 Then tot = tot - tox + 0.1
            If negTot Then tot = -tot
            IvTopRec0.invTotal0 = Format(tot, "0.00")
        Else
            IvTopRec0.invTotal0 = Format(totsell, "0.00")
        End If
        IvTopRec0.LabourTot0 = Format(totlabour, "0.00")
        totTax = Val(Format(totTax, "0.00"))
        totsell = Val(Format(totsell, "0.00"))
        IvTopRec0.invtaxtot0 = Format(totTax, CF)
        ' Profit is the labour markup plus the parts markup, less total tax.
        IvTopRec0.ProfitXTaxTot0 = Format(totlabour - labourcost + _
        (totparts - Partscost) - totTax, "0.00")
        IvTopRec0.pointBAL0 = Format(Fix(PointsTot), "0")

        pointsLabel.Text = Format(Fix(PointsTot), "0")
        partscostLabel.Text = Format(Partscost, "c")
        partmarkLabel.Text = Format(totparts - Partscost, "c")
        partsellLabel.Text = Format(totparts, "c")
        labCostLabel.Text = Format(labourcost, "c")
        LabMarkLabel.Text = Format(totlabour - labourcost, "c")
        LabSellLabel.Text = Format(totlabour, "c")
        TotMarkLabel.Text = Format(totlabour - labourcost + _
        (totparts - Partscost) - totTax, "c")
        ExTaxTotLabel.Text = Format(totsell - totTax, "c")
        TaxTotLabel.Text = Format(totTax, "c")
        InvTotLabel.Text = Format(totsell, "c")
        PartPaidLabel.Text = Format(Val(IvTopRec0.PartPaid0), "c")
        OStandingLabel.Text = Format(Val(IvTopRec0.invTotal0) - _
        Val(IvTopRec0.PartPaid0), "c")
        ' Turning the timer off and on again restarts its 300 ms countdown, so a burst of
        ' recalculations fires it only once.
        If StockPanel.Visible Then
            Timer1.Enabled = False : Timer1.Interval = 300 : Timer1.Enabled = True
        End If
    End Sub


End Class
