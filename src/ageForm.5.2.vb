' Prints one page of a customer statement into a print event: client name and address, contact
' numbers, the statement header boxes and column headings, and then one block per listed invoice
' with its parts lines beneath. J (the index into invStatementAray0) and ivlin (the line within
' the current invoice) live outside the method, so a page that fills up returns part-way and a
' later call carries on from the same invoice and line. The caller learns that the page is full
' when bottom comes back as zero. Tax and points totals build up across calls as each new invoice
' is started.
Imports RareFind.DigitalDocumentCreation
Partial Public Class ageForm
    Inherits System.Windows.Forms.Form

    Private Sub printItemizeStateBody(ByVal e As Object, ByVal ivname As String, ByRef bottom As Integer)
        ' Any runtime error jumps to errhand, shows a message box and leaves the method, dropping
        ' the rest of the page.
        On Error GoTo errhand
        Dim i As String = "Anamedata.bw3"


        Dim Num As Integer = Nothing
        Num = 0
        ' The client record is loaded before any custrec0 field is read below.
        loadone(i, Num, custrecnum, 10, custln)   ' Load Clien
        ' ----------------------------------
        Dim left As Integer
        Dim top As Integer
        Dim D As String
        left = 5
        top = 225


        'print header details of invoice

        Printing.PFontSize = 12
        Printing.PFontName = Trim(CompSetup0.PrintFont0)
        Printing.PFontBold = False
        Printing.PFontItalic = False

        top = top + 5

        D = "To: "
        Printing.PrintText(e, D, 65, top, True)

        If Trim(custrec0.first0) = "" Then
            D = Trim(custrec0.name0)
            Printing.PrintText(e, D, 100, top, True)
        Else
            D = Trim(custrec0.first0) & "  " & Trim(custrec0.name0)
            Printing.PrintText(e, D, 100, top, True)
        End If
        '================================================
        If Trim(custrec0.contact0) = "" Then
        Else
            top = top + 18
            D = Trim(custrec0.contact0)
            Printing.PrintText(e, D, 100, top, True)
        End If
        '================================================
        top = top + 18
        ' When add2Tag0 is nonzero, the D-prefixed address fields are printed in place of the main
        ' address.
        If Val(custrec0.add2Tag0) = 0 Then
            D = Trim(custrec0.add0)
            Printing.PrintText(e, D, 100, top, True)
            top = top + 18
            D = Trim(custrec0.city0)
            ' If the city alone is wider than 300 units, the postcode drops to its own line at x
            ' 350; otherwise city and postcode share one line.
            If (Printing.TextWidth(e, D)) > 300 Then
                D = Trim(custrec0.city0)
                Printing.PrintText(e, D, 100, top, True)
                top = top + 18
                D = Trim(custrec0.post0)
                Printing.PrintText(e, D, 350, top, True)
            Else
                D = Trim(custrec0.city0) & "  " & Trim(custrec0.post0)
                Printing.PrintText(e, D, 100, top, True)
            End If

        Else
            D = Trim(custrec0.Dadd0)
            Printing.PrintText(e, D, 100, top, True)
            top = top + 18
            D = Trim(custrec0.Dcity0)
            If (Printing.TextWidth(e, D)) > 300 Then
                D = Trim(custrec0.Dcity0)
                Printing.PrintText(e, D, 100, top, True)
                top = top + 18
                D = Trim(custrec0.Dpost0)
                Printing.PrintText(e, D, 350, top, True)
            Else
                D = Trim(custrec0.Dcity0) & "  " & Trim(custrec0.Dpost0)
                Printing.PrintText(e, D, 100, top, True)
            End If
        End If
        '================================================        
        top = 337
        left = 25
        Printing.PFontSize = 10
        ' Each contact item that is present moves left along, so blank phone or fax entries leave
        ' no gap on the line.
        If Trim(custrec0.ph0) <> "" Then
            D = "Client Ph " & Trim(custrec0.ph0)
            Printing.PrintText(e, D, left + 6, top, True)
            left = left + 180
        End If
        If Trim(custrec0.fax0) <> "" Then
            D = "Fax " & Trim(custrec0.fax0)
            Printing.PrintText(e, D, left, top, True)
            left = left + 150
        End If
        If Trim(custrec0.MOB0) <> "" Then
            D = "Mob " & Trim(custrec0.MOB0)
            Printing.PrintText(e, D, left, top, True)
        End If
        '================================================
        'print quote and page numbers
        Printing.PFontSize = 11
        D = "Page" & Str(pageNum)
        Printing.PrintText(e, D, 15, 205, True)
        D = ivname & " No."
        Printing.PrintText(e, D, 500, 204, True)
        ' The number is the account number, a dash, the last two characters of a four-character
        ' year string, then month and day.
        D = custrecnum.ToString & datedash0 & Mid(dateyear0, 3, 2) & datemonth0 & dateday0
        Printing.PrintText(e, D, 645, 204, True)
        D = ivname & " Date"
        Printing.PrintText(e, D, 500, 229, True)

        D = dateday0 & datedash0 & datemonth0 & datedash0 & dateyear0
        Printing.PrintText(e, D, 645, 229, True)

        D = "Account Number"
        Printing.PrintText(e, D, 500, 254, True)

        D = custrecnum.ToString
        Printing.PrintText(e, D, 645, 254, True)

        D = "ABN / Tax Number"
        Printing.PrintText(e, D, 500, 329, True)

        D = Trim(custrec0.taxnum0)
        Printing.PrintText(e, D, 645, 329, True)

        '--------------------------------
        Printing.PFontSize = 10
        D = "No."
        Printing.PrintText(e, D, 35, 360, True)
        D = "Reference"
        Printing.PrintText(e, D, 190, 360, True)

        ' With blueBox0 set to 1 the column lines are drawn in royal blue; the colour is put back
        ' to black straight after so the headings and body print in black.
        If Val(CompSetup0.blueBox0) = 1 Then
            Printing.PForeColor = Color.RoyalBlue
        End If

        ' doctype picks how far down the column lines run; any other doctype leaves top at 337.
        If doctype = 10 Then top = 845
        If doctype = 11 Then top = 720
        If doctype = 12 Then top = 700
        If doctype = 13 Then top = 1000

        '----------------------------------------------------vertical lines
        Printing.PrintLine(e, 460, 380, 460, top)
        Printing.PrintLine(e, 365, 380, 365, top)
        Printing.PForeColor = Color.Black
        D = Trim(AllSetup0.InvjobName0)
        Printing.PrintText(e, D, 460, 360, False)
        D = "Paid"
        Printing.PrintText(e, D, 500, 360, True)
        D = "Date / Prices"
        Printing.PrintText(e, D, 550, 360, True)
        D = "Status"
        Printing.PrintText(e, D, 633, 360, True)
        D = "Amount"
        Printing.PrintText(e, D, 700, 360, True)

        top = 385
        ' J is increased before it is used, so each pass goes to the next statement entry, until J
        ' reaches stateEndi.
        While J <> stateEndi
            'print body of invoice until end of line limnit
            If top > bottom - 20 Then
                bottom = 0
                Return
            End If
            ' ivlin of zero means no invoice is part-way through; a resumed page skips the reload
            ' and the header row and goes straight on with the lines.
            If ivlin <= 0 Then

                J = J + 1

                loadInvoice(invStatementAray0(J).SPre0, CInt(Val(invStatementAray0(J).SIvNum0)))

                If invStatementAray0(J).SIvAge0 <> "P" Then
                    If Val(IvTopRec0.PartPaid0) <> 0 Then
                        ' subtot is total divided by amount paid. For example, total 110 with 55
                        ' paid gives 2.0000. A ratio that rounds to zero counts the full tax.
                        subtot = Format(Val(IvTopRec0.invTotal0) / Val(IvTopRec0.PartPaid0), "0.0000")
                        If subtot <> 0 Then
                            ' With a tax total of 10 and a ratio of 2.0000, this gives 10 minus 5,
                            ' so 5 is counted as the tax on the part still owing.
                            temptot = CDec(Val(IvTopRec0.invtaxtot0)) - CDec(Format(Val(IvTopRec0.invtaxtot0) / subtot, "0.0000"))
                        Else
                            temptot = Val(IvTopRec0.invtaxtot0)
                        End If

                    Else
                        temptot = Val(IvTopRec0.invtaxtot0)
                    End If
                    ' Only entries not marked "P" add to the running tax and points totals, and
                    ' only once per invoice because this block runs just when the invoice is first
                    ' loaded.
                    TaxTotal = TaxTotal + temptot
                    PointsTotal = PointsTotal + CDec(Val(IvTopRec0.pointBAL0))
                End If

                Printing.PFontSize = 10
                D = invStatementAray0(J).SPre0 & Val(invStatementAray0(J).SIvNum0).ToString
                Printing.PrintText(e, D, 17, top, True)

                Printing.PFontSize = 8
                Printing.PrintText(e, IvTopRec0.job0, 460, top + 2, False)
                Printing.PFontSize = 10
                D = IvTopRec0.IDay0 & "-" & IvTopRec0.IMonth0 & "-" & IvTopRec0.IYear0
                Printing.PrintText(e, D, 627, top, False)

                ' For an unpaid invoice the part-paid amount goes in the Paid column; a paid
                ' invoice puts its full total there instead.
                If Not Val(IvTopRec0.PartPaid0) = 0 And Not invStatementAray0(J).SIvAge0 = "P" Then
                    D = Format(Val(IvTopRec0.PartPaid0), "c")
                    Printing.PrintText(e, D, 550, top, False)
                End If
                If invStatementAray0(J).SIvAge0 = "C" Then Rub = "Curr."
                If invStatementAray0(J).SIvAge0 = "D" Then Rub = "Due"
                If invStatementAray0(J).SIvAge0 = "O" Then Rub = "O.Due"
                ' A balance below minus 0.05 turns the age label into a credit label; for example,
                ' a total of 100 with 120 paid under "D" gives "D.Cred". The "P" check comes last,
                ' so a paid entry always shows "Paid".
                If Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0) < -0.05 And invStatementAray0(J).SIvAge0 = "O" Then Rub = "O.Cred"
                If Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0) < -0.05 And invStatementAray0(J).SIvAge0 = "D" Then Rub = "D.Cred"
                If Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0) < -0.05 And invStatementAray0(J).SIvAge0 = "C" Then Rub = "C.Cred"
                If invStatementAray0(J).SIvAge0 = "P" Then Rub = "Paid"
                Printing.PrintText(e, Rub, 675, top, False)

                If Not invStatementAray0(J).SIvAge0 = "P" Then
                    D = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "c")
                    Printing.PrintText(e, D, 768, top, False)
                Else

                    D = Format(Val(IvTopRec0.invTotal0), "c")
                    Printing.PrintText(e, D, 550, top, False)

                End If

                Printing.PFontBold = False
                Printing.PFontSize = 10

                ' When the invoice name matches the client name, ignoring case and outer spaces,
                ' the order reference is shown if there is one; a different name is printed as it
                ' stands.
                If Trim(UCase(custrec0.name0)) = Trim(UCase(IvTopRec0.name0)) Then
                    If Not Trim(IvTopRec0.order0) = "" Then
                        Rub = Trim(AllSetup0.InvOrderName0) & " = " & Trim(IvTopRec0.order0)
                    Else
                        Rub = Trim(IvTopRec0.name0)
                    End If
                Else
                    Rub = Trim(IvTopRec0.name0) ' Write Company Name
                End If

                Printing.TextLongprint(e, Rub, 285, 80, top, 2, 12, 0)
                top = top + 4

            End If

            ' Lines are printed until ivlin reaches the invoice's PageLen0.
            Do While ivlin <> Val(IvTopRec0.PageLen0)
                ' Running past the bottom while lines remain returns with bottom zero and ivlin
                ' kept, so a later call resumes at the next line of this invoice.
                If top > bottom + 5 And ivlin < Val(IvTopRec0.PageLen0) Then
                    bottom = 0
                    Return

                End If
                Printing.PFontSize = 8
                ivlin = ivlin + 1
                '  Ignore all variations of total lines
                If UCase(Mid(ivlist0(ivlin).partnum0, 1, 9)) = "- TOTAL -" Or UCase(Mid(ivlist0(ivlin).partnum0, 1, 13)) = "- SUB-TOTAL -" Then
                    GoTo skipline
                End If

                'bypass any line after the first with no sell
                If Val(ivlist0(ivlin).Sell0) = 0 And ivlin > 1 Then GoTo skipline

                'bypass any line with no part number, no name and no sell
                If Trim(ivlist0(ivlin).partnum0) = "" And Trim(ivlist0(ivlin).partname0) = "" And Val(ivlist0(ivlin).Sell0) = 0 Then GoTo skipline
                '================================================================print parts
                Printing.PrintText(e, ivlist0(ivlin).Qty0, 73, top, False)

                sell = Val(ivlist0(ivlin).Sell0)
                qty = Val(ivlist0(ivlin).Qty0)

                ' A zero quantity counts as 1, so a line with a sell of 12.50 and no quantity
                ' shows 12.50 as its amount.
                If qty = 0 Then qty = 1
                invModule.D = Format(sell * qty, "c")
                Printing.PrintText(e, invModule.D, 630, top, False)
                ' With printNoPart0 set to "1", lines that have a file name or a part number
                ' starting with ">" print only the part name; otherwise those lines print part
                ' number, a dash and the name. All other lines print part number and name run
                ' together.
                If CompSetup0.printNoPart0 = "1" Then
                    If Not Trim(ivlist0(ivlin).FileName0) = "" Or Mid(ivlist0(ivlin).partnum0, 1, 1) = ">" Then
                        Rub = RTrim(ivlist0(ivlin).partname0)
                        Printing.TextLongprint(e, Rub, 290, 80, top, 2, 10, 0)
                    Else
                        Rub = RTrim(ivlist0(ivlin).partnum0 & ivlist0(ivlin).partname0)
                        Printing.TextLongprint(e, Rub, 290, 80, top, 2, 10, 0)
                    End If
                Else
                    If Not Trim(ivlist0(ivlin).FileName0) = "" Or Mid(ivlist0(ivlin).partnum0, 1, 1) = ">" Then
                        Rub = RTrim(Trim(ivlist0(ivlin).partnum0) & " - " & ivlist0(ivlin).partname0)
                        Printing.TextLongprint(e, Rub, 290, 80, top, 2, 10, 0)
                    Else
                        Rub = RTrim(ivlist0(ivlin).partnum0 & ivlist0(ivlin).partname0)
                        Printing.TextLongprint(e, Rub, 290, 80, top, 2, 10, 0)

                    End If
                End If
                '================================================================end of print parts

SkipLine:

            Loop

            ' The gap is added after an invoice's lines are done, and ivlin goes back to zero so
            ' the next pass of the outer loop loads the next entry.
            top = top + 10
            ivlin = 0

        End While

        ' Finishing the whole list leaves ivlin at zero, so the next statement starts without a
        ' half-printed invoice.
        ivlin = 0

        Exit Sub
errhand:

        MsgBox("An error Printing was made")

    End Sub

End Class
