' Draws the body of one printed page of an invoice-type document: the header fields, the column
' headings, the item rows and, when required, a conditions box at the foot. Before drawing, it
' fills in today's date on an invoice that has been neither printed nor emailed, may set the
' printed flag, and saves the invoice. Item rows come from ivlist0 and are indexed by the shared
' counter J, which is never reset here, so each call carries on from the last row printed. When a
' page fills up, it prints the page number, sets the ByRef bottom to 0 and returns early.
Option Strict Off
Option Explicit On
Imports RareFind.DigitalDocumentCreation


Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' e is passed unchanged to every print helper, ivname is the document label used in the
    ''' header, and bottom is the lowest y position item rows may use. bottom is set to 0 on every
    ''' early return.
    ''' </summary>
    Private Sub Printinvoicebody(ByVal e As Object, ByVal ivname As String, ByRef bottom As Integer)
        Dim printleft As Integer
        Dim vert As Integer
        Dim cond2 As String
        Dim width As Integer

        ' The date is only overwritten while both status fields read 0, so once an invoice has
        ' been printed or emailed, a reprint keeps its original date.
        If Val(IvTopRec0.printStat0) = 0 And Val(IvTopRec0.sentEmail0) = 0 Then
            IvTopRec0.IDay0 = dateday0
            IvTopRec0.IMonth0 = datemonth0
            IvTopRec0.IYear0 = dateyear0
            InvTopForm.DayBox.Text = Trim(IvTopRec0.IDay0)
            InvTopForm.MonBox.Text = Trim(IvTopRec0.IMonth0)
            InvTopForm.YearBox.Text = Trim(IvTopRec0.IYear0)
        End If
        ' The printed flag is only set when both P and emailType are 0.
        If P = 0 And emailType = 0 Then
            InvTopForm.YesPrintedCk.Checked = True
            IvTopRec0.printStat0 = "1"
        End If
        'write new print stat and invoice no.
        saveInvoice(IvTopRec0.IPre0, Val(IvTopRec0.recordnum0))
        If Val(CompSetup0.TwoAddress0) = 1 Then
            Call print2address(e, vert, printleft)
        Else
            Call print1address(e, vert, printleft)
        End If
        If Val(CompSetup0.useXML20) = 1 Then
            ' The barcode text joins the order number and the prefix plus record number, each
            ' after its fixed bracketed tag. The image is drawn only when Rub, as the caller left
            ' it, names one of the two document types.
            C1BarCode1.Text = "(400)" & Trim(IvTopRec0.order0) & "(90)" & IvTopRec0.IPre0 & Trim(IvTopRec0.recordnum0)

            If Rub = "Pick Slip" Or Rub = "Delivery Docket" Then
                vert = 130
                printleft = 485
                PrintImage(e, C1BarCode1.GetImage(System.Drawing.Imaging.ImageFormat.Bmp), printleft, vert, 280, 60)
            End If

        End If

        PrintText(e, ivname & " No.", 500, 204)
        ' Val of a prefix that is non-numeric or empty is 0, so such prefixes print the bare
        ' number. Otherwise the number gets datedash0 and then the two-digit year, month and day
        ' with no separators, since Mid(IYear0, 3, 2) takes the 3rd and 4th characters of the
        ' year.
        If Val(IvTopRec0.IPre0) = 0 Then
            PrintText(e, IvTopRec0.IPre0 & Trim(IvTopRec0.recordnum0), 645, 204)
        Else
            PrintText(e, IvTopRec0.IPre0 & Trim(IvTopRec0.recordnum0) & datedash0 & Mid(IvTopRec0.IYear0, 3, 2) & IvTopRec0.IMonth0 & IvTopRec0.IDay0, 645, 204)
        End If
        If IvTopRec0.Stat0 <> "J" Then
            PrintText(e, ivname & " Date", 500, 229)
            PrintText(e, IvTopRec0.IDay0 & datedash0 & IvTopRec0.IMonth0 & datedash0 & IvTopRec0.IYear0, 645, 229)
        Else
            PrintText(e, "Job Start Date", 500, 229)
            ' For status "J" the date comes from crdate0, read as 4 year, 2 month and 2 day
            ' characters and reordered to day-month-year, followed by time0.
            PrintText(e, Mid(IvTopRec0.crdate0, 7, 2) & "-" & Mid(IvTopRec0.crdate0, 5, 2) & "-" & Mid(IvTopRec0.crdate0, 1, 4) & "  " & IvTopRec0.time0, 640, 229)
        End If
        PrintText(e, "Account Number", 500, 254)
        PrintText(e, IvTopRec0.Actnum0, 645, 254)

        ' The rep name is placed in the first of the job, order and tax rows whose own field is
        ' empty. Setting norep to 1 afterwards stops later rows repeating it. A non-zero RepNoPrt0
        ' starts norep at 1 and so suppresses the rep. servPrt0 picks the sales rep (0) or the
        ' service rep (1).
        Dim norep As Integer
        norep = Val(CompSetup0.RepNoPrt0)
        If Trim(IvTopRec0.job0) = "" And norep = 0 Then
            If Trim(User0(Val(IvTopRec0.Staff0)).username0) <> "" And Val(CompSetup0.servPrt0) = 0 Then
                PrintText(e, "Sales Rep ", 500, 279)
                PrintText(e, Trim(User0(Val(IvTopRec0.Staff0)).username0), 645, 279)
            End If
            If Trim(User0(Val(IvTopRec0.ServiceMan0)).username0) <> "" And Val(CompSetup0.servPrt0) = 1 Then
                PrintText(e, "Service Rep ", 500, 279)
                PrintText(e, Trim(User0(Val(IvTopRec0.ServiceMan0)).username0), 645, 279)
            End If
            norep = 1
        Else
            If Trim(IvTopRec0.job0) <> "" Then
                PrintText(e, AllSetup0.InvjobName0, 500, 279)
            End If
            PrintText(e, Trim(IvTopRec0.job0), 645, 279)
        End If
        If Trim(IvTopRec0.order0) = "" And norep = 0 Then
            If Trim(User0(Val(IvTopRec0.Staff0)).username0) <> "" And Val(CompSetup0.servPrt0) = 0 Then
                PrintText(e, "Sales Rep ", 500, 304)
                PrintText(e, Trim(User0(Val(IvTopRec0.Staff0)).username0), 645, 304)
            End If
            If Trim(User0(Val(IvTopRec0.ServiceMan0)).username0) <> "" And Val(CompSetup0.servPrt0) = 1 Then
                PrintText(e, "Service Rep ", 500, 304)
                PrintText(e, Trim(User0(Val(IvTopRec0.ServiceMan0)).username0), 645, 304)
            End If
            norep = 1
        Else
            PrintText(e, AllSetup0.InvOrderName0, 500, 304)
            PrintText(e, Trim(IvTopRec0.order0), 645, 304)
        End If
        ' The third row also needs a non-job status for the rep. Jobs show hours when they are
        ' non-zero; otherwise a non-empty tax number is printed.
        If Trim(IvTopRec0.taxnum0) = "" And norep = 0 And IvTopRec0.Stat0 <> "J" Then
            If Trim(User0(Val(IvTopRec0.Staff0)).username0) <> "" And Val(CompSetup0.servPrt0) = 0 Then
                PrintText(e, "Sales Rep ", 500, 329)
                PrintText(e, Trim(User0(Val(IvTopRec0.Staff0)).username0), 645, 329)
            End If
            If Trim(User0(Val(IvTopRec0.ServiceMan0)).username0) <> "" And Val(CompSetup0.servPrt0) = 1 Then
                PrintText(e, "Service Rep ", 500, 329)
                PrintText(e, Trim(User0(Val(IvTopRec0.ServiceMan0)).username0), 645, 329)
            End If
        ElseIf Val(IvTopRec0.JobHours0) <> 0 And IvTopRec0.Stat0 = "J" Then
            PrintText(e, "EHRS", 500, 329)
            PrintText(e, Trim(IvTopRec0.JobHours0), 645, 329)
        ElseIf Trim(IvTopRec0.taxnum0) <> "" Then
            PrintText(e, "ABN / Tax Number", 500, 329)
            PrintText(e, Trim(IvTopRec0.taxnum0), 645, 329)
        End If

        norep = 0
        '********************************************List header
        PFontSize = 10
        ' With quantities hidden, QutAjust becomes 60, and every column below that subtracts it
        ' moves 60 left. A positive QutAjust puts Qty in a right-hand column with a divider at x
        ' 490, while 0 puts it at x 30.
        If CompSetup0.noPrintQty0 <> "1" Then
            If QutAjust > 0 Then
                If Val(CompSetup0.blueBox0) = 1 Then PForeColor = System.Drawing.Color.RoyalBlue
                PrintLine(e, 490, 383, 490, bottom + 30)
                PForeColor = System.Drawing.Color.Black
                PrintText(e, "Qty.", 510, 360)
            Else
                PrintText(e, "Qty.", 30, 360)
            End If
        Else
            QutAjust = 60
        End If
        PrintText(e, "Description", 210 - QutAjust, 360)

        ' The same test decides the extra middle column for both the heading and the row width
        ' further down. For its heading, bin beats discount, and discount beats R.R.P.
        If (IvTopRec0.rate0 <> "R" And CompSetup0.Printretail0 = "1") Or CompSetup0.PrintBin0 = "1" Or P = 2 Then
            If Val(CompSetup0.printBox0) = 1 Or exportboxs = 1 Then
                If Val(CompSetup0.blueBox0) = 1 Then PForeColor = System.Drawing.Color.RoyalBlue
                PrintLine(e, 470 - QutAjust, 383, 470 - QutAjust, bottom + 30)
                PForeColor = System.Drawing.Color.Black
            End If
            If CompSetup0.PrintBin0 = "1" Or P = 2 Then
                PrintText(e, "  Bin No.", 475 - QutAjust, 360)
            ElseIf CompSetup0.Prtdiscount0 = "1" Then
                PrintText(e, "Discount", 475 - QutAjust, 360)
            Else
                PrintText(e, "Unit R.R.P", 470 - QutAjust, 360)
            End If
        End If

        If CompSetup0.printunitwithTax0 = "1" Then
            PrintText(e, "Each Price+", 550, 360)
        Else
            PrintText(e, "Unit ExPrice", 550, 360)
        End If
        PrintText(e, "Tax", 640, 360)
        If CompSetup0.printExTax0 = "1" Then
            PrintText(e, "Ex Total", 690, 360)
        Else
            PrintText(e, "Total", 700, 360)
        End If

        '**************vertical bar
        PFontSize = 10
        vert = 395
        Dim leftprint As Integer
        ' leftprint is passed to TextLongprintinv as the description width. It is narrower when
        ' the middle column is present.
        If (IvTopRec0.rate0 <> "R" And CompSetup0.Printretail0 = "1") Or CompSetup0.PrintBin0 = "1" Or P = 2 Then
            leftprint = 385
        Else
            leftprint = 485
        End If

        ' The loop stops when J equals PageLen0, so a call that starts with J at the end skips
        ' straight to the conditions logic.
        Do Until J = CInt(Val(IvTopRec0.PageLen0))
            J = J + 1
            ' With HideLines on (and P not 2), priced lines that don't start with "-" are skipped
            ' via label 95, without moving vert or checking for a page break.
            If Val(CompSetup0.HideLines0) = 1 And P <> 2 And Val(ivlist0(J).Sell0) <> 0 And Mid(ivlist0(J).partnum0, 1, 1) <> "-" Then
                GoTo 95
            End If
            '    BARS
            If (IvTopRec0.Stat0 <> "J" Or Val(CompSetup0.vlineJobPrint0) = 1) AndAlso (Mid(ivlist0(J).partnum0, 1, 1) = "|" Or Mid(ivlist0(J).partname0, 1, 1) = "|") Then
                'skip
            Else
                ' The colour for each line comes from colorbut, indexed by the line's spare0
                ' value.
                PForeColor = colorbut(Val(ivlist0(J).spare0))
                If CompSetup0.noPrintQty0 <> "1" Then
                    If QutAjust > 0 Then
                        PrintText(e, ivlist0(J).Qty0, 545, vert, False)
                    Else
                        PrintText(e, ivlist0(J).Qty0, 73, vert, False)
                    End If
                End If

                sell = Val(ivlist0(J).Sell0)
                TaxPer = Val(ivlist0(J).tax0)
                cost = Val(ivlist0(J).cost0)
                nogst = Val(ivlist0(J).TaxBeforMarkup0)
                qty = Val(ivlist0(J).Qty0)
                ' A blank or non-numeric quantity counts as 1, while a literal "0" stays 0. For
                ' example, "" gives 1 and "0" gives 0.
                If qty = 0 And Trim(ivlist0(J).Qty0) <> "0" Then qty = 1

                tax = GetTaxF(cost, sell, TaxPer, nogst)

                A = CY & Format(sell - tax, CF)
                B = CY & Format((sell - tax) * qty, CF)
                C = Format(tax, "0.00")
                F = Format(tax * qty, "0.00")
                D = Format(sell * qty, "c")

                sel = CY & Format(sell, CF)

                ' A smaller font is used once the invoice total reaches 100000 in magnitude, so
                ' the wider amounts still fit their columns.
                If Math.Abs(Val(IvTopRec0.invTotal0)) < 100000 Then
                    PFontSize = 10
                Else
                    PFontSize = 9
                End If
                ' Money columns print when printToT is 6, or for "-" lines when P is 0. Otherwise
                ' only the bin can appear for the line.
                If printToT = 6 Or (Mid(ivlist0(J).partnum0, 1, 1) = "-" And P = 0) Then
                    If Val(ivlist0(J).Sell0) <> 0 Or P = 2 Then
                        'regular Lines
                        If (IvTopRec0.rate0 <> "R" And CompSetup0.Printretail0 = "1") And P <> 2 Then
                            If CompSetup0.Prtdiscount0 = "1" Then
                                If Val(ivlist0(J).Retail0) <> 0 Then
                                    ' The discount is the percentage below retail. For example,
                                    ' sell 80 with retail 100 gives 100 - 80/100*100 = "20.00%". A
                                    ' zero retail prints nothing, which avoids dividing by it.
                                    PrintText(e, Format(100 - CDbl(sell) / Val(ivlist0(J).Retail0) * 100, "0.00") & "%", 545 - QutAjust, vert, False)
                                End If
                            ElseIf Val(ivlist0(J).Retail0) <> 0 Then
                                PrintText(e, Format(Val(ivlist0(J).Retail0), "c"), 545 - QutAjust, vert, False)
                            End If
                        End If
                        ' Lines beginning "- TOTAL -" or "- SUB-TOTAL -", in any case, skip the
                        ' unit and tax columns and go to the bold branch below.
                        If UCase(Mid(ivlist0(J).partnum0, 1, 9)) <> "- TOTAL -" And UCase(Mid(ivlist0(J).partnum0, 1, 13)) <> "- SUB-TOTAL -" Then
                            If CompSetup0.printunitwithTax0 = "1" Then
                                PrintText(e, sel, 625, vert, False)
                            Else
                                PrintText(e, A, 625, vert, False)
                            End If
                            If CompSetup0.PrintTaxPrice0 = "1" Then
                                If CompSetup0.TaxxQut0 = "1" Then
                                    PrintText(e, F, 675, vert, False)
                                Else
                                    PrintText(e, C, 675, vert, False)
                                End If
                            Else
                                PrintText(e, Val(ivlist0(J).tax0).ToString & "%", 670, vert, False)
                            End If
                        End If
                        If (CompSetup0.PrintBin0 = "1" Or P = 2) Then
                            If Trim(ivlist0(J).bin0) <> "" Then
                                PrintText(e, Trim(ivlist0(J).bin0), 550 - QutAjust, vert, False)
                            End If
                        End If
                        If UCase(Mid(ivlist0(J).partnum0, 1, 9)) <> "- TOTAL -" And UCase(Mid(ivlist0(J).partnum0, 1, 13)) <> "- SUB-TOTAL -" Then
                            If CompSetup0.printExTax0 = "1" Then
                                PrintText(e, B, 768, vert, False)
                            Else
                                PrintText(e, D, 768, vert, False)
                            End If
                        Else
                            ' Total lines take their amounts from the line's cost0 and Sell0
                            ' fields rather than from the calculated values. In ex-tax mode only
                            ' cost0 prints, in the total column.
                            PFontBold = True
                            If CompSetup0.printExTax0 = "1" Then
                                PrintText(e, Format(Val(ivlist0(J).cost0), "c"), 768, vert, False)
                            Else
                                PrintText(e, Format(Val(ivlist0(J).cost0), CF), 625, vert, False)
                                PrintText(e, Format(Val(ivlist0(J).Sell0), "c"), 768, vert, False)
                            End If
                            PFontBold = False
                        End If
                    End If

                ElseIf CompSetup0.PrintBin0 = "1" Or P = 2 Then
                    If Trim(ivlist0(J).bin0) <> "" Then
                        PrintText(e, Trim(ivlist0(J).bin0), 550 - QutAjust, vert, False)
                    End If
                End If

                'parts
                Dim part As String

                part = Trim(ivlist0(J).partnum0)
                ' With catalogue numbers on, file-linked or ">" lines reload their part record.
                ' The catalogue number is used only when the reloaded part number matches the
                ' line's own, so a record at a different position doesn't supply a wrong number.
                If CompSetup0.PrtCatNum0 = "1" AndAlso (Trim(ivlist0(J).FileName0) <> "" Or Mid(ivlist0(J).partnum0, 1, 1) = ">") Then
                    'if catnum option on and part has file - read in catnum from file opposed to the one that is printed on the invoice as it may have been on when printed.
                    'if the part is a note then read in catnum also.
                    loadone(Trim(ivlist0(J).FileName0) & ".Pbr", partarayENDI, Val(ivlist0(J).recordNum0), 1, 448)
                    If UCase(Trim(partrec0.partnum0)) = UCase(Trim(ivlist0(J).partnum0)) And Trim(partrec0.catalogNum0) <> "" Then
                        part = Trim(partrec0.catalogNum0)
                    End If
                End If

                '********************************Print Parts
                PFontSize = 10

                If UCase(Mid(ivlist0(J).partnum0, 1, 9)) = "- TOTAL -" Or UCase(Mid(ivlist0(J).partnum0, 1, 13)) = "- SUB-TOTAL -" Then
                    PFontBold = True
                End If

                ' With part numbers off, file-linked or ">" lines print just the name, while other
                ' lines still print number and name joined.
                If CompSetup0.printNoPart0 = "1" Then
                    If Trim(ivlist0(J).FileName0) <> "" Or Mid(ivlist0(J).partnum0, 1, 1) = ">" Then
                        Rub = RTrim(ivlist0(J).partname0)
                        TextLongprintinv(e, Rub, leftprint, 80 - QutAjust, vert, 2, 11, 0)
                    Else
                        Rub = RTrim(ivlist0(J).partnum0 & ivlist0(J).partname0)
                        TextLongprintinv(e, Rub, leftprint, 80 - QutAjust, vert, 2, 11, 0)
                    End If
                Else
                    If Trim(ivlist0(J).FileName0) <> "" Or Mid(ivlist0(J).partnum0, 1, 1) = ">" Then

                        ' ColumnPart puts the part in its own column only when it measures under
                        ' 100 wide. The name then starts 100 further right, and its width shrinks
                        ' by 100 to match.
                        If CompSetup0.ColumnPart0 = "1" And TextWidth(e, RTrim(part)) < 100 Then
                            PrintText(e, part, 80 - QutAjust, vert, True)
                            TextLongprintinv(e, RTrim(ivlist0(J).partname0), leftprint - 100, 180 - QutAjust, vert, 2, 11, 0)
                        Else
                            Rub = part & "  " & ivlist0(J).partname0
                            TextLongprintinv(e, Rub, leftprint, 80 - QutAjust, vert, 2, 11, 90 - QutAjust)
                        End If
                    Else
                        ' For the Terminal font, Lucida Console is swapped in and the text is not
                        ' right-trimmed. The font is restored after the line.
                        If Trim(CompSetup0.PrintFont0) = "Terminal" Then
                            PFontName = "Lucida Console"
                            Rub = ivlist0(J).partnum0 & ivlist0(J).partname0
                        Else
                            Rub = RTrim(ivlist0(J).partnum0 & ivlist0(J).partname0)
                        End If
                        TextLongprintinv(e, Rub, leftprint, 80 - QutAjust, vert, 2, 11, 0)
                    End If

                End If

                ' Font, bold and colour are reset after each row so the next row starts from the
                ' defaults.
                PFontName = Trim(CompSetup0.PrintFont0)
                PFontBold = False
                PForeColor = Color.Black
                vert = vert + 3
                printCond = 0
                ' printCond is 1 when conditions printing is on, or for doctype 2 with
                ' conditionsF20 set. In both cases it drops to 0 for paid ("P") invoices when
                ' condPaid0 is 1.
                If Val(CompSetup0.condPrn0) = 1 Then
                    printCond = 1
                    If IvTopRec0.Stat0 = "P" And Val(CompSetup0.condPaid0) = 1 Then
                        printCond = 0
                    End If
                End If

                If printCond = 0 Then
                    If doctype = 2 And CompSetup0.conditionsF20 = "1" Then printCond = 1
                    If IvTopRec0.Stat0 = "P" And Val(CompSetup0.condPaid0) = 1 Then printCond = 0

                End If

                ' On the last row, if conditions are due and the row ends lower than 148 above
                ' bottom, the page ends with J already at PageLen0. The next call then skips the
                ' loop and draws only the box. The second branch breaks mid-list, and J resumes at
                ' the following row.
                If doctype <> 2 AndAlso (printCond = 1 And vert > bottom - 148 And J >= CInt(Val(IvTopRec0.PageLen0))) Then
                    PrintText(e, "Page" & Str(pageNum), 765, 185, False)
                    bottom = 0
                    Exit Sub
                ElseIf vert > bottom And J < CInt(Val(IvTopRec0.PageLen0)) Then
                    PFontSize = 10
                    PrintText(e, "Page" & Str(pageNum), 765, 185, False)
                    bottom = 0
                    Exit Sub
                End If
            End If
95:
        Loop

        ' This repeats the room check for when the loop ended without the last row reaching the
        ' test above, for example when it was skipped or when the call began at the end.
        If doctype <> 2 AndAlso (printCond = 1 And vert > bottom - 148) Then
            PrintText(e, "Page" & Str(pageNum), 765, 185, False)
            bottom = 0
            Exit Sub
        End If

        ' Page numbers on an unbroken page appear only from page 2 onward.
        If pageNum > 1 Then
            PFontSize = 10
            PrintText(e, "Page" & Str(pageNum), 765, 185, False)
        End If
        If printCond = 1 And doctype <> 2 Then
            If J >= CInt(Val(IvTopRec0.PageLen0)) Then
                vert = vert + 5
                ' Only the last assignment counts, so the box top is bottom - 150 and its 180
                ' height ends at bottom + 30.
                vert = bottom + 30
                vert = vert - 180

                If Val(CompSetup0.printBox0) = 1 Or exportboxs = 1 Then
                    If Val(CompSetup0.blueBox0) = 1 Then PForeColor = System.Drawing.Color.RoyalBlue
                    PDrawWidth = 0.8F
                    PrintRectangle(e, 15, vert, 755, 180, 0, 0)
                End If

                'conditions box
                PFontName = Trim(CompSetup0.PrintFont0)
                PFontUnderline = False
                PForeColor = Color.Black
                PFontItalic = False
                PFontSize = 12
                PFontBold = True
                ' The title is measured with two trailing spaces but printed without them, centred
                ' on x 390 by starting at 390 - width/2.
                cond2 = Trim(CompSetup0.condition0) & "  "
                width = TextWidth(e, cond2)

                cond2 = Trim(CompSetup0.condition0)
                PrintText(e, cond2, 390 - width / 2, vert, True)
                PFontSize = 8
                PFontBold = False
                vert = vert + 24
                ' Rub, used earlier for descriptions, now receives the text of condition.fil. It
                ' is printed wrapped to width 735 from x 30, 5 units above vert.
                loadfiletext("condition.fil", Rub, 0)
                PFontName = Trim(CompSetup0.PrintFont0)
                TextLongprint(e, Rub, 735, 30, vert - 5, 12, 12, 0)
                PFontName = Trim(CompSetup0.PrintFont0)

            End If
        End If
    End Sub
End Class
