' Builds the HTML body of an invoice-style document as one string from the header record
' IvTopRec0, its line array ivlist0, the customer record custrec0 and the settings in CompSetup0
' and AllSetup0. A single HTMLMake writer is filled from top to bottom in this order: header
' image, status title, customer and reference block, item table, totals table, optional payment
' panels, optional conditions text and footer. The one-letter status in IvTopRec0.Stat0 decides
' which notes, payment terms and panels appear, and CompSetup0 flags decide which columns and
' values show. Rub, A, B and C are scratch strings reused across sections, so each section sets
' them before it reads them. The method can stop to ask the user, through a message box, whether
' totals should be shown.
Imports System.IO
Imports HTMLProducer
Partial Public Class listForm 'invoice print Help
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the accumulated Html.HTML text, so every write below adds to the result in the order
    ''' it runs.
    ''' </summary>
    Function GetHTMLMessage() As String

        Dim Html As New HTMLMake
        ' After any runtime error, execution continues with the next statement, so a failed field
        ' or call gives a page with parts missing instead of raising an exception.
        On Error Resume Next
        Html.StartTable(HTMLTableBorderStyle.None)
        Html.ColumnHeaderWidths(New Integer() {100, 0})
        Html.ColumnHeaderAlignments(New HTMLColumnAlignment() {HTMLColumnAlignment.Center, HTMLColumnAlignment.Center})

        ' The header image name depends on the computer value. If that file is missing under
        ' NetPath, white.jpg and its smaller size are used instead.
        HEAD0(0).textdata0 = "lheadpic-" & computer & ".jpg"
        HEAD0(0).width0 = "650"
        HEAD0(0).height0 = "165"

        If IO.File.Exists(NetPath & Trim(HEAD0(0).textdata0)) = False Then
            HEAD0(0).textdata0 = "white.jpg"
            HEAD0(0).width0 = "360"
            HEAD0(0).height0 = "10"
        End If
        ' When NetPath is empty, the image path is built from the current directory. This matches
        ' the existence check above, which then also resolves relative to the current directory.
        If NetPath = "" Then
            Html.TableHeaderCaptions(New String() {Html.HTMLImageLink(CurDir() & "\" & Trim(HEAD0(0).textdata0)), ""})
        Else
            Html.TableHeaderCaptions(New String() {Html.HTMLImageLink(NetPath & Trim(HEAD0(0).textdata0)), ""})
        End If
        Html.EndTable()

        Html.StartTable(HTMLTableBorderStyle.Solid)
        Html.ColumnHeaderWidths(New Integer() {25, 50, 25})
        Html.ColumnHeaderAlignments(New HTMLColumnAlignment() {HTMLColumnAlignment.Center, HTMLColumnAlignment.Center, HTMLColumnAlignment.Center})

        Dim req, aad As String
        Dim kstat As String
        kstat = ""
        ' kstat is cleared first so that whatever InvoiceStatus leaves in it becomes the label
        ' used in the number, date, loyalty and total captions.
        InvoiceStatus(kstat)

        ' Rub's current value becomes the bold, centred title in the middle column of a
        ' three-column bordered table.
        Html.TableHeaderCaptions(New String() {" ", Html.HTMLSpecialFontString(Rub, "Arial", 4, HTMLFontStyle.Strong), " "})
        Html.EndTable()
        Html.FontSize = 1
        Html.WriteSpace()
        Rub = Html.HTML

        Html.FontSize = 2
        Html.FontName = "Arial"
        Html.StartTable(HTMLTableBorderStyle.None)
        Html.ColumnHeaderWidths(New Integer() {5, 50, 25, 20})
        Html.ColumnHeaderAlignments(New HTMLColumnAlignment() {HTMLColumnAlignment.Left, HTMLColumnAlignment.Left, HTMLColumnAlignment.Right, HTMLColumnAlignment.Left})
        ' With a zero prefix, only the record number is shown. Otherwise the date is appended,
        ' e.g. IPre0 "5", recordnum0 "123", datedash0 "-", IYear0 "2024", IMonth0 "03", IDay0 "15"
        ' gives "5123-240315".
        If Val(IvTopRec0.IPre0) = 0 Then
            Html.TableAddInlineRow(New String() {"To:", "  ", kstat & " No.= ", IvTopRec0.IPre0 & Trim(IvTopRec0.recordnum0)})
        Else
            Html.TableAddInlineRow(New String() {"To:", "  ", kstat & " No.= ", IvTopRec0.IPre0 & Trim(IvTopRec0.recordnum0) & datedash0 & Mid(IvTopRec0.IYear0, 3, 2) & IvTopRec0.IMonth0 & IvTopRec0.IDay0})
        End If
        ' A blank first0 leaves just name0, which avoids a leading double space.
        If Trim(IvTopRec0.first0) = "" Then
            Rub = Trim(IvTopRec0.name0)
        Else
            Rub = Trim(IvTopRec0.first0) & "  " & Trim(IvTopRec0.name0)
        End If
        Html.TableAddInlineRow(New String() {" ", Rub, kstat & " Date = ", IvTopRec0.IDay0 & datedash0 & IvTopRec0.IMonth0 & datedash0 & IvTopRec0.IYear0})
        Html.TableAddInlineRow(New String() {" ", Trim(IvTopRec0.contact0), "Account Number = ", Trim(IvTopRec0.Actnum0)})
        ' A nonzero add2tag0 switches both address lines below to the D-prefixed fields. This
        ' keeps the street and city/postcode lines from different addresses apart.
        If Val(IvTopRec0.add2tag0) = 0 Then
            Rub = Trim(IvTopRec0.add0)
        Else
            Rub = Trim(IvTopRec0.Dadd0)
        End If
        Html.TableAddInlineRow(New String() {" ", Rub, AllSetup0.InvjobName0 & " = ", IvTopRec0.job0})
        If Val(IvTopRec0.add2tag0) = 0 Then
            Rub = Trim(IvTopRec0.city0) & "  " & Trim(IvTopRec0.post0)
        Else
            Rub = Trim(IvTopRec0.Dcity0) & "  " & Trim(IvTopRec0.Dpost0)
        End If
        Html.TableAddInlineRow(New String() {" ", Rub, AllSetup0.InvOrderName0 & " = ", IvTopRec0.order0})
        Html.TableAddInlineRow(New String() {" ", Trim(custrec0.email0), "ABN / Tax No. = ", IvTopRec0.taxnum0})
        ' When the code is enabled and present, it takes the phone row and the spare field can
        ' only go on the fax row. Otherwise the spare field, if enabled and non-blank, takes the
        ' phone row and the fax row is not written.
        If CompSetup0.PrintCode0 = "1" And Trim(IvTopRec0.code0) <> "" Then
            Html.TableAddInlineRow(New String() {" ", "Ph." & IvTopRec0.ph0 & ".   Mob." & Trim(IvTopRec0.MOB0), AllSetup0.InvCodeName0 & " = ", IvTopRec0.code0})
            If CompSetup0.PrintSpare0 = "1" And Trim(IvTopRec0.spare10) <> "" Then
                Html.TableAddInlineRow(New String() {" ", "Fax. " & IvTopRec0.fax0, AllSetup0.InvSpareName0 & " = ", Trim(IvTopRec0.spare10) & RTrim(IvTopRec0.spare20)})
            Else
                Html.TableAddInlineRow(New String() {" ", "Fax. " & IvTopRec0.fax0, " ", " "})
            End If
        Else
            If CompSetup0.PrintSpare0 = "1" And Trim(IvTopRec0.spare10) <> "" Then
                Html.TableAddInlineRow(New String() {" ", "Ph." & IvTopRec0.ph0 & ".   Mob." & IvTopRec0.MOB0, AllSetup0.InvSpareName0 & " = ", Trim(IvTopRec0.spare10) & RTrim(IvTopRec0.spare20)})
            Else
                Html.TableAddInlineRow(New String() {" ", "Ph." & IvTopRec0.ph0 & ".   Mob." & IvTopRec0.MOB0, "Fax = ", IvTopRec0.fax0})
            End If
        End If
        Html.EndTable()
        Html.FontSize = 1
        Html.WriteSpace()
        Html.FontSize = 2
        Html.FontName = "Times New Roman"

        Html.StartTable(HTMLTableBorderStyle.Solid)

        Html.ColumnHeaderWidths(New Integer() {10, 56, 14, 6, 14})

        ' The same printunitwithTax0 flag picks both this column heading and, further down,
        ' whether each row shows the price with tax (sel) or without it (A).
        If CompSetup0.printunitwithTax0 = "1" Then
            Rub = "Each+GST"
        Else
            Rub = "Unit Ex "
        End If
        Html.TableHeaderCaptions(New String() {Html.HTMLSpecialFontString(" Qty ", "Arial", 2, HTMLFontStyle.Strong), Html.HTMLSpecialFontString(" Description", "Arial", 2, HTMLFontStyle.Strong), Html.HTMLSpecialFontString(Rub, "Arial", 2, HTMLFontStyle.Strong), Html.HTMLSpecialFontString("Tax ", "Arial", 2, HTMLFontStyle.Strong), Html.HTMLSpecialFontString("Total ", "Arial", 2, HTMLFontStyle.Strong)})
        Html.ColumnHeaderAlignments(New HTMLColumnAlignment() {HTMLColumnAlignment.Left, HTMLColumnAlignment.Left, HTMLColumnAlignment.Right, HTMLColumnAlignment.Right, HTMLColumnAlignment.Right})

        J = 0
        Dim EndOfPage As Double
        Dim tem, tol As Integer
            tol = Val(IvTopRec0.PageLen0)
            ' Rows are read from index 1 through PageLen0. A zero or non-numeric PageLen0 gives an
            ' empty item table.
            For J = 1 To tol
                ' When HideLines0 is 1, any priced row is skipped unless its part number starts
                ' with "-".
                If Val(CompSetup0.HideLines0) = 1 And Not Val(ivlist0(J).Sell0) = 0 And Not Mid(ivlist0(J).partnum0, 1, 1) = "-" Then GoTo nx1

                ' Rows whose part number or name starts with "|" are printed only when the status
                ' is "J" and vlineJobPrint0 is not 1; in every other case they are skipped.
                If IvTopRec0.Stat0 <> "J" Or Val(CompSetup0.vlineJobPrint0) = 1 Then
                    If Mid(ivlist0(J).partnum0, 1, 1) = "|" Or Mid(ivlist0(J).partname0, 1, 1) = "|" Then GoTo nx1
                End If

                sell = Val(ivlist0(J).Sell0)

                TaxPer = Val(ivlist0(J).tax0)
                cost = Val(ivlist0(J).cost0)
                nogst = Val(ivlist0(J).TaxBeforMarkup0)
                qty = Val(ivlist0(J).Qty0)
                ' A quantity that reads as zero counts as 1 unless its text is exactly "0". For
                ' example, a blank or "0.0" gives 1, while "0" stays 0.
                If qty = 0 And Trim(ivlist0(J).Qty0) <> "0" Then qty = 1

                ' Tax is worked out per unit and everything else is derived from it. For example,
                ' sell 11, tax 1, qty 2 gives unit ex-tax 10, C "1.00", F "2.00" and a line total
                ' of 22 in currency format.
                tax = GetTaxF(cost, sell, TaxPer, nogst)

                A = CY & Format(sell - tax, CF)
                B = CY & Format((sell - tax) * qty, CF)
                C = Format(tax, "0.00")
                F = Format(tax * qty, "0.00")
                D = Format(sell * qty, "c")

                sel = CY & Format(sell, CF)

                ' Rows that have a file name or a ">" part number join the part number and name
                ' with " - ", or show only the name when printNoPart0 is "1". Other rows run the
                ' two raw fields together.
                If Trim(ivlist0(J).FileName0) <> "" Or Mid(ivlist0(J).partnum0, 1, 1) = ">" Then

                    If CompSetup0.printNoPart0 = "1" Then
                        Rub = Trim(ivlist0(J).partname0)
                    Else
                        Rub = Trim(ivlist0(J).partnum0) & " - " & Trim(ivlist0(J).partname0)
                    End If
                Else
                    Rub = ivlist0(J).partnum0 & ivlist0(J).partname0
                End If

                ' Price cells are blanked unless printToT is 6 or the part number starts with "-".
                ' Zero-priced rows are blanked as well, so only the quantity, description and tax
                ' show.
                If printToT <> 6 And Mid(ivlist0(J).partnum0, 1, 1) <> "-" Then
                    A = " "
                    B = " "
                    D = " "
                    sel = " "
                End If

                If sell = 0 Then
                    A = " "
                    B = " "
                    D = " "
                    sel = " "
                End If

                If CompSetup0.noPrintQty0 <> "1" Then
                    req = Trim(ivlist0(J).Qty0)
                Else
                    req = " "
                End If

                ' The tax column shows the computed tax when PrintTaxPrice0 is "1", as the line
                ' amount F if TaxxQut0 is "1" and otherwise as the unit amount C. When
                ' PrintTaxPrice0 is not "1", it shows the stored tax0 text.
                If CompSetup0.PrintTaxPrice0 = "1" Then
                    If CompSetup0.TaxxQut0 = "1" Then
                        aad = F
                    Else
                        aad = C
                    End If
                Else
                    aad = Trim(ivlist0(J).tax0)
                End If

                If CompSetup0.printunitwithTax0 = "1" Then
                    Html.TableAddInlineRow(New String() {req, Rub, sel, aad, D})
                Else
                    Html.TableAddInlineRow(New String() {req, Rub, A, aad, D})
                End If
nx1:
            Next

        Html.EndTable()

        ' Unpaid documents show the current balance plus the points this document will add once
        ' paid.
        If custrec0.pointYN0 = "1" Then
            If IvTopRec0.Stat0 = "P" Then
                Html.WriteLine("Your Available Loyalty Points = " & Trim(custrec0.pointBAL0))
            Else
                Html.WriteLine("Loyalty  Points Available = " & Trim(custrec0.pointBAL0) & " + " & Trim(IvTopRec0.pointBAL0) & " This " & kstat & " When Paid")

            End If
        End If
        Html.WriteSpace()
        Html.FontSize = 2
        Html.StartTable(HTMLTableBorderStyle.Solid)

        Html.ColumnHeaderWidths(New Integer() {60, 20, 20})
        Html.ColumnHeaderAlignments(New HTMLColumnAlignment() {HTMLColumnAlignment.Left, HTMLColumnAlignment.Right, HTMLColumnAlignment.Right})

        Rub = " "
        A = " "

        ' Only statuses N, H, L and J get a due-date check. An empty Stat0 also matches here,
        ' because InStr with an empty search string returns its start position.
        If InStr("NHLJ", IvTopRec0.Stat0) > 0 Then

            ' Builds a day count with 360-day years and 30-day months, plus the term. For example,
            ' year 2024, month 3, term 30, day 15 gives 728640 + 90 + 30 + 15 = 728775, which is
            ' compared with todaynumber.
            EndOfPage = (Val(IvTopRec0.IYear0) * 360) + (Val(IvTopRec0.IMonth0) * 30) + Val(IvTopRec0.term0)


            ' When md0 is "M", 30 or 31 days are added depending on dateday0, in place of the
            ' document's own day.
            If IvTopRec0.md0 = "M" Then
                If CInt(Val(dateday0)) > 30 Then
                    EndOfPage = EndOfPage + 31
                Else
                    EndOfPage = EndOfPage + 30
                End If
            Else

                EndOfPage = EndOfPage + Val(IvTopRec0.IDay0)
            End If

            ' A note is chosen only when more than 0.04 is still owed. N gets the overdue note
            ' once past the computed day and the not-paid note before it, while L and H get the
            ' same note either way.
            If Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0) > 0.04 Then
                If todaynumber > EndOfPage Then
                    If IvTopRec0.Stat0 = "N" Then A = BCaseF(CompSetup0.overDueNote0, 0, 0)
                    If IvTopRec0.Stat0 = "L" Then A = BCaseF(CompSetup0.LaybuyNote0, 0, 0)
                    If IvTopRec0.Stat0 = "H" Then A = BCaseF(CompSetup0.HireNote0, 0, 0)
                Else
                    If IvTopRec0.Stat0 = "L" Then A = BCaseF(CompSetup0.LaybuyNote0, 0, 0)
                    If IvTopRec0.Stat0 = "N" Then A = BCaseF(CompSetup0.notPaidNote0, 0, 0)
                    If IvTopRec0.Stat0 = "H" Then A = BCaseF(CompSetup0.HireNote0, 0, 0)
                End If
            End If

        End If

        ' These statuses are outside N, H, L and J, so their note is set even when nothing is
        ' owed.
        If IvTopRec0.Stat0 = "P" Then A = BCaseF(CompSetup0.paidNote0, 0, 0)
        If IvTopRec0.Stat0 = "Q" Then A = BCaseF(CompSetup0.QuoteNote0, 0, 0)
        If IvTopRec0.Stat0 = "E" Then A = BCaseF(CompSetup0.EstNote0, 0, 0)
        If IvTopRec0.Stat0 = "B" Then A = BCaseF("Please Wait For Invoice Before Payment", 0, 0)

        C = ""
        If InStr("NHLJ", IvTopRec0.Stat0) > 0 Then
            C = "PAYMENT TERMS "
            ' A term over 6 prints the number of days. A shorter term prints "DUE NOW", except for
            ' J, which keeps only the heading.
            If Val(IvTopRec0.term0) > 6 Then
                C = C & Trim(IvTopRec0.term0) & " DAYS"
            Else
                If InStr("J", IvTopRec0.Stat0) = 0 Then
                    C = C & "DUE NOW"
                End If
            End If
        End If

        tem = 0
        ' Answering No sets tem to 1. From then on Rub stays " ", so every amount cell in this
        ' table prints blank while the captions remain.
        If P > 0 And printToT <> 6 Then
            If MsgBox("Do you wish to Show " & kstat & " TOTALS?" & vbCr &
                                         vbCr, MsgBoxStyle.Question + vbYesNo, "Print Delivery") = vbNo Then tem = 1
        End If

        Rub = " "
        If tem = 0 Then Rub = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.invtaxtot0), "currency")
        Html.TableAddInlineRow(New String() {Html.HTMLSpecialFontString("NOTES:", "Arial", 2, HTMLFontStyle.Strong), "Ex-" & taxL & " Total =", Html.HTMLSpecialFontString(Rub, "", 2, HTMLFontStyle.Strong)})
        If tem = 0 Then Rub = Format(Val(IvTopRec0.invtaxtot0), "currency")
        ' Capitalises only the first letter and lowercases up to 60 more characters. The padding
        ' keeps Mid valid for short notes and is removed by Trim, e.g. "PLEASE PAY" becomes
        ' "Please pay".
        B = UCase(Mid(CompSetup0.invnote10 & " ", 1, 1)) & LCase(Mid(CompSetup0.invnote10 & Space(60), 2, 60))
        Html.TableAddInlineRow(New String() {Trim(B), taxL & " Total =", Html.HTMLSpecialFontString(Rub, "", 2, HTMLFontStyle.Strong)})

        If tem = 0 Then Rub = Format(Val(IvTopRec0.invTotal0), "currency")

        B = UCase(Mid(CompSetup0.invnote20 & " ", 1, 1)) & LCase(Mid(CompSetup0.invnote20 & Space(60), 2, 60))
        Html.TableAddInlineRow(New String() {Trim(B), "Total With " & taxL & " =", Html.HTMLSpecialFontString(Rub, "", 2, HTMLFontStyle.Strong)})


        ' A paid document reports the full total as paid and zero unpaid. A part-paid one splits
        ' the total, e.g. 110 total with 40 paid shows 40 paid and 70 unpaid.
        If Val(IvTopRec0.PartPaid0) <> 0 Or IvTopRec0.Stat0 = "P" Then ' partial payment

            If IvTopRec0.Stat0 = "P" Then
                If tem = 0 Then Rub = Format(Val(IvTopRec0.invTotal0), "currency")
                Html.TableAddInlineRow(New String() {Html.HTMLSpecialFontString(C, "", 2, HTMLFontStyle.Strong), "Paid Amount =", Html.HTMLSpecialFontString(Rub, "", 2, HTMLFontStyle.Strong)})
                If tem = 0 Then Rub = Format(0, "currency")
                Html.TableAddInlineRow(New String() {A, "Unpaid Amount =", Html.HTMLSpecialFontString(Rub, "", 2, HTMLFontStyle.Strong)})
            Else

                If tem = 0 Then Rub = Format(Val(IvTopRec0.PartPaid0), "currency")
                Html.TableAddInlineRow(New String() {Html.HTMLSpecialFontString(C, "", 2, HTMLFontStyle.Strong), "Paid Amount =", Html.HTMLSpecialFontString(Rub, "", 2, HTMLFontStyle.Strong)})
                If tem = 0 Then Rub = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency")
                Html.TableAddInlineRow(New String() {A, "Unpaid Amount =", Html.HTMLSpecialFontString(Rub, "", 2, HTMLFontStyle.Strong)})
            End If
        Else

            ' With nothing paid, the terms go on their own row and the remaining balance, here the
            ' full total, is shown under the kstat caption.
            Html.TableAddInlineRow(New String() {Html.HTMLSpecialFontString(C, "", 2, HTMLFontStyle.Strong), " ", " "})
            If tem = 0 Then Rub = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency")
            Html.TableAddInlineRow(New String() {A, kstat & " Total =", Html.HTMLSpecialFontString(Rub, "", 2, HTMLFontStyle.Strong)})
        End If

        Html.EndTable()
        Html.WriteSpace()


        ' Payment panels appear for N, H, L, J and S, and for Q and E only when PayOptOnQuote0 is
        ' "1".
        If InStr("NHLJS", IvTopRec0.Stat0) > 0 Or (CompSetup0.PayOptOnQuote0 = "1" And InStr("QE", IvTopRec0.Stat0) > 0) Then
            Html.StartTable(HTMLTableBorderStyle.None)
            Html.ColumnHeaderWidths(New Integer() {50, 50})
            Html.ColumnHeaderAlignments(New HTMLColumnAlignment() {HTMLColumnAlignment.Left, HTMLColumnAlignment.Left})

            ' Each panel is indexed 1 to 3. txm is declared with upper bound 3 so blank panels fit
            ' that same indexing.
            Dim txtP1(), txtP2(), txtP3(), txtP4(), txm(3) As String

            ' The grid is filled as HEAD0(13) top left, HEAD0(15) top right, HEAD0(14) bottom left
            ' and HEAD0(16) bottom right. Each one enabled by "1" draws its text from SplitPayText
            ' 9, 11, 10 and 12 respectively.
            If Trim(HEAD0(13).boldtype0) = "1" Then
                txtP1 = SplitPayText(9)
            Else
                txm(1) = " " : txm(2) = " " : txm(3) = " "
                txtP1 = txm
            End If

            If Trim(HEAD0(15).boldtype0) = "1" Then
                txtP2 = SplitPayText(11)
            Else
                txm(1) = " " : txm(2) = " " : txm(3) = " "
                txtP2 = txm
            End If
            Html.TableAddInlineRow(New String() {txtP1(1), txtP2(1)})
            Html.TableAddInlineRow(New String() {txtP1(2), txtP2(2)})
            Html.TableAddInlineRow(New String() {txtP1(3), txtP2(3)})


            ' An empty row separates the two pairs of panels.
            Html.TableAddInlineRow(New String() {" ", " "})

            If Trim(HEAD0(14).boldtype0) = "1" Then
                txtP3 = SplitPayText(10)
            Else
                txm(1) = " " : txm(2) = " " : txm(3) = " "
                txtP3 = txm
            End If
            If Trim(HEAD0(16).boldtype0) = "1" Then
                txtP4 = SplitPayText(12)
            Else
                txm(1) = " " : txm(2) = " " : txm(3) = " "
                txtP4 = txm
            End If

            Html.TableAddInlineRow(New String() {txtP3(1), txtP4(1)})
            Html.TableAddInlineRow(New String() {txtP3(2), txtP4(2)})
            Html.TableAddInlineRow(New String() {txtP3(3), txtP4(3)})

            Html.TableAddInlineRow(New String() {" ", " "})
            Html.EndTable()
        End If

        ' Only emailType 3 adds the conditions heading and the text loaded from condition.fil.
        If emailType = 3 Then

            Html.StartTable(HTMLTableBorderStyle.Solid)
            Html.ColumnHeaderWidths(New Integer() {25, 50, 25})
            Html.ColumnHeaderAlignments(New HTMLColumnAlignment() {HTMLColumnAlignment.Center, HTMLColumnAlignment.Center, HTMLColumnAlignment.Center})


            Html.TableHeaderCaptions(New String() {" ", Html.HTMLSpecialFontString(Trim(CompSetup0.condition0), "Arial", 4, HTMLFontStyle.Strong), " "})

            Html.EndTable()

            loadfiletext("condition.fil", Rub, 0)
            ' A collects one line at a time, starting empty, while Rub now holds the whole file
            ' text.
            A = ""
            Dim lenn As Integer
            lenn = Len(Rub)
            ' The file text is cut only at vbCr, and any text after the last vbCr is written as a final line.
            For I = 1 To lenn
                If Mid(Rub, I, 1) = vbCr Then

                    Html.WriteLine(A)

                    A = ""
                Else
                    A = A & Mid(Rub, I, 1)
                End If
            Next I
            If A <> "" Then Html.WriteLine(A)
            Html.WriteLine(" ")


        End If


        Html.FontSize = 1
        Html.WriteSpace()
        Html.WriteLine(Html.HTMLSpecialFontString("<font color=#c0c0c0> Software Copyright www.garronex.com.au", "Times New Roman", 0, HTMLFontStyle.Normal))
        Return Html.HTML
    End Function

End Class
