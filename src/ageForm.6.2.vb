' Prints one page of a customer statement onto a print event, in a standard full-page layout or a
' cut form with a lower remittance section. Each routine may draw the letterhead and form boxes,
' then centres a heading chosen from setup flags and hands the line items to a body routine with a
' starting value in Q. If Q is 0 after that call, the page only gets a "TOTAL ON NEXT PAGE" marker
' and pageNum goes up. Otherwise it calls loadone and prints the age0(custrecnum) aging totals,
' terms, notes and payment images, then sets pageNum back to 0. Font state lives in the shared
' Printing properties, so each block sets the font it needs before it prints.
Imports Microsoft.Win32
Imports VB = Microsoft.VisualBasic
Imports C1.Win.C1Spell
Imports System.Data.Odbc
Imports C1.Win.C1BarCode
Imports System.Math
Partial Public Class ageForm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Standard full-page layout: the body starts with Q = 810 and is itemized or plain depending
    ''' on ItemizeState0, and the totals block starts at 825.
    ''' </summary>
    Sub printStatmentSTD(ByVal e As Object)
        Dim extra As String = " "
        Dim YPos As Integer
        Dim PrintData As String
        Dim rec As String
        Dim tmp0 As Integer

        ' The letterhead prints when the setup flag is 1 or when exportboxs is 1, so an export run
        ' always draws the letterhead and boxes whatever the setup says.
        If Val(CompSetup0.printLhead0) = 1 Or exportboxs = 1 Then
            listForm.PrintLetterhead(e)
        End If
        ' extra is passed to the box routine and the body, and it also ends the loyalty line,
        ' giving "... This Statement When Paid".
        extra = "Statement"

        If Val(CompSetup0.printBox0) = 1 Or exportboxs = 1 Then
            listForm.PrintSTDformBoxs(e, extra)

        End If
        Printing.PFontName = Trim(CompSetup0.PrintFont0)
        Printing.PFontSize = 16
        Printing.PFontBold = True
        Printing.PFontItalic = False
        Printing.PFontUnderline = False
        Printing.PForeColor = Color.Black
        ' Heading choice: StatementTaxInv0 "1" with TaxBeforMarkup0 0 gives "Tax Invoice
        ' Statement"; "1" with any other value gives "Invoice / Statement"; anything else gives
        ' "STATEMENT". Rub is shared and is reused below for the terms text.
        If CompSetup0.StatementTaxInv0 = "1" Then
            If Val(AllSetup0.TaxBeforMarkup0) = 0 Then
                Rub = "Tax Invoice Statement"
            Else
                Rub = "Invoice / Statement"
            End If
        Else
            Rub = "STATEMENT"
        End If

        Dim Iwidth As Integer = Printing.TextWidth(e, Rub)

        ' Centres the heading in a 250-unit band that starts at HEAD0(1).width0. For example,
        ' width0 500 and a text width of 150 give x = 500 + 50 = 550, with y 5 below
        ' HEAD0(1).height0.
        Printing.PrintText(e, Rub, Val(HEAD0(1).width0) + (250 - Iwidth) / 2, Val(HEAD0(1).height0) + 5, True)


        ' Q goes into the body holding the starting value; when it comes back as 0, the lines did
        ' not finish on this page.
        Q = 810

        If CompSetup0.ItemizeState0 = "1" Then
            printItemizeStateBody(e, extra, Q)
        Else
            printStatementBody(e, extra, Q)

        End If

        ' On overflow the totals are skipped and pageNum stays nonzero, so the closing figures
        ' print only on the page where the body completes.
        If Q = 0 Then
            pageNum = pageNum + 1
            GoTo NextPg

        End If
        rec = "Anamedata.bw3"
        tmp0 = 0
        loadone(rec, tmp0, custrecnum, 10, custln)

        Printing.PFontSize = 10

        YPos = 825
        Printing.PFontBold = True
        PrintData = "TOTAL  TAX"
        Printing.PrintText(e, PrintData, 670, YPos + 3, False)
        PrintData = Format(TaxTotal, "currency")
        Printing.PrintText(e, PrintData, 768, YPos + 3, False)

        Printing.PFontBold = False
        Printing.PFontSize = 11
        YPos = YPos + 25
        PrintData = "CURRENT"
        Printing.PrintText(e, PrintData, 625, YPos, False)
        ' The aging fields go through Val, so non-numeric text prints as $0.00.
        PrintData = Format(Val(age0(custrecnum).currAge), "currency")
        Printing.PrintText(e, PrintData, 768, YPos, False)
        YPos = YPos + 26
        ' A negative dueAge changes only the label to CREDIT; the amount is still formatted from
        ' the same negative value.
        If Val(age0(custrecnum).dueAge) >= 0 Then
            PrintData = "DUE"
            Printing.PrintText(e, PrintData, 625, YPos, False)
        Else
            PrintData = "CREDIT"
            Printing.PrintText(e, PrintData, 625, YPos, False)
        End If
        PrintData = Format(Val(age0(custrecnum).dueAge), "currency")
        Printing.PrintText(e, PrintData, 768, YPos, False)
        YPos = YPos + 26
        ' The overdue row is bold only when the amount is strictly positive. Zero prints "OVER
        ' DUE" in regular weight, and a negative amount prints "CREDIT".
        If Val(age0(custrecnum).OdueAge) > 0 Then
            Printing.PFontBold = True
        End If
        If Val(age0(custrecnum).OdueAge) >= 0 Then
            PrintData = "OVER DUE"
            Printing.PrintText(e, PrintData, 625, YPos, False)
        Else
            PrintData = "CREDIT"
            Printing.PrintText(e, PrintData, 625, YPos, False)
        End If
        PrintData = Format(Val(age0(custrecnum).OdueAge), "currency")
        Printing.PrintText(e, PrintData, 768, YPos, False)
        Printing.PFontBold = True
        YPos = YPos + 26
        PrintData = "TOTAL DUE"
        Printing.PrintText(e, PrintData, 625, YPos, False)
        ' TOTAL DUE adds overdue and due but leaves out current. For example, due 120 and overdue
        ' 80 give 200 whatever currAge holds. STATEMENT TOTAL comes separately from totAge.
        PrintData = Format(Val(age0(custrecnum).OdueAge) + Val(age0(custrecnum).dueAge), "currency")
        Printing.PrintText(e, PrintData, 768, YPos, False)
        Printing.PFontBold = False
        YPos = YPos + 26
        PrintData = "STATEMENT TOTAL"
        Printing.PrintText(e, PrintData, 625, YPos, False)
        PrintData = Format(Val(age0(custrecnum).totAge), "currency")
        Printing.PrintText(e, PrintData, 768, YPos, False)
        Printing.PFontSize = 10
        YPos = 860
        ' The loyalty line appears only when pointYN0 is "1". It sits at 829 (31 above the 860
        ' row) and shows the stored balance plus PointsTotal.
        If custrec0.pointYN0 = "1" Then
            Printing.PFontSize = 10
            Printing.PFontBold = True
            PrintData = "Loyalty  Points Available = " & Trim(custrec0.pointBAL0) & " + " & PointsTotal.ToString & " This " & extra & " When Paid"
            Printing.PrintText(e, PrintData, 24, YPos - 31, True)
        End If
        Printing.PFontBold = False
        ' The bold "PLEASE PAY OVER-DUE NOW" reminder appears only for a positive overdue amount.
        If Val(age0(custrecnum).OdueAge) > 0 Then
            Printing.PFontBold = True
            PrintData = "PLEASE PAY"
            Printing.PrintText(e, PrintData, 325, YPos, True)
            PrintData = "OVER-DUE NOW"
            Printing.PrintText(e, PrintData, 315, YPos + 16, True)
        End If
        Printing.PFontBold = False

        PrintData = "Due Status Terms"
        Printing.PrintText(e, PrintData, 180, YPos, True)
        ' Accounts with md0 "M" show their term in days capped at 30: term0 45 gives "30 DAYS" and
        ' 14 gives "14 DAYS". Any other md0 gives a bold "DUE NOW", and the aging note switches
        ' from month start to invoice date to match.
        If custrec0.md0 = "M" Then
            If Val(custrec0.term0) > 30 Then
                Rub = "30"
            Else
                Rub = Val(custrec0.term0).ToString
            End If

            PrintData = Rub & " DAYS"
            Printing.PrintText(e, PrintData, 195, YPos + 16, True)
        Else
            Printing.PFontBold = True
            PrintData = "DUE NOW"
            Printing.PrintText(e, PrintData, 195, YPos + 16, True)
        End If
        Printing.PFontBold = False
        PrintData = "All aging starts from"
        Printing.PrintText(e, PrintData, 23, YPos, True)
        If custrec0.md0 = "M" Then
            PrintData = "the 1st of the Month."
            Printing.PrintText(e, PrintData, 22, YPos + 16, True)
        Else
            PrintData = "the Date of Invoice."
            Printing.PrintText(e, PrintData, 22, YPos + 16, True)
        End If


        YPos = 900
        Printing.PFontSize = 10
        ' The two invoice notes and the bold statement note go at fixed rows 900, 925 and 950,
        ' each wrapped by TextLongprint from x 18.
        Printing.TextLongprint(e, (CompSetup0.invnote10), 425, 18, YPos, 2, 12, 0)
        YPos = 925
        Printing.PFontSize = 10
        Printing.TextLongprint(e, (CompSetup0.invnote20), 425, 18, YPos, 2, 12, 0)
        Printing.PFontBold = True
        YPos = 950
        Printing.PFontSize = 10
        Printing.TextLongprint(e, (CompSetup0.StateNote0), 425, 18, YPos, 1, 12, 0)
        Printing.PFontBold = False

        ' Each of the four payment slots, HEAD0(13) to HEAD0(16), prints only when its boldtype0
        ' flag is "1". Image n is paired with payment text 8+n in a two-by-two grid at x 30/420
        ' and y 985/1035.
        If Trim(HEAD0(13).boldtype0) = "1" Then
            listForm.PrintImage(e, payImage1, 30, 985, 50, 40)
            listForm.PrintPaymenttext(e, 9, 30, 985)

        End If
        If Trim(HEAD0(14).boldtype0) = "1" Then
            listForm.PrintImage(e, payImage2, 30, 1035, 50, 40)
            listForm.PrintPaymenttext(e, 10, 30, 1035)

        End If
        If Trim(HEAD0(15).boldtype0) = "1" Then
            listForm.PrintImage(e, payImage3, 420, 985, 50, 40)
            listForm.PrintPaymenttext(e, 11, 420, 985)

        End If
        If Trim(HEAD0(16).boldtype0) = "1" Then
            listForm.PrintImage(e, payImage4, 420, 1035, 50, 40)
            listForm.PrintPaymenttext(e, 12, 420, 1035)

        End If
        ' The font goes back to 10-point regular in the setup face, so whatever prints next starts
        ' from a known state.
        Printing.PFontSize = 10
        Printing.PFontName = Trim(CompSetup0.PrintFont0)
        Printing.PFontBold = False
        Printing.PFontItalic = False
        ' pageNum set to 0 marks the statement as finished.
        pageNum = 0
        Exit Sub
