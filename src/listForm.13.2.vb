' Prints one page of a small-format document and draws the ruled frame of the long form. Both work
' by setting the shared pen and font fields (PFontName, PFontSize, PFontBold, PForeColor,
' PDrawWidth) before each PrintText, PrintLine or PrintRectangle call, which draws with whatever
' those fields hold at that moment. PrintsmallformData runs top to bottom: letterhead and frame, a
' centred title, the item body through Printinvoicebody, then either a carry-over note or the
' totals, status notes, payment options and conditions box. Layout switches come from CompSetup0,
' AllSetup0 and HEAD0, and document values come from IvTopRec0 and custrec0. Because the drawing
' fields persist between calls, many sections put the colour back to black or turn bold off once
' they finish.
Imports System.Windows.Forms
Partial Public Class listForm

    Inherits System.Windows.Forms.Form

    Public Sub PrintsmallformData(ByVal e As Object)
        Dim ivname As String, op As Int32, Txt As String

        ivname = " "

        ' QutAjust is shared with PrintlongformBoxs, where it moves the quantity column rule left
        ' by 60. For example, 75 - 60 puts the rule at x 15.
        QutAjust = 0
        If CompSetup0.QtyAdjust0 = "1" Then QutAjust = 60
        ' Setting exportboxs to 1 forces both the letterhead and the boxes, whatever the company
        ' settings say.
        If Val(CompSetup0.printLhead0) = 1 Or exportboxs = 1 Then
            PrintLetterhead(e)
        End If


        If Val(CompSetup0.printBox0) = 1 Or exportboxs = 1 Then
            PrintsmallformBoxs(e, ivname)
        ElseIf Val(CompSetup0.TwoAddress0) = 1 Then
            PDrawWidth = 0.8!

            If Val(CompSetup0.blueBox0) = 1 Then
                PForeColor = Color.RoyalBlue
            End If

            PrintLine(e, 20, 256, 465, 256)
            PForeColor = Color.Black
        End If

        PFontName = Trim(CompSetup0.PrintFont0)

        PFontSize = 16
        PFontBold = True
        PFontItalic = False
        PFontUnderline = False
        PForeColor = Color.Black
        InvoiceStatus(ivname)

        Dim X3, X2 As Int32

        ' X3 is the title's text width. The title is centred in a 250-wide area that starts at
        ' HEAD0(1). For example, a width of 100 gives an offset of (250 - 100) / 2 = 75.
        X3 = TextWidth(e, Rub)


        PrintText(e, Rub, Val(HEAD0(1).width0) + ((250 - X3) / 2), CInt(Val(HEAD0(1).height0)) + 5, True)

        ' Q is the vertical limit handed to the body printer. When the body leaves Q at 0, the
        ' page is treated as continued: the page number goes up and no totals are printed.
        Q = 665
        Printinvoicebody(e, ivname, Q)
        If Q = 0 Then
            pageNum = pageNum + 1
            Txt = "TOTAL ON NEXT PAGE"
            PrintText(e, Txt, 470, 790, True)
        Else
            ' When P is 2, the font is reset and pageNum is cleared, and the sub leaves before any
            ' totals or notes are printed.
            If P = 2 Then
                PFontSize = 10
                PFontName = Trim(CompSetup0.PrintFont0)
                PFontBold = False
                PFontItalic = False
                pageNum = 0
                Exit Sub
            End If
            ' op is never assigned when no prompt is shown, so it stays 0. Since 0 differs from
            ' vbNo, the totals still print in that case.
            If P > 0 And printToT <> 6 Then


                op = MsgBox("Do you wish to Show " & ivname & " TOTALS?" & Chr(13) + Chr(13),
                           MsgBoxStyle.YesNo Or MsgBoxStyle.Question,
                           "Print Delivery")
            End If

            If op <> vbNo Then

                PFontSize = 12

                ' Total rows are 19 apart, starting at y 705. Labels go at x 625 and amounts at x
                ' 768.
                X2 = 705
                Txt = "Ex-" & taxL & " Total"
                PrintText(e, Txt, 625, X2, False)
                ' The ex-tax amount is derived as total minus tax. For example, a total of 115
                ' with tax of 15 prints 100.
                Txt = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.invtaxtot0), "currency")
                PrintText(e, Txt, 768, X2, False)

                X2 = X2 + 19
                Txt = taxL & " Total"
                PrintText(e, Txt, 625, X2, False)
                Txt = Format(Val(IvTopRec0.invtaxtot0), "currency")
                PrintText(e, Txt, 768, X2, False)

                X2 = X2 + 19
                Txt = "Total With " & taxL
                PrintText(e, Txt, 625, X2, False)
                Txt = Format(Val(IvTopRec0.invTotal0), "currency")
                PrintText(e, Txt, 768, X2, False)
                X2 = X2 + 19
                ' A paid status or any part payment adds a paid-amount row. A 27-unit gap then
                ' leads to the remaining balance.
                If Val(IvTopRec0.PartPaid0) <> 0 Or IvTopRec0.Stat0 = "P" Then

                    ' A paid status shows the full total as paid and a zero balance, whatever
                    ' PartPaid0 holds.
                    If IvTopRec0.Stat0 = "P" Then
                        Txt = "Paid Amount"
                        PrintText(e, Txt, 625, X2, False)
                        Txt = Format(Val(IvTopRec0.invTotal0), "currency")
                        PrintText(e, Txt, 768, X2, False)
                        X2 = X2 + 27
                        Txt = "Outstanding Total "
                        PrintText(e, Txt, 625, X2, False)
                        Txt = Format(0, "currency")
                        PrintText(e, Txt, 768, X2, False)
                    Else
                        Txt = "Paid Amount"
                        PrintText(e, Txt, 625, X2, False)
                        Txt = Format(Val(IvTopRec0.PartPaid0), "currency")
                        PrintText(e, Txt, 768, X2, False)
                        X2 = X2 + 27
                        ' Statuses L, H, N, J and B label the remainder "Outstanding Total". Any
                        ' other status uses the document name instead.
                        If InStr("LHNJB", IvTopRec0.Stat0) > 0 Then
                            Txt = "Outstanding Total "
                        Else
                            Txt = ivname & " Total "
                        End If
                        PrintText(e, Txt, 625, X2, False)
                        Txt = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency")
                        PrintText(e, Txt, 768, X2, False)
                    End If
                Else
                    ' With no payment at all, PartPaid0 is zero, so the printed total equals
                    ' invTotal0.
                    X2 = X2 + 27

                    Txt = ivname & " Total "


                    PrintText(e, Txt, 625, X2, False)
                    Txt = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency")
                    PrintText(e, Txt, 768, X2, False)
                End If
            End If

            X2 = 705
            PFontSize = 10
            ' When P is 1, the page gets a goods-received date and signature block in place of
            ' every customer note, payment term and payment option below.
            If P = 1 Then
                PFontBold = True
                Txt = "GOODS RECEIVED"
                PrintText(e, Txt, 25, X2 + 55, True)
                Txt = "Date"
                PrintText(e, Txt, 25, X2 + 80, True)
                Txt = "Signature    "
                PrintText(e, Txt, 180, X2 + 80, True)
                PFontBold = False
            Else
                If CompSetup0.PrintSpare0 = "1" And Trim(IvTopRec0.spare10) <> "" Then

                    Dim t1, T3 As Single
                    ' The custom spare field name and its value are each centred in a 140-wide
                    ' column that starts at x 15. The code field below uses the same scheme at x
                    ' 170.
                    t1 = 140
                    Txt = Trim(AllSetup0.InvSpareName0)
                    X3 = (t1 - TextWidth(e, Txt)) / 2
                    Txt = Trim(AllSetup0.InvSpareName0)
                    PrintText(e, Txt, 15 + X3, X2, True)
                    T3 = 140
                    Txt = Trim(IvTopRec0.spare10) + RTrim(IvTopRec0.spare20)
                    X3 = (T3 - TextWidth(e, Txt)) / 2
                    Txt = Trim(IvTopRec0.spare10) + RTrim(IvTopRec0.spare20)
                    PrintText(e, Txt, 15 + X3, X2 + 16, True)
                End If

                If custrec0.pointYN0 = "1" Then
                    PFontSize = 10
                    PFontBold = True
                    ' A paid document shows only the current point balance. Any other status also
                    ' shows the points this document will add once paid.
                    If IvTopRec0.Stat0 = "P" Then
                        Txt = "Your Available Loyalty Points = " + Trim(custrec0.pointBAL0)
                        PrintText(e, Txt, 85, X2 - 21, True)
                    Else
                        Txt = "Loyalty  Points Available = " + Trim(custrec0.pointBAL0) & " + " & (Trim(IvTopRec0.pointBAL0) & " This " & ivname & " When Paid")
                        PrintText(e, Txt, 24, X2 - 21, True)
                    End If

                    PFontBold = False
                End If


                If CompSetup0.PrintCode0 = "1" And Trim(IvTopRec0.code0) <> "" Then
                    Dim t1, T3 As Single
                    t1 = 140
                    Txt = Trim(AllSetup0.InvCodeName0)
                    X3 = (t1 - TextWidth(e, Txt)) / 2
                    Txt = Trim(AllSetup0.InvCodeName0)
                    PrintText(e, Txt, 170 + X3, X2, True)
                    T3 = 140
                    Txt = Trim(IvTopRec0.code0)
                    X3 = (T3 - TextWidth(e, Txt)) / 2
                    Txt = Trim(IvTopRec0.code0)
                    PrintText(e, Txt, 170 + X3, X2 + 16, True)
                End If

                If InStr("NHLJ", IvTopRec0.Stat0) > 0 Then
                    Txt = "PAYMENT TERMS"
                    PrintText(e, Txt, 320, X2, True)
                    PFontBold = True

                    ' A term above 6 prints as a number of days. Otherwise "DUE NOW" is printed,
                    ' except for status J, which leaves the term line blank.
                    If Val(IvTopRec0.term0) > 6 Then
                        Txt = Trim(IvTopRec0.term0) & " DAYS"
                        PrintText(e, Txt, 350, X2 + 16, True)
                    ElseIf InStr("J", IvTopRec0.Stat0) = 0 Then
                        Txt = "DUE NOW"
                        PrintText(e, Txt, 345, X2 + 16, True)
                    End If

                    PFontBold = False
                End If
                X2 = 741

                PFontSize = 10
                TextLongprint(e, CompSetup0.invnote10, 425, 18, X2, 2, 12, 0)
                X2 = 766
                PFontSize = 10
                TextLongprint(e, CompSetup0.invnote20, 425, 18, X2, 2, 12, 0)

                PFontBold = True
                X2 = 792

                PFontSize = 10
                Dim invDatT As Double
                If InStr("NHLJ", IvTopRec0.Stat0) > 0 Then
                    ' The due date is approximated on a 360-day year of 30-day months. For
                    ' example, month 2, term 20 and day 5 add 60 + 20 + 5 to year × 360.
                    invDatT = Val(IvTopRec0.IYear0) * 360 _
                    + Val(IvTopRec0.IMonth0) * 30 + Val(IvTopRec0.term0)

                    ' When md0 is "M", a full month of 31 or 30 days, chosen by dateday0, stands
                    ' in for the document's own day.
                    If IvTopRec0.md0 = "M" Then
                        If CInt(Val(dateday0)) > 30 Then
                            invDatT = invDatT + 31
                        Else
                            invDatT = invDatT + 30
                        End If
                    Else
                        invDatT = invDatT + Val(IvTopRec0.IDay0)
                    End If
                    ' Balances of 0.04 or less count as settled, so tiny rounding leftovers never
                    ' trigger an overdue or unpaid note.
                    If Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0) > 0.04 Then
                        If todaynumber > invDatT Then

                            ' The red colour is reset right after an overdue N note. For L and H,
                            ' however, it stays red until the reset that follows their notes.
                            If Val(CompSetup0.blueBox0) = 1 Then
                                PForeColor = Color.Red
                            End If
                            If IvTopRec0.Stat0 = "N" Then
                                PrintText(e, CompSetup0.overDueNote0, 18, X2, True)
                                PForeColor = Color.Black
                            End If

                            If IvTopRec0.Stat0 = "L" Then
                                PrintText(e, CompSetup0.LaybuyNote0, 18, X2, True)
                            End If
                            If IvTopRec0.Stat0 = "H" Then
                                PrintText(e, CompSetup0.HireNote0, 18, X2, True)
                            End If
                            PForeColor = Color.Black
                        Else
                            If IvTopRec0.Stat0 = "L" Then
                                PrintText(e, CompSetup0.LaybuyNote0, 18, X2, True)
                            End If
                            If IvTopRec0.Stat0 = "N" Then
                                PrintText(e, CompSetup0.notPaidNote0, 18, X2, True)
                            End If
                            If IvTopRec0.Stat0 = "H" Then
                                PrintText(e, CompSetup0.HireNote0, 18, X2, True)
                            End If
                        End If
                    End If
                End If
                If IvTopRec0.Stat0 = "P" Then
                    PrintText(e, CompSetup0.paidNote0, 18, X2, True)
                End If

                If IvTopRec0.Stat0 = "Q" Then
                    PrintText(e, CompSetup0.QuoteNote0, 18, X2, True)
                End If

                If IvTopRec0.Stat0 = "E" Then
                    PrintText(e, CompSetup0.EstNote0, 18, X2, True)
                End If

                If IvTopRec0.Stat0 = "B" Then
                    Txt = "Please Wait For Invoice Before Payment"
                    PrintText(e, Txt, 18, X2, True)
                End If

                PFontBold = False
                ' Payment options print for statuses N, H, L, J and S. Quotes and estimates (Q, E)
                ' get them only when PayOptOnQuote0 is "1".
                If InStr("NHLJS", IvTopRec0.Stat0) > 0 Or (CompSetup0.PayOptOnQuote0 = "1" And InStr("QE", IvTopRec0.Stat0) > 0) Then

                    X2 = 820

                    ' HEAD0 entries 13 to 16 switch the four payment slots on and off. Each slot
                    ' draws an image and then its text, using text indices 9 to 12.
                    If Trim(HEAD0(13).boldtype0) = "1" Then

                        PrintImage(e, payImage1, 30, X2, 50, 40)
                        PrintPaymenttext(e, 9, 30, X2)
                    End If

                    Dim NETs As Int32
                    NETs = Val(CompSetup0.Sign40)
                    ' Status S never loads a stored signature.
                    If IvTopRec0.Stat0 = "S" Then NETs = 0
                    Dim TagN As String
                    Dim sigImage As Bitmap = Nothing
                    If NETs = 1 Then
                        ' The signature file path is built from NetPath, the first four characters
                        ' of crdate0, Pre and the document number padded to four digits. For
                        ' example, number 42 becomes "0042.gif".
                        TagN = NetPath & Mid(IvTopRec0.crdate0, 1, 4) & "\" & Pre & _
                                Format(InvNumber, "0000") & ".gif"
                        If IO.File.Exists(TagN) Then
                            sigImage = New Bitmap(TagN)
                        Else
                            ' When the signature file is missing, the code falls back to the
                            ' second payment slot, just as if signatures were turned off.
                            NETs = 0
                        End If
                    End If
                    If Trim(HEAD0(14).boldtype0) = "1" And NETs = 0 Then


                        PrintImage(e, payImage2, 30, X2 + 50, 50, 40)
                        PrintPaymenttext(e, 10, 30, X2 + 50)
                    Else
                        If NETs = 1 Then

                            PrintImage(e, sigImage, 90, X2 + 45, 200, 50)
                            ' The bitmap is disposed only after PrintImage has drawn it, so the
                            ' file is released once the page is done with it.
                            sigImage.Dispose()
                        End If

                        PFontBold = True

                        Txt = "Signature "
                        PrintText(e, Txt, 20, X2 + 60, True)

                        PFontBold = False
                    End If

                    If Trim(HEAD0(15).boldtype0) = "1" Then

                        PrintImage(e, payImage3, 420, X2, 50, 40)
                        PrintPaymenttext(e, 11, 420, X2)
                    End If


                    If Trim(HEAD0(16).boldtype0) = "1" Then


                        PrintImage(e, payImage4, 420, X2 + 50, 50, 40)
                        PrintPaymenttext(e, 12, 420, X2 + 50)
                    End If
                End If
            End If
            ' The conditions box starts at y 920, five units above X2, and is 172 high.
            X2 = 925
            If printCond = 1 Then
                If Val(CompSetup0.blueBox0) = 1 Then
                    PForeColor = Color.RoyalBlue
                End If

                PDrawWidth = 0.8!

                PrintRectangle(e, 15, X2 - 5, 755, 172, 0, 0)
                PFontName = Trim(CompSetup0.PrintFont0)
                PFontUnderline = False
                PForeColor = Color.Black
                PFontItalic = False
                PFontSize = 12
                PFontBold = True
                Txt = Trim(CompSetup0.condition0) & "  "
                ' The title is measured with two extra spaces but printed without them, which
                ' places it slightly left of the centre line at x 390.
                X3 = TextWidth(e, Txt)
                Txt = Trim(CompSetup0.condition0)
                PrintText(e, Txt, 390 - (X3 / 2), X2 - 3, True)
                PFontSize = 8
                PFontBold = False
                X2 = X2 + 18
                ' Rub is filled from the conditions file and then wrapped by TextLongprint across
                ' a width of 735.
                loadfiletext("condition.fil", Rub, 0)
                PFontName = Trim(CompSetup0.PrintFont0)
                TextLongprint(e, Rub, 735, 30, X2, 12, 12, 0)
            End If

            ' pageNum is cleared only once a final page has finished. A continued page keeps its
            ' count.
            pageNum = 0
        End If
    End Sub


    ''' <summary>
    ''' Draws the long form's fixed frame: the title box at the HEAD0(1) position, the address
    ''' boxes, a six-row detail grid, the item table with its column rules, and a split footer.
    ''' Outlines use a pen width of 0.8 and inner rules use 0.4.
    ''' </summary>
    Public Sub PrintlongformBoxs(ByVal e As Object, _
                                 ByVal ivname As String)
        Dim Txt As String

        If Val(CompSetup0.blueBox0) = 1 Then
            PForeColor = Color.RoyalBlue
        End If

        PDrawWidth = 0.8!
        PrintRectangle(e, Val(HEAD0(1).width0), Val(HEAD0(1).height0), 255, 34, 0, 5)

        ' Statements always use the single-address layout, even when two addresses are enabled.
        If Val(CompSetup0.TwoAddress0) = 1 And ivname <> "Statement" Then
            PrintRectangle(e, 15, 184, 460, 74, 0, 5)

            PrintRectangle(e, 15, 260, 460, 74, 0, 5)

            PFontName = Trim(CompSetup0.PrintFont0)
            PFontSize = 8
            Txt = "2>"
            ' At x -4, the markers sit just left of the page edge and show the fold or cut points
            ' for each address.
            PrintText(e, Txt, -4, 405, True)
            Txt = "2>"
            PrintText(e, Txt, -4, 780, True)
            Txt = "1>"
            PrintText(e, Txt, -4, 329, True)
            Txt = "1>"
            PrintText(e, Txt, -4, 755, True)

        Else
            PrintRectangle(e, 15, 225, 455, 100, 0, 5)

            PFontName = Trim(CompSetup0.PrintFont0)
            PFontSize = 10
            Txt = ">"
            PrintText(e, Txt, -4, 370, True)
            Txt = ">"
            PrintText(e, Txt, -4, 780, True)
        End If
        ' The 150-high detail block at the right is split into six rows of 25 by the lines below,
        ' with a label and value divide at x 630.
        PrintRectangle(e, 485, 200, 285, 150, 0, 0)

        PDrawWidth = 0.4!
        PrintLine(e, 485, 225, 770, 225)
        PrintLine(e, 485, 250, 770, 250)
        PrintLine(e, 485, 275, 770, 275)

        PrintLine(e, 485, 300, 770, 300)
        PrintLine(e, 485, 325, 770, 325)

        PrintLine(e, 630, 200, 630, 350)


        PDrawWidth = 0.8!
        ' The item table runs from y 367 down to 1000. Its column rules start at 380, below the
        ' heading strip.
        PrintRectangle(e, 15, 367, 755, 633, 0, 0)

        PDrawWidth = 0.4!
        ' When quantities are hidden, the quantity column rule is left out.
        If CompSetup0.noPrintQty0 <> "1" Then
            PrintLine(e, 75 - QutAjust, 380, 75 - QutAjust, 1000)
        End If
        PrintLine(e, 550, 380, 550, 1000)
        PrintLine(e, 630, 380, 630, 1000)


        PrintLine(e, 675, 380, 675, 1000)

        PDrawWidth = 0.8!
        ' The footer spans y 1000 to 1110 and is split at x 460. Its left top band is cut into
        ' three cells of about 148 units, and its right side has a divide at x 630 and a row at y
        ' 1085.
        PrintRectangle(e, 15, 1000, 755, 110, 0, 0)
        PrintLine(e, 460, 1000, 460, 1110)

        PDrawWidth = 0.4!
        PrintLine(e, 15, 1040, 460, 1040)
        PrintLine(e, 163, 1000, 163, 1040)
        PrintLine(e, 311, 1000, 311, 1040)
        PrintLine(e, 460, 1085, 770, 1085)
        PrintLine(e, 630, 1000, 630, 1110)

        PDrawWidth = 0.8!
        ' The heading strip is drawn last with the heavier pen, so it sits over the top of the
        ' column rules.
        PrintRectangle(e, 20, 357, 742, 21, 0, 4)

        PDrawWidth = 0.5!
        PFontSize = 5
        Txt = "Software Copyright garronex.com.au"
        PrintText(e, Txt, 15, 1110, True)

        ' The font and colour are reset so that later text is not drawn in the frame's blue or at
        ' the footer's tiny size.
        PFontSize = 10
        PFontName = Trim(CompSetup0.PrintFont0)
        PForeColor = Color.Black
    End Sub

End Class
