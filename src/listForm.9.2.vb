' Prints the body of one invoice page: the number, date and reference block, the column headings,
' the stock lines and, on the last page, the conditions box. Before printing, it stamps the
' current date on an invoice that has not yet been printed or emailed, marks it printed, and saves
' it through rwmod.saveInvoice. The line index J is not local, so each call resumes where the
' previous page stopped. When a page fills, the routine prints the page number, sets the ByRef
' bottom to 0 and returns early.
Imports C1.Win.C1Spell
Imports C1.Win.C1BarCode
Imports System.Drawing.Imaging

Partial Public Class listForm
    Inherits System.Windows.Forms.Form

#Region " portion of from printing to print the invoice body"


    ''' <summary>
    ''' Lays out the invoice body for one page. ivname is the document title used in the labels, and
    ''' bottom is the lowest Y that line items may reach; bottom is set to 0 whenever the routine
    ''' ends the page before the last line.
    ''' </summary>
    Private Sub Printinvoicebody(ByVal e As Object, ByVal ivname As String, ByRef bottom As Integer)

        Dim adj As Integer
        Dim margin As Integer
        Dim readline As Integer
        Dim partKey As String


        ' Slot flag for the sales or service rep: starts from RepNoPrt0 and becomes 1 once the rep
        ' has been printed, so the name appears in at most one of the three right-hand slots.
        Dim rept As Integer

        Rem 09/11 print on existing invoice
        If Val(IvTopRec0.printStat0) = 0 And Val(IvTopRec0.sentEmail0) = 0 Then
            ' The date is stamped only while neither the print flag nor the email flag is set, so
            ' reprints and resends keep their original invoice date.
            IvTopRec0.IDay0 = dateday0
            IvTopRec0.IMonth0 = datemonth0
            IvTopRec0.IYear0 = dateyear0
            InvTopForm.DayBox.Text = Trim(IvTopRec0.IDay0)
            InvTopForm.MonBox.Text = Trim(IvTopRec0.IMonth0)
            InvTopForm.YearBox.Text = Trim(IvTopRec0.IYear0)
        End If


        ' Only a real print (P = 0 with no email type) sets the printed flag, and it is set before
        ' the save below so the stored record carries it.
        If P = 0 And emailType = 0 Then
            InvTopForm.YesPrintedCk.Checked = True
            IvTopRec0.printStat0 = "1"
        End If
        Rem This will update the invorderT.fil with the latest info and alsoThe next number in line
        rwmod.saveInvoice(IvTopRec0.IPre0, Val(IvTopRec0.recordnum0))

        If Val(CompSetup0.TwoAddress0) = 1 Then
            print2address(e, margin, adj)
        Else
            print1address(e, margin, adj)
        End If

        If Val(CompSetup0.useXML20) = 1 Then
            ' Barcode text joins the order number and the invoice prefix plus record number, each
            ' tagged with a bracketed code. The image is drawn only on pick slips and delivery
            ' dockets.
            Me.C1BarCode1.Text = "(400)" & Trim(IvTopRec0.order0) & "(90)" & IvTopRec0.IPre0 & Trim(IvTopRec0.recordnum0)
            If Rub = "Pick Slip" Or Rub = "Delivery Docket" Then
                margin = 130
                adj = 485
                Me.PrintImage(e, Me.C1BarCode1.GetImage(ImageFormat.Bmp), adj, margin, 280, 60)
            End If
        End If

        Printing.PrintText(e, ivname & " No.", 500, 204, True)
        ' A prefix whose Val is non-zero gets a date suffix: two-digit year, month and day after
        ' the separator in datedash0.
        If Val(IvTopRec0.IPre0) = 0 Then
            Printing.PrintText(e, IvTopRec0.IPre0 & Trim(IvTopRec0.recordnum0), 645, 204, True)
        Else
            Printing.PrintText(e, IvTopRec0.IPre0 & Trim(IvTopRec0.recordnum0) & datedash0 & Mid(IvTopRec0.IYear0, 3, 2) & IvTopRec0.IMonth0 & IvTopRec0.IDay0, 645, 204, True)
        End If
        If Not IvTopRec0.Stat0 = "J" Then
            Printing.PrintText(e, ivname & " Date", 500, 229, True)
            Printing.PrintText(e, IvTopRec0.IDay0 & datedash0 & IvTopRec0.IMonth0 & datedash0 & IvTopRec0.IYear0, 645, 229, True)
        Else
            Printing.PrintText(e, "Job Start Date", 500, 229, True)
            ' crdate0 is read as four year digits, two month digits and two day digits, then
            ' reprinted day first with dashes and followed by the time.
            Printing.PrintText(e, Mid(IvTopRec0.crdate0, 7, 2) & "-" & Mid(IvTopRec0.crdate0, 5, 2) & "-" & Mid(IvTopRec0.crdate0, 1, 4) & "  " & IvTopRec0.time0, 640, 229, True)
        End If
        Printing.PrintText(e, "Account Number", 500, 254, True)
        Printing.PrintText(e, IvTopRec0.Actnum0, 645, 254, True)


        rept = Val(CompSetup0.RepNoPrt0)
        ' Y=279 normally holds the job. If there is no job and the rep has not been suppressed,
        ' the rep takes the slot instead and rept becomes 1, so the later slots show their own
        ' fields. With a blank job and rept non-zero, only the blank value is printed.
        If Trim(IvTopRec0.job0) = "" And rept = 0 Then

            If Not Trim(User0(Val(IvTopRec0.Staff0)).username0) = "" And Val(CompSetup0.servPrt0) = 0 Then
                Printing.PrintText(e, "Sales Rep ", 500, 279, True)
                Printing.PrintText(e, Trim(User0(Val(IvTopRec0.Staff0)).username0), 645, 279, True)
            End If

            If Not Trim(User0(Val(IvTopRec0.ServiceMan0)).username0) = "" And Val(CompSetup0.servPrt0) = 1 Then
                Printing.PrintText(e, "Service Rep ", 500, 279, True)
                Printing.PrintText(e, Trim(User0(Val(IvTopRec0.ServiceMan0)).username0), 645, 279, True)
            End If
            rept = 1
        Else
            If Trim(IvTopRec0.job0) <> "" Then
                Printing.PrintText(e, AllSetup0.InvjobName0, 500, 279, True)
            End If
            Printing.PrintText(e, Trim(IvTopRec0.job0), 645, 279, True)

        End If

        ' The same rule applies at Y=304: a blank order number lets the rep use the slot, provided
        ' the rep was not already placed at 279.
        If Trim(IvTopRec0.order0) = "" And rept = 0 Then
            If Not Trim(User0(Val(IvTopRec0.Staff0)).username0) = "" And Val(CompSetup0.servPrt0) = 0 Then
                Printing.PrintText(e, "Sales Rep ", 500, 304, True)
                Printing.PrintText(e, Trim(User0(Val(IvTopRec0.Staff0)).username0), 645, 304, True)
            End If
            If Not Trim(User0(Val(IvTopRec0.ServiceMan0)).username0) = "" And Val(CompSetup0.servPrt0) = 1 Then
                Printing.PrintText(e, "Service Rep ", 500, 304, True)
                Printing.PrintText(e, Trim(User0(Val(IvTopRec0.ServiceMan0)).username0), 645, 304, True)
            End If
            rept = 1
        Else
            Printing.PrintText(e, AllSetup0.InvOrderName0, 500, 304, True)
            Printing.PrintText(e, Trim(IvTopRec0.order0), 645, 304, True)
        End If
        ' At Y=329 the choice order is: rep (no tax number, rep not yet placed, not a job); then
        ' estimated hours for a job with non-zero JobHours0; then the tax number if there is one.
        If Trim(IvTopRec0.taxnum0) = "" And rept = 0 And Not IvTopRec0.Stat0 = "J" Then
            If Not Trim(User0(Val(IvTopRec0.Staff0)).username0) = "" And Val(CompSetup0.servPrt0) = 0 Then
                Printing.PrintText(e, "Sales Rep ", 500, 329, True)
                Printing.PrintText(e, Trim(User0(Val(IvTopRec0.Staff0)).username0), 645, 329, True)
            End If
            If Not Trim(User0(Val(IvTopRec0.ServiceMan0)).username0) = "" And Val(CompSetup0.servPrt0) = 1 Then
                Printing.PrintText(e, "Service Rep ", 500, 329, True)
                Printing.PrintText(e, Trim(User0(Val(IvTopRec0.ServiceMan0)).username0), 645, 329, True)
            End If
        ElseIf Not Val(IvTopRec0.JobHours0) = 0 And IvTopRec0.Stat0 = "J" Then
            Printing.PrintText(e, "EHRS", 500, 329, True)
            Printing.PrintText(e, Trim(IvTopRec0.JobHours0), 645, 329, True)
        Else
            If Trim(IvTopRec0.taxnum0) <> "" Then
                Printing.PrintText(e, "ABN / Tax Number", 500, 329, True)
                Printing.PrintText(e, Trim(IvTopRec0.taxnum0), 645, 329, True)
            End If
        End If


        rept = 0

        Rem MAIN PRINT FIELDS LINE ITEMS
        Printing.PFontSize = 10
        ' QutAjust > 0 moves the quantity to a right-hand column after a ruled line at X=490.
        ' Otherwise the quantity sits at the left. When quantities are hidden, QutAjust is forced
        ' to 60, which moves the description heading and the columns placed relative to it 60
        ' points left.
        If CompSetup0.noPrintQty0 <> "1" Then
            If QutAjust > 0 Then
                If Val(CompSetup0.blueBox0) = 1 Then Printing.PForeColor = Color.RoyalBlue
                Printing.PrintLine(e, 490, 383, 490, bottom + 30)
                Printing.PForeColor = Color.Black
                Printing.PrintText(e, "Qty.", 510, 360, True)
            Else
                Printing.PrintText(e, "Qty.", 30, 360, True)

            End If
        Else
            QutAjust = 60
        End If


        Printing.PrintText(e, "Description", 210 - QutAjust, 360, True)

        Rem printretail0 would show retail price
        Rem PrintBin0 would show Bin no instead of retail  
        If (Not IvTopRec0.rate0 = "R" And CompSetup0.Printretail0 = "1") _
        Or CompSetup0.PrintBin0 = "1" Or P = 2 Then
            ' The optional column (bin, discount or RRP) appears for non-retail-rate invoices with
            ' retail printing on, or with bin printing, or when P = 2. Its vertical rule runs down
            ' to bottom + 30, the same depth as the conditions box.
            If Val(CompSetup0.printBox0) = 1 Or exportboxs = 1 Then
                If Val(CompSetup0.blueBox0) = 1 Then Printing.PForeColor = Color.RoyalBlue
                Printing.PrintLine(e, 470 - QutAjust, 383, 470 - QutAjust, bottom + 30)
                Printing.PForeColor = Color.Black
            End If
            If CompSetup0.PrintBin0 = "1" Or P = 2 Then
                Printing.PrintText(e, "  Bin No.", 475 - QutAjust, 360, True)
            ElseIf CompSetup0.Prtdiscount0 = "1" Then
                Printing.PrintText(e, "Discount", 475 - QutAjust, 360, True)
            Else
                Printing.PrintText(e, "Unit R.R.P", 470 - QutAjust, 360, True)
            End If

        End If
        If CompSetup0.printunitwithTax0 = "1" Then
            Printing.PrintText(e, "Each Price+", 550, 360, True)
        Else
            Printing.PrintText(e, "Unit ExPrice", 550, 360, True)
        End If
        Printing.PrintText(e, "Tax", 640, 360, True)

        If CompSetup0.printExTax0 = "1" Then
            Printing.PrintText(e, "Ex Total", 690, 360, True)
        Else
            Printing.PrintText(e, "Total", 700, 360, True)
        End If

        Printing.PFontSize = 10

        readline = 395

        Rem  Print the stock lines

        Dim partposn As Integer
        ' partposn is the wrap width for the description. It narrows to 385 when the optional
        ' column takes space; otherwise it widens by QutAjust.
        If (Not IvTopRec0.rate0 = "R" And CompSetup0.Printretail0 = "1") _
                 Or CompSetup0.PrintBin0 = "1" Or P = 2 Then
            partposn = 385
        Else
            partposn = 485 + QutAjust
        End If


        ' J is advanced before use, so it points at the last line handled. On an early page exit
        ' it keeps that value and the next call continues with line J + 1.
        Do While J <> CInt(Val(IvTopRec0.PageLen0))
            J = J + 1

            Rem Print Stock check if it is only a discount then skip to next.
            If Val(CompSetup0.HideLines0) = 1 And P <> 2 _
              And Not Val(ivlist0(J).Sell0) = 0 And Not Mid(ivlist0(J).partnum0, 1, 1) = "-" Then
                Rem Empty the..
            ElseIf Not ((Not IvTopRec0.Stat0 = "J" Or Val(CompSetup0.vlineJobPrint0) = 1) _
             AndAlso (Mid(ivlist0(J).partnum0, 1, 1) = "|" _
                 Or Mid(ivlist0(J).partname0, 1, 1) = "|")) Then

                PForeColor = colorbut(Val(ivlist0(J).spare0))
                If CompSetup0.noPrintQty0 <> "1" Then
                    If QutAjust > 0 Then
                        PrintText(e, ivlist0(J).Qty0, 545, readline, False)
                    Else
                        PrintText(e, ivlist0(J).Qty0, 73, readline, False)
                    End If
                End If
                sell = Val(ivlist0(J).Sell0)
                TaxPer = Val(ivlist0(J).tax0)
                cost = Val(ivlist0(J).cost0)
                nogst = Val(ivlist0(J).TaxBeforMarkup0)
                qty = Val(ivlist0(J).Qty0)
                ' A blank or non-numeric quantity gives Val = 0 but counts as 1. Only a literal
                ' "0" stays zero.
                If qty = 0 And Not Trim(ivlist0(J).Qty0) = "0" Then qty = 1
                tax = GetTaxF(cost, sell, TaxPer, nogst)

                A = CY & Format((sell - tax), CF)

                B = CY & Format(((sell - tax) * qty), CF)

                C = Format(tax, "0.00")

                F = Format((tax * qty), "0.00")
                D = Format((sell * qty), "c")
                sel = CY & Format(sell, CF)

                ' Totals of 100000 or more in absolute value drop the line font to 9 so wider
                ' amounts still fit their columns.
                If Math.Abs(Val(IvTopRec0.invTotal0)) < 100000 Then
                    PFontSize = 10 Rem was eleven but too big can fit 90 lines
                Else : PFontSize = 9
                End If

                ' Price columns print only when printToT is 6, or for "-" lines on a plain print.
                ' Other lines get only their bin number in the else branch.
                If printToT = 6 Or (Mid(ivlist0(J).partnum0, 1, 1) = "-" And P = 0) Then
                    If Not Val(ivlist0(J).Sell0) = 0 Or P = 2 Then
                        If Not IvTopRec0.rate0 = "R" And CompSetup0.Printretail0 = "1" _
                           And Not P = 2 Then Rem Print Retail with the percent from the cost price
                            If CompSetup0.Prtdiscount0 = "1" Then Rem print discount % 
                                If Not Val(ivlist0(J).Retail0) = 0 Then

                                    ' The discount is the percentage below retail. For example,
                                    ' retail 50 and sell 40 gives 100 - 80 = "20.00%". The
                                    ' zero-retail check above avoids dividing by zero.
                                    Printing.PrintText(e, Format(100 - (sell / Val(ivlist0(J).Retail0)) * 100, "0.00") & "%", 545 - QutAjust, readline, False)

                                End If
                            Else
                                If Not Val(ivlist0(J).Retail0) = 0 Then

                                    Printing.PrintText(e, Format(Val(ivlist0(J).Retail0), "c"), 545 - QutAjust, readline, False)

                                End If
                            End If
                        End If

                        ' "- TOTAL -" (9 characters) and "- SUB-TOTAL -" (13 characters) are
                        ' matched by prefix, case-insensitively. These summary lines skip the unit
                        ' and tax columns and instead print their stored cost0 and Sell0 values in
                        ' bold.
                        If Not UCase(Mid(ivlist0(J).partnum0, 1, 9)) = "- TOTAL -" And Not UCase(Mid(ivlist0(J).partnum0, 1, 13)) = "- SUB-TOTAL -" Then
                            If CompSetup0.printunitwithTax0 = "1" Then
                                PrintText(e, sel, 625, readline, False)
                            Else
                                PrintText(e, A, 625, readline, False)
                            End If

                            ' TaxxQut0 picks between tax for the whole line (F) and tax for one
                            ' unit (C). With tax-price printing off, the rate is shown as a
                            ' percentage.
                            If CompSetup0.PrintTaxPrice0 = "1" Then
                                If CompSetup0.TaxxQut0 = "1" Then
                                    PrintText(e, F, 675, readline, False)
                                Else
                                    PrintText(e, C, 675, readline, False)
                                End If
                            Else
                                PrintText(e, Val(ivlist0(J).tax0).ToString & "%", 670, readline, False)

                            End If
                        End If

                        If CompSetup0.PrintBin0 = "1" Or P = 2 Then
                            If Trim(ivlist0(J).bin0) <> "" Then
                                PrintText(e, Trim(ivlist0(J).bin0), 550 - QutAjust, readline, False)
                            End If
                        End If
                        If Not UCase(Mid(ivlist0(J).partnum0, 1, 9)) = "- TOTAL -" And Not UCase(Mid(ivlist0(J).partnum0, 1, 13)) = "- SUB-TOTAL -" Then
                            If CompSetup0.printExTax0 = "1" Then
                                PrintText(e, B, 768, readline, False)

                            Else
                                PrintText(e, D, 768, readline, False)

                            End If
                        Else
                            PFontBold = True
                            If CompSetup0.printExTax0 = "1" Then
                                PrintText(e, Format(Val(ivlist0(J).cost0), "c"), 768, readline, False)

                            Else
                                PrintText(e, Format(Val(ivlist0(J).cost0), CF), 625, readline, False)

                                PrintText(e, Format(Val(ivlist0(J).Sell0), "c"), 768, readline, False)

                            End If
                            PFontBold = False
                        End If


                    End If
                Else
                    If CompSetup0.PrintBin0 = "1" Or P = 2 Then
                        If Trim(ivlist0(J).bin0) <> "" Then
                            PrintText(e, Trim(ivlist0(J).bin0), 550 - QutAjust, readline, False)
                        End If
                    End If
                End If

                partKey = Trim(ivlist0(J).partnum0)

                ' With catalog printing on, the part record is reloaded from its .Pbr file. The
                ' catalog number replaces the part number only if the loaded record's part number
                ' matches the line's part number (ignoring case), which guards against a record
                ' number that points elsewhere.
                If CompSetup0.PrtCatNum0 = "1" AndAlso (Not Trim(ivlist0(J).FileName0) = "" Or Mid(ivlist0(J).partnum0, 1, 1) = ">") Then
                    loadone(Trim(ivlist0(J).FileName0) & ".Pbr", partarayENDI, Val(ivlist0(J).recordNum0), 1, 448)
                    If UCase(Trim(partrec0.partnum0)) = UCase(Trim(ivlist0(J).partnum0)) And Not Trim(partrec0.catalogNum0) = "" Then
                        partKey = Trim(partrec0.catalogNum0)
                    End If
                End If


                PFontSize = 10
                If UCase(Mid(ivlist0(J).partnum0, 1, 9)) = "- TOTAL -" Or UCase(Mid(ivlist0(J).partnum0, 1, 13)) = "- SUB-TOTAL -" Then
                    PFontBold = True
                End If

                ' Lines from a stock file, or starting with ">", print only their name when part
                ' numbers are hidden. Free-text lines keep number and name together because their
                ' text may start in the number field.
                If CompSetup0.printNoPart0 = "1" Then
                    Rem Print No part number in the printout.
                    If Not Trim(ivlist0(J).FileName0) = "" Or Mid(ivlist0(J).partnum0, 1, 1) = ">" Then
                        Rub = RTrim(ivlist0(J).partname0)
                        TextLongprint(e, Rub, partposn, 80 - QutAjust, readline, 2, 11, 0)

                    Else
                        Rub = RTrim(ivlist0(J).partnum0 & ivlist0(J).partname0)
                        TextLongprint(e, Rub, partposn, 80 - QutAjust, readline, 2, 11, 0)

                    End If
                Else

                    If Not Trim(ivlist0(J).FileName0) = "" Or Mid(ivlist0(J).partnum0, 1, 1) = ">" Then
                        ' Part numbers narrower than 100 get their own column. The name then
                        ' starts 100 points to the right, and its wrap width shrinks by the same
                        ' 100.
                        If CompSetup0.ColumnPart0 = "1" And TextWidth(e, RTrim(partKey)) < 100 Then
                            PrintText(e, partKey, 80 - QutAjust, readline, True) Rem Part num in one column, name in the next
                            TextLongprint(e, RTrim(ivlist0(J).partname0), partposn - 100, 180 - QutAjust, readline, 2, 11, 0)
                        Else

                            Rub = partKey & "  " & ivlist0(J).partname0
                            TextLongprint(e, Rub, partposn, 80 - QutAjust, readline, 2, 11, 180)
                        End If

                    Else

                        ' The Terminal setting is replaced with Lucida Console, and the text is
                        ' not trimmed so its fixed-width spacing survives.
                        If Trim(CompSetup0.PrintFont0) = "Terminal" Then
                            PFontName = "Lucida Console"
                            Rub = ivlist0(J).partnum0 & ivlist0(J).partname0
                        Else

                            Rub = RTrim(ivlist0(J).partnum0 & ivlist0(J).partname0)
                        End If
                        TextLongprint(e, Rub, partposn, 80 - QutAjust, readline, 2, 11, 0)
                    End If
                End If


                ' Font name, bold and colour are reset after every line, because summary-line
                ' bold, the per-line colour index and the Terminal swap would otherwise carry into
                ' the next line.
                PFontName = Trim(CompSetup0.PrintFont0)
                PFontBold = False
                PForeColor = Color.Black
                readline = readline + 3

                printCond = 0
                ' condPrn0 turns the conditions box on for every document type, except paid
                ' invoices when condPaid0 is set. The jump to cont skips the per-document-type
                ' check, so that setting takes precedence.
                If Val(CompSetup0.condPrn0) = 1 Then
                    printCond = 1
                    If IvTopRec0.Stat0 = "P" And Val(CompSetup0.condPaid0) = 1 Then
                        printCond = 0
                    End If
                End If

                If Not printCond = 0 Then
                    GoTo cont
                End If

                ' Without condPrn0, only document type 2 with conditionsF20 set shows conditions,
                ' again cleared for paid invoices when condPaid0 is set.
                If doctype = 2 And CompSetup0.conditionsF20 = "1" Then printCond = 1
                ' Print the condition here.
                If IvTopRec0.Stat0 = "P" And Val(CompSetup0.condPaid0) = 1 Then
                    printCond = 0
                End If


cont:
                If doctype <> 2 Then
                    ' On the last line, if fewer than 148 points remain above bottom, the box
                    ' (which starts 150 above bottom) would overlap the items. The page is ended
                    ' instead, and the conditions print on the next page.
                    If printCond = 1 And readline > bottom - 148 And J >= CInt(Val(IvTopRec0.PageLen0)) Then
                        PrintText(e, "Page" & Str(pageNum), 765, 185, False)
                        bottom = 0
                        Exit Sub
                    End If
                End If

                ' An ordinary page break happens only while lines remain. If the final line
                ' overruns, the loop ends here and the totals are still printed.
                If readline > bottom And J < CInt(Val(IvTopRec0.PageLen0)) Then
                    PFontSize = 10
                    PrintText(e, "Page" & Str(pageNum), 765, 185, False)

                    bottom = 0
                    Exit Sub
                End If
            End If
        Loop

        ' Repeats the conditions-space check after the loop, for the case where the final line was
        ' skipped or hidden and so never reached the check inside the loop.
        If doctype <> 2 And printCond = 1 And readline > bottom - 148 Then
            PrintText(e, "Page" & Str(pageNum), 765, 185, False)
            bottom = 0
            Exit Sub
        End If

        ' Single-page invoices show no page number. Later pages print theirs at the same spot used
        ' by the early-exit paths.
        If pageNum > 1 Then
            PFontSize = 10
            PrintText(e, "Page" & Str(pageNum), 765, 185, False)
        End If

        Rem End printing line items
        If printCond = 1 And Not doctype = 2 Then
            If J >= CInt(Val(IvTopRec0.PageLen0)) Then

                readline = readline + 5
                ' The first assignment is overwritten. The box is anchored to the page, not the
                ' last line: its top is bottom + 30 - 180, so its 180-point height ends at bottom
                ' + 30, level with the column rules.
                readline = bottom + 30
                readline = readline - 180

                If Val(CompSetup0.printBox0) = 1 Or exportboxs = 1 Then

                    If Val(CompSetup0.blueBox0) = 1 Then PForeColor = Color.RoyalBlue
                    PDrawWidth = 0.8
                    Printing.PrintRectangle(e, 15, readline, 755, 180, 0, 0)
                End If

                PFontName = Trim(CompSetup0.PrintFont0)
                PFontUnderline = False
                PForeColor = Color.Black
                PFontItalic = False
                PFontSize = 12
                PFontBold = True
                Dim Tem As Integer
                Tem = TextWidth(e, Trim(CompSetup0.condition0) & "  ")



                ' The heading is centred on X=390 using its measured width. For example, a width
                ' of 200 starts it at X=290.
                PrintText(e, Trim(CompSetup0.condition0), CInt(390 - (Tem / 2)), readline, True)
                PFontSize = 8
                PFontBold = False

                readline = readline + 24

                ' The body text of the conditions comes from condition.fil into Rub and is wrapped
                ' at 8 point inside the box, starting just below the heading.
                loadfiletext("condition.fil", Rub, 0)
                PFontName = Trim(CompSetup0.PrintFont0)

                TextLongprint(e, Rub, 735, 30, readline - 5, 12, 12, 0)
                PFontName = Trim(CompSetup0.PrintFont0)
            End If
        End If
    End Sub

#End Region


End Class