' A continuation page gets only this marker; its totals appear on the final page.
NextPg:
        PrintData = "TOTAL ON NEXT PAGE"
        Printing.PrintText(e, PrintData, 470, 880, True)
    End Sub
    ''' <summary>
    ''' Cut-form layout: the body is always the plain one, whatever ItemizeState0 holds. Q starts at
    ''' 690 and the totals at 725, and the lower section repeats the statement number, account name
    ''' and a "To:" address.
    ''' </summary>
    Sub printStatmentCUT(ByVal e As Object)
        Dim extra As String = " "
        Dim YPos As Integer
        Dim PrintData As String
        Dim rec As String
        Dim tmp0 As Integer

        If Val(CompSetup0.printLhead0) = 1 Or exportboxs = 1 Then
            listForm.PrintLetterhead(e)
        End If
        extra = "Statement"

        If Val(CompSetup0.printBox0) = 1 Or exportboxs = 1 Then
            listForm.PrintcutformBoxs(e, extra)
        End If
        Printing.PFontName = Trim(CompSetup0.PrintFont0)
        Printing.PFontSize = 16
        Printing.PFontBold = True
        Printing.PFontItalic = False
        Printing.PFontUnderline = False
        Printing.PForeColor = Color.Black
        extra = "Statement"
        If CompSetup0.StatementTaxInv0 = "1" Then
            If Val(AllSetup0.TaxBeforMarkup0) = 0 Then
                Rub = "Tax Invoice Statement"
            Else
                Rub = "Invoice / Statement"
            End If
        Else
            Rub = "STATEMENT"
        End If
        Dim Iwidth As Integer = Printing.TextWidth(e, Rub)

        Printing.PrintText(e, Rub, Val(HEAD0(1).width0) + (250 - Iwidth) / 2, Val(HEAD0(1).height0) + 5, True)

        Q = 690

        printStatementBody(e, extra, Q)

        If Q = 0 Then
            pageNum = pageNum + 1
            GoTo NextPg

        End If
        rec = "Anamedata.bw3"
        tmp0 = 0
        loadone(rec, tmp0, custrecnum, 10, custln)

        Printing.PFontSize = 10

        YPos = 725

        ' Tax total and statement total head the block 15 apart, and the aging rows follow from
        ' 775 in 19-unit steps.
        PrintData = "Tax Total"
        Printing.PrintText(e, PrintData, 625, YPos, False)
        PrintData = Format(TaxTotal, "currency")
        Printing.PrintText(e, PrintData, 768, YPos, False)
        YPos = YPos + 15
        PrintData = "Statement Total"
        Printing.PrintText(e, PrintData, 625, YPos, False)
        PrintData = Format(Val(age0(custrecnum).totAge), "currency")
        Printing.PrintText(e, PrintData, 768, YPos, False)
        YPos = 775
        PrintData = "CURRENT"
        Printing.PrintText(e, PrintData, 625, YPos, False)
        PrintData = Format(Val(age0(custrecnum).currAge), "currency")
        Printing.PrintText(e, PrintData, 768, YPos, False)
        YPos = YPos + 19
        If Val(age0(custrecnum).dueAge) >= 0 Then
            PrintData = "DUE"
            Printing.PrintText(e, PrintData, 625, YPos, False)
        Else
            PrintData = "CREDIT"
            Printing.PrintText(e, PrintData, 625, YPos, False)
        End If
        PrintData = Format(Val(age0(custrecnum).dueAge), "currency")
        Printing.PrintText(e, PrintData, 768, YPos, False)
        YPos = YPos + 19
        ' Unlike the standard layout, any nonzero overdue amount is bold here, credits included.
        If Val(age0(custrecnum).OdueAge) <> 0 Then
            Printing.PFontBold = True
        End If
        If Val(age0(custrecnum).OdueAge) >= 0 Then
            PrintData = "OVER DUE"
            Printing.PrintText(e, PrintData, 625, YPos, False)
        Else
            PrintData = "CREDIT"
            Printing.PrintText(e, PrintData, 625, YPos, False)
        End If
        PrintData = Format(Val(age0(custrecnum).OdueAge), "currency")
        Printing.PrintText(e, PrintData, 768, YPos, False)


        Printing.PFontBold = True
        YPos = YPos + 19
        PrintData = "TOTAL DUE"
        Printing.PrintText(e, PrintData, 625, YPos, False)
        PrintData = Format(Val(age0(custrecnum).OdueAge) + Val(age0(custrecnum).dueAge), "currency")
        Printing.PrintText(e, PrintData, 768, YPos, False)
        Printing.PFontBold = False
        ' STATEMENT TOTAL is printed a second time at 860, in regular weight, inside the lower
        ' section.
        YPos = 860
        PrintData = "STATEMENT TOTAL"
        Printing.PrintText(e, PrintData, 625, YPos, False)
        PrintData = Format(Val(age0(custrecnum).totAge), "currency")
        Printing.PrintText(e, PrintData, 768, YPos, False)
        Printing.PFontSize = 10
        ' The left-hand column resets to 775; the loyalty line sits 50 above it at 725.
        YPos = 775
        If custrec0.pointYN0 = "1" Then
            Printing.PFontSize = 10
            Printing.PFontBold = True
            PrintData = "Loyalty  Points Available = " & Trim(custrec0.pointBAL0) & " + " & PointsTotal.ToString & " This " & extra & " When Paid"
            Printing.PrintText(e, PrintData, 24, YPos - 50, True)
        End If
        Printing.PFontBold = False
        If Val(age0(custrecnum).OdueAge) > 0 Then
            Printing.PFontBold = True
            PrintData = "PLEASE PAY"
            Printing.PrintText(e, PrintData, 325, YPos, True)
            PrintData = "OVER-DUE NOW"
            Printing.PrintText(e, PrintData, 315, YPos + 16, True)
        End If
        Printing.PFontBold = False
        PrintData = "Due Status Terms"
        Printing.PrintText(e, PrintData, 180, YPos, True)
        If custrec0.md0 = "M" Then
            If Val(custrec0.term0) > 30 Then
                Rub = "30"
            Else
                Rub = Val(custrec0.term0).ToString
            End If

            PrintData = Rub & " DAYS"
            Printing.PrintText(e, PrintData, 195, YPos + 16, True)
        Else
            Printing.PFontBold = True
            PrintData = "DUE NOW"
            Printing.PrintText(e, PrintData, 195, YPos + 16, True)
        End If
        Printing.PFontBold = False
        PrintData = "All aging starts from"
        Printing.PrintText(e, PrintData, 23, YPos, True)
        If custrec0.md0 = "M" Then
            PrintData = "the 1st of the Month."
            Printing.PrintText(e, PrintData, 22, YPos + 16, True)
        Else
            PrintData = "the Date of Invoice."
            Printing.PrintText(e, PrintData, 22, YPos + 16, True)
        End If


        YPos = 815
        Printing.PFontSize = 10
        ' The statement number is custrecnum, then datedash0, then the date as two-digit year,
        ' month and day. Mid(dateyear0, 3, 2) takes the third and fourth characters, so a
        ' four-digit year gives its last two digits. With string operands, + joins text just like
        ' &.
        Printing.PrintText(e, extra & " No. = " & custrecnum.ToString & datedash0 + Mid(dateyear0, 3, 2) + datemonth0 + dateday0 + "     Account No. = " & custrecnum.ToString, 18, YPos, True)
        PrintData = "Account Name = " & custrec0.name0
        Printing.PrintText(e, PrintData, 18, YPos + 15, True)
        Printing.PFontSize = 10
        ' In this layout invoice notes 1 and 2 move to the right of the lower section (x 470, y
        ' 1005 and 1045), and the bold statement note prints at 846.
        Printing.TextLongprint(e, (CompSetup0.invnote10), 300, 470, 1005, 3, 12, 0)
        Printing.PFontSize = 10
        Printing.TextLongprint(e, (CompSetup0.invnote20), 300, 470, 1045, 3, 12, 0)
        Printing.PFontBold = True
        YPos = 846
        Printing.PFontSize = 10
        Printing.TextLongprint(e, (CompSetup0.StateNote0), 425, 18, YPos, 2, 12, 0)
        Printing.PFontBold = False

        ' The payment grid uses the same slot flags and pairing as the standard layout, 90 units
        ' higher at y 895/945.
        If Trim(HEAD0(13).boldtype0) = "1" Then
            listForm.PrintImage(e, payImage1, 30, 895, 50, 40)
            listForm.PrintPaymenttext(e, 9, 30, 895)

        End If
        If Trim(HEAD0(14).boldtype0) = "1" Then
            listForm.PrintImage(e, payImage2, 30, 945, 50, 40)
            listForm.PrintPaymenttext(e, 10, 30, 945)

        End If
        If Trim(HEAD0(15).boldtype0) = "1" Then
            listForm.PrintImage(e, payImage3, 420, 895, 50, 40)
            listForm.PrintPaymenttext(e, 11, 420, 895)

        End If
        If Trim(HEAD0(16).boldtype0) = "1" Then
            listForm.PrintImage(e, payImage4, 420, 945, 50, 40)
            listForm.PrintPaymenttext(e, 12, 420, 945)

        End If
        Printing.PFontSize = 12
        Printing.PFontName = Trim(CompSetup0.PrintFont0)
        Printing.PFontBold = False
        Printing.PFontItalic = False
        ' The "To:" block prints HEAD0(1) to HEAD0(3) textdata0 at 18-unit spacing from 1000 in
        ' 12-point type. HEAD0(1) also sets where the heading goes.
        YPos = 1000
        PrintData = "To:"
        Printing.PrintText(e, PrintData, 65, YPos, True)
        YPos = YPos + 18
        PrintData = Trim(HEAD0(1).textdata0)
        Printing.PrintText(e, PrintData, 100, YPos, True)
        YPos = YPos + 18
        PrintData = Trim(HEAD0(2).textdata0)
        Printing.PrintText(e, PrintData, 100, YPos, True)
        YPos = YPos + 18
        PrintData = Trim(HEAD0(3).textdata0)
        Printing.PrintText(e, PrintData, 100, YPos, True)


        Printing.PFontSize = 12

        pageNum = 0 'this ends the printing job

        Exit Sub


' This continuation marker prints at 860, higher than the standard layout's 880.
NextPg:
        PrintData = "TOTAL ON NEXT PAGE"
        Printing.PrintText(e, PrintData, 470, 860, True)
    End Sub


End Class
