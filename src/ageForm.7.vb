' Draws one page of a customer account statement onto the print or export surface e, in two
' layouts: a standard full-page form and a cut form that ends with a "To:" address block. Each
' method prints the letterhead and form boxes through listForm, centres a title chosen from setup
' flags, sets Q and calls a body printer. When Q is 0 after that call, the statement continues, so
' pageNum is incremented and "TOTAL ON NEXT PAGE" is printed. Otherwise the final-page block is
' drawn: aging totals, terms, notes and payment images. Then pageNum is reset to 0. Font settings
' live on the shared Printing object and carry from one call to the next.
Imports System.Data.OleDb
Imports RareFind.DigitalDocumentCreation
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.Math

Partial Public Class ageForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Standard layout. Reads the aging figures from age0(custrecnum), so custrecnum must already
    ''' select the customer whose body is being printed.
    ''' </summary>
    Sub printStatmentSTD(ByVal e As Object)

        Dim statem As String = " "

        ' Letterhead and boxes print when the company setting is 1, or when exportboxs is 1, so an
        ' export gets them whatever the print setting.
        If Val(CompSetup0.printLhead0) = 1 Or exportboxs = 1 Then
            listForm.PrintLetterhead(e)
        End If
        statem = "Statement"
        If Val(CompSetup0.printBox0) = 1 Or exportboxs = 1 Then
            listForm.PrintSTDformBoxs(e, statem)
        End If

        ' Fixed 16-point bold title font. Later blocks change size and bold in place, and the
        ' reset near the end leaves 10-point regular for the next caller.
        Printing.PFontName = Trim(CompSetup0.PrintFont0)
        Printing.PFontSize = 16
        Printing.PFontBold = True
        Printing.PFontItalic = False
        Printing.PFontUnderline = False
        Printing.PForeColor = Color.Black

        Dim in1 As Integer
        Dim in3 As Integer

        ' The tax-invoice wording is used only when StatementTaxInv0 is exactly "1". Within that,
        ' a TaxBeforMarkup0 numeric value of 0 gives "Tax Invoice Statement" and any other value
        ' gives "Invoice / Statement".
        If CompSetup0.StatementTaxInv0 = "1" Then
            If Val(AllSetup0.TaxBeforMarkup0) = 0 Then
                Rub = "Tax Invoice Statement"  'set-up al
            Else
                Rub = "Invoice / Statement"  'set-up al
            End If
        Else
            Rub = "STATEMENT"
        End If

        ' Centres the title in a 250-unit span that starts at HEAD0(1).width0. For example, a
        ' width0 of 100 and a text width of 90 give x = 100 + (250 - 90) / 2 = 180.
        in3 = Printing.TextWidth(e, Rub)
        Printing.PrintText(e, Rub, Val(HEAD0(1).width0) + (250 - in3) / 2, CInt(Val(HEAD0(1).height0)) + 5, True)

        ' Q is set before the body call. The check below treats a 0 left in Q as meaning more
        ' pages follow.
        Q = 810

        If CompSetup0.ItemizeState0 = "1" Then
            printItemizeStateBody(e, statem, Q)
        Else
            printStatementBody(e, statem, Q) 'regular statement
        End If

        If Q = 0 Then
            pageNum = pageNum + 1
        Else

            Dim fileX As String
            fileX = "Anamedata.bw3"
            Dim Loc As Integer
            Loc = 0

            ' Reloads the customer record before the custrec0 fields are used for points and terms
            ' below.
            loadone(fileX, Loc, custrecnum, 10, custln)

            Printing.PFontSize = 10
            in1 = 825
            Printing.PFontBold = True
            Printing.PrintText(e, "TOTAL  TAX", 670, in1 + 3, False)
            Printing.PrintText(e, Format(TaxTotal, "currency"), 768, in1 + 3, False)
            Printing.PFontBold = False

            Printing.PFontSize = 11
            in1 = in1 + 25
            Printing.PrintText(e, "CURRENT", 625, in1, False)
            Printing.PrintText(e, Format(Val(age0(custrecnum).currAge), "currency"), 768, in1, False)

            in1 = in1 + 26
            ' A zero balance counts as DUE; only a negative dueAge is labelled CREDIT.
            If Val(age0(custrecnum).dueAge) >= 0 Then
                Printing.PrintText(e, "DUE", 625, in1, False)
            Else
                Printing.PrintText(e, "CREDIT", 625, in1, False)
            End If
            Printing.PrintText(e, Format(Val(age0(custrecnum).dueAge), "currency"), 768, in1, False)

            in1 = in1 + 26

            ' Bold only for a positive overdue amount. The label test below uses >= 0, so zero
            ' prints "OVER DUE" in regular weight and a negative amount prints "CREDIT".
            If Val(age0(custrecnum).OdueAge) > 0 Then
                Printing.PFontBold = True
            End If
            If Val(age0(custrecnum).OdueAge) >= 0 Then
                Printing.PrintText(e, "OVER DUE", 625, in1, False)
            Else
                Printing.PrintText(e, "CREDIT", 625, in1, False)
            End If
            Printing.PrintText(e, Format(Val(age0(custrecnum).OdueAge), "currency"), 768, in1, False)

            Printing.PFontBold = True

            in1 = in1 + 26

            Printing.PrintText(e, "TOTAL DUE", 625, in1, False)
            ' TOTAL DUE adds only overdue and due and leaves current out. For example, currAge 50,
            ' dueAge 120 and OdueAge 30 print 150, while STATEMENT TOTAL comes separately from
            ' totAge.
            Printing.PrintText(e, Format(Val(age0(custrecnum).OdueAge) + Val(age0(custrecnum).dueAge), "currency"), 768, in1, False)

            Printing.PFontBold = False

            in1 = in1 + 26
            Printing.PrintText(e, "STATEMENT TOTAL", 625, in1, False)
            Printing.PrintText(e, Format(Val(age0(custrecnum).totAge), "currency"), 768, in1, False)

            Printing.PFontSize = 10
            ' Row 860 anchors the lower block; the loyalty line sits 31 units higher, at 829.
            in1 = 860
            If custrec0.pointYN0 = "1" Then
                Printing.PFontSize = 10
                Printing.PFontBold = True
                Printing.PrintText(e, "Loyalty  Points Available = " + Trim(custrec0.pointBAL0) + " + " + PointsTotal.ToString + " This " + statem + " When Paid", 24, in1 - 31, True)
            End If

            Printing.PFontBold = False
            If Val(age0(custrecnum).OdueAge) > 0 Then
                Printing.PFontBold = True
                Printing.PrintText(e, "PLEASE PAY", 325, in1, True)
                Printing.PrintText(e, "OVER-DUE NOW", 315, in1 + 16, True)

            End If
            Printing.PFontBold = False

            Printing.PrintText(e, "Due Status Terms", 180, in1, True)
            ' "M" accounts show their term in days, capped at 30: a term0 of 45 prints "30 DAYS"
            ' and 14 prints "14 DAYS". Any other md0 prints a bold "DUE NOW".
            If custrec0.md0 = "M" Then
                If Val(custrec0.term0) > 30 Then
                    Rub = "30"
                Else
                    Rub = Val(custrec0.term0).ToString
                End If
                Printing.PrintText(e, Rub + " DAYS", 195, in1 + 16, True)
            Else
                Printing.PFontBold = True
                Printing.PrintText(e, "DUE NOW", 195, in1 + 16, True)
            End If
            Printing.PFontBold = False

            Printing.PrintText(e, "All aging starts from", 23, in1, True)

            If custrec0.md0 = "M" Then
                Printing.PrintText(e, "the 1st of the Month.", 22, in1 + 16, True)
            Else
                Printing.PrintText(e, "the Date of Invoice.", 22, in1 + 16, True)
            End If


            in1 = 900
            Printing.PFontSize = 10
            ' The two invoice notes and the statement note go on fixed rows 25 apart, with the
            ' statement note in bold.
            Printing.TextLongprint(e, CompSetup0.invnote10, 425, 18, in1, 2, 12, 0)
            in1 = 925
            Printing.PFontSize = 10
            Printing.TextLongprint(e, CompSetup0.invnote20, 425, 18, in1, 2, 12, 0)
            Printing.PFontBold = True
            in1 = 950
            Printing.PFontSize = 10
            Printing.TextLongprint(e, CompSetup0.StateNote0, 425, 18, in1, 1, 12, 0)
            Printing.PFontBold = False

            ' HEAD0 entries 13 to 16 each switch on one slot of a two-by-two payment grid (x 30 or
            ' 420, y 985 or 1035). Each slot pairs with payment text indexes 9 to 12.
            If Trim(HEAD0(13).boldtype0) = "1" Then
                listForm.PrintImage(e, payImage1, 30, 985, 50, 40) 'output e to image file
                listForm.PrintPaymenttext(e, 9, 30, 985)
            End If
            If Trim(HEAD0(14).boldtype0) = "1" Then
                listForm.PrintImage(e, payImage2, 30, 1035, 50, 40) 'output e to image file
                listForm.PrintPaymenttext(e, 10, 30, 1035)
            End If

            If Trim(HEAD0(15).boldtype0) = "1" Then
                listForm.PrintImage(e, payImage3, 420, 985, 50, 40) 'output e to image file
                listForm.PrintPaymenttext(e, 11, 420, 985)
            End If
            If Trim(HEAD0(16).boldtype0) = "1" Then
                listForm.PrintImage(e, payImage4, 420, 1035, 50, 40) 'output e to image file
                listForm.PrintPaymenttext(e, 12, 420, 1035)
            End If

            Printing.PFontSize = 10
            Printing.PFontName = Trim(CompSetup0.PrintFont0)
            Printing.PFontBold = False
            Printing.PFontItalic = False

            ' Resets page numbering so the next statement starts fresh. Exit Sub skips the
            ' continuation text below.
            pageNum = 0
            Exit Sub

        End If
        ' Reached only when the body left Q at 0.
        Printing.PrintText(e, "TOTAL ON NEXT PAGE", 470, 880, True)

    End Sub
    ''' <summary>
    ''' Cut layout. Same title rules as the standard form, but it always uses the regular body, with
    ''' no itemized option, and starts Q at 690.
    ''' </summary>
    Sub printStatmentCUT(ByVal e As Object)


        Dim statem As String = " "
        If Val(CompSetup0.printLhead0) = 1 Or exportboxs = 1 Then
            listForm.PrintLetterhead(e)
        End If
        statem = "Statement"
        If Val(CompSetup0.printBox0) = 1 Or exportboxs = 1 Then
            listForm.PrintcutformBoxs(e, statem)
        End If

        Printing.PFontName = Trim(CompSetup0.PrintFont0)
        Printing.PFontSize = 16
        Printing.PFontBold = True
        Printing.PFontItalic = False
        Printing.PFontUnderline = False
        Printing.PForeColor = Color.Black

        Dim in1 As Integer
        Dim in3 As Integer

        statem = "Statement"
        If CompSetup0.StatementTaxInv0 = "1" Then
            If Val(AllSetup0.TaxBeforMarkup0) = 0 Then
                Rub = "Tax Invoice Statement"  'set-up al
            Else
                Rub = "Invoice / Statement"  'set-up al
            End If
        Else
            Rub = "STATEMENT"
        End If

        in3 = Printing.TextWidth(e, Rub)
        Printing.PrintText(e, Rub, Val(HEAD0(1).width0) + (250 - in3) / 2, CInt(Val(HEAD0(1).height0)) + 5, True)

        Q = 690

        printStatementBody(e, statem, Q) 'regular statement

        If Q = 0 Then
            pageNum = pageNum + 1
        Else

            Dim fileX As String
            fileX = "Anamedata.bw3"
            Dim Loc As Integer
            Loc = 0

            loadone(fileX, Loc, custrecnum, 10, custln)

            Printing.PFontSize = 10
            in1 = 725
            ' The cut form prints Tax Total and Statement Total at the top of its totals, and
            ' repeats STATEMENT TOTAL at row 860.
            Printing.PrintText(e, "Tax Total", 625, in1, False)

            Printing.PrintText(e, Format(TaxTotal, "currency"), 768, in1, False)
            in1 = in1 + 15


            Printing.PrintText(e, "Statement Total", 625, in1, False)

            Printing.PrintText(e, Format(Val(age0(custrecnum).totAge), "currency"), 768, in1, False)

            in1 = 775
            Printing.PrintText(e, "CURRENT", 625, in1, False)

            Printing.PrintText(e, Format(Val(age0(custrecnum).currAge), "currency"), 768, in1, False)

            ' Rows are 19 units apart here, against 26 on the standard form.
            in1 = in1 + 19
            If Val(age0(custrecnum).dueAge) >= 0 Then
                Printing.PrintText(e, "DUE", 625, in1, False)
            Else
                Printing.PrintText(e, "CREDIT", 625, in1, False)
            End If
            Printing.PrintText(e, Format(Val(age0(custrecnum).dueAge), "currency"), 768, in1, False)

            in1 = in1 + 19

            ' Unlike the standard form, any nonzero overdue amount is bold here, credits included.
            If Val(age0(custrecnum).OdueAge) <> 0 Then
                Printing.PFontBold = True
            End If
            If Val(age0(custrecnum).OdueAge) >= 0 Then
                Printing.PrintText(e, "OVER DUE", 625, in1, False)
            Else
                Printing.PrintText(e, "CREDIT", 625, in1, False)
            End If
            Printing.PrintText(e, Format(Val(age0(custrecnum).OdueAge), "currency"), 768, in1, False)

            Printing.PFontBold = True
            in1 = in1 + 19
            Printing.PrintText(e, "TOTAL DUE", 625, in1, False)
            Printing.PrintText(e, Format(Val(age0(custrecnum).OdueAge) + Val(age0(custrecnum).dueAge), "currency"), 768, in1, False)

            Printing.PFontBold = False

            in1 = 860
            Printing.PrintText(e, "STATEMENT TOTAL", 625, in1, False)

            Printing.PrintText(e, Format(Val(age0(custrecnum).totAge), "currency"), 768, in1, False)

            Printing.PFontSize = 10
            ' The lower block anchors at 775. The loyalty line goes 50 units higher, at 725, on
            ' the left side, while Tax Total uses the same row at x 625.
            in1 = 775
            If custrec0.pointYN0 = "1" Then
                Printing.PFontSize = 10
                Printing.PFontBold = True
                Printing.PrintText(e, "Loyalty  Points Available = " + Trim(custrec0.pointBAL0) + " + " + PointsTotal.ToString + " This " + statem + " When Paid", 24, in1 - 50, True)
            End If

            Printing.PFontBold = False
            If Val(age0(custrecnum).OdueAge) > 0 Then
                Printing.PFontBold = True
                Printing.PrintText(e, "PLEASE PAY", 325, in1, True)
                Printing.PrintText(e, "OVER-DUE NOW", 315, in1 + 16, True)

            End If
            Printing.PFontBold = False

            Printing.PrintText(e, "Due Status Terms", 180, in1, True)
            If custrec0.md0 = "M" Then
                If Val(custrec0.term0) > 30 Then
                    Rub = "30"
                Else
                    Rub = Val(custrec0.term0).ToString
                End If
                Printing.PrintText(e, Rub + " DAYS", 195, in1 + 16, True)
            Else
                Printing.PFontBold = True
                Printing.PrintText(e, "DUE NOW", 195, in1 + 16, True)
            End If
            Printing.PFontBold = False

            Printing.PrintText(e, "All aging starts from", 23, in1, True)

            If custrec0.md0 = "M" Then
                Printing.PrintText(e, "the 1st of the Month.", 22, in1 + 16, True)
            Else
                Printing.PrintText(e, "the Date of Invoice.", 22, in1 + 16, True)
            End If


            in1 = 815
            Printing.PFontSize = 10

            ' The statement number joins custrecnum, datedash0, characters 3 and 4 of dateyear0
            ' (the last two digits of a four-digit year), the month and the day.
            Printing.PrintText(e, statem + " No. = " + custrecnum.ToString + datedash0 + Mid(dateyear0, 3, 2) + datemonth0 + dateday0 + "     Account No. = " + custrecnum.ToString, 18, in1, True)
            Printing.PrintText(e, "Account Name = " + custrec0.name0, 18, in1 + 15, True)

            Printing.PFontSize = 10
            ' Both invoice notes move to the right side at x 470 (rows 1005 and 1045), beside the
            ' address block, while the bold statement note stays left at 846.
            Printing.TextLongprint(e, CompSetup0.invnote10, 300, 470, 1005, 3, 12, 0)

            Printing.PFontSize = 10
            Printing.TextLongprint(e, CompSetup0.invnote20, 300, 470, 1045, 3, 12, 0)

            Printing.PFontBold = True
            in1 = 846
            Printing.PFontSize = 10
            Printing.TextLongprint(e, CompSetup0.StateNote0, 425, 18, in1, 2, 12, 0)
            Printing.PFontBold = False

            ' Same switch pattern as the standard form, with the grid raised to rows 895 and 945.
            If Trim(HEAD0(13).boldtype0) = "1" Then
                listForm.PrintImage(e, payImage1, 30, 895, 50, 40) 'output e to image file
                listForm.PrintPaymenttext(e, 9, 30, 895)
            End If
            If Trim(HEAD0(14).boldtype0) = "1" Then
                listForm.PrintImage(e, payImage2, 30, 945, 50, 40) 'output e to image file
                listForm.PrintPaymenttext(e, 10, 30, 945)
            End If

            If Trim(HEAD0(15).boldtype0) = "1" Then
                listForm.PrintImage(e, payImage3, 420, 895, 50, 40) 'output e to image file
                listForm.PrintPaymenttext(e, 11, 420, 895)
            End If
            If Trim(HEAD0(16).boldtype0) = "1" Then
                listForm.PrintImage(e, payImage4, 420, 945, 50, 40) 'output e to image file
                listForm.PrintPaymenttext(e, 12, 420, 945)
            End If

            ' Address block: "To:" at row 1000, then HEAD0 text entries 1 to 3 indented to x 100,
            ' at 18-unit steps in 12-point regular.
            Printing.PFontSize = 12
            Printing.PFontName = Trim(CompSetup0.PrintFont0)
            Printing.PFontBold = False
            Printing.PFontItalic = False
            in1 = 1000
            Printing.PrintText(e, "To:", 65, in1, True)
            in1 = in1 + 18
            Printing.PrintText(e, Trim(HEAD0(1).textdata0), 100, in1, True)
            in1 = in1 + 18
            Printing.PrintText(e, Trim(HEAD0(2).textdata0), 100, in1, True)
            in1 = in1 + 18
            Printing.PrintText(e, Trim(HEAD0(3).textdata0), 100, in1, True)

            Printing.PFontSize = 12

            pageNum = 0
            Exit Sub

        End If
        ' Continuation marker, printed only when the body left Q at 0. It sits at row 860, higher
        ' than the standard form's 880.
        Printing.PrintText(e, "TOTAL ON NEXT PAGE", 470, 860, True)

    End Sub

 End Class
