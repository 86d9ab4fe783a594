' Draws the text and rules of one page of a standard or cut printed form through shared print
' helpers that keep font, color and line width in class-level state. PrintSTDformData prints the
' optional letterhead and boxes and the centred document heading, then hands the page to
' Printinvoicebody with Q set to 815. Afterwards, Q equal to zero means the body runs onto another
' page, so only pageNum advances and a carry-over note is printed. Otherwise totals, footer notes,
' payment terms and payment options are printed, and pageNum is reset to 0. PrintcutformBoxs draws
' the fixed frame of the cut-form layout.
Imports System.Drawing.Printing
Imports System.Drawing.Color
Imports System.Drawing
Imports System
Imports C1.Win.C1Spell

Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' invtype starts as a single space and is handed to InvoiceStatus and the box routine before
    ''' it appears in the total labels and the totals prompt.
    ''' </summary>
    Sub PrintSTDformData(ByVal e As Object)
        Dim invtype As String = " "
        ' QutAjust is reset on every page and becomes 60 only when QtyAdjust0 is "1".
        ' PrintcutformBoxs then moves its quantity rule from x=75 to x=15.
        QutAjust = 0
        If CompSetup0.QtyAdjust0 = "1" Then QutAjust = 60
        ' exportboxs = 1 forces both the letterhead and the boxes, whatever the setup flags say.
        If Val(CompSetup0.printLhead0) = 1 Or exportboxs = 1 Then
            PrintLetterhead(e)
        End If
        If Val(CompSetup0.printBox0) = 1 Or exportboxs = 1 Then
            PrintSTDformBoxs(e, invtype)
        Else
            ' Without boxes, the two-address layout still gets one separating line at y=256, blue
            ' when blueBox0 is set. Color goes back to black straight after.
            If Val(CompSetup0.TwoAddress0) = 1 Then
                PDrawWidth = 0.8
                If Val(CompSetup0.blueBox0) = 1 Then PForeColor = RoyalBlue
                PrintLine(e, 20, 256, 465, 256)
                PForeColor = Black
            End If
        End If
        PFontName = Trim(CompSetup0.PrintFont0)
        PFontSize = 16
        PFontBold = True
        PFontItalic = False
        PFontUnderline = False
        'CashSale, lay, hire, estimate, quote 
        PForeColor = Black
        InvoiceStatus(invtype)
        Dim Ytbase As Integer
        Dim xbase As Integer
        ' The heading is centred in a 250-wide space that starts at HEAD0(1).width0. For example,
        ' with width0 20 and text 100 wide, x = 20 + (250 - 100)/2 = 95.
        xbase = TextWidth(e, Rub)
        PrintText(e, Rub, Val(HEAD0(1).width0) + ((250 - xbase) / 2), CInt(Val(HEAD0(1).height0)) + 5, True)
        ' Q is set before the body call. Afterwards, zero is treated as overflow to the next page
        ' and any other value as the last page.
        Q = 815

        Printinvoicebody(e, invtype, Q)
        Dim Q1 As Double
        Dim st As String
        ' A continued page only advances pageNum and drops to the "TOTAL ON NEXT PAGE" line at the
        ' end.
        If Q = 0 Then
            pageNum = pageNum + 1
        Else
            ' P = 2 prints no totals or footer. It restores the body font and zeroes pageNum
            ' before leaving.
            If P = 2 Then
                PFontSize = 10
                PFontName = Trim(CompSetup0.PrintFont0)
                PFontBold = False
                PFontItalic = False
                pageNum = 0
                Exit Sub
            End If

            ' The answer defaults to Yes, so the user is asked only when P > 0 and printToT is not
            ' 6.
            Dim X1 As MsgBoxResult = MsgBoxResult.Yes
            If P > 0 And printToT <> 6 Then
                X1 = MsgBox("Do you wish to Show " & invtype & " TOTALS?" & Chr(13) & Chr(13) & "", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Print Delivery")
            End If
            If X1 <> MsgBoxResult.No Then
                PFontSize = 12
                Ytbase = 850
                ' Rows sit 26 apart, with labels at x=625 and values at x=768. The ex-tax figure
                ' is invTotal0 minus invtaxtot0, so 115 and 15 give 100.
                st = "Ex-" & taxL & " Total"
                PrintText(e, st, 625, Ytbase, False)
                st = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.invtaxtot0), "currency")
                PrintText(e, st, 768, Ytbase, False)

                Ytbase = Ytbase + 26
                st = taxL & " Total"
                PrintText(e, st, 625, Ytbase, False)
                st = Format(Val(IvTopRec0.invtaxtot0), "currency")
                PrintText(e, st, 768, Ytbase, False)

                Ytbase = Ytbase + 26
                st = "Total With " & taxL
                PrintText(e, st, 625, Ytbase, False)
                st = Format(Val(IvTopRec0.invTotal0), "currency")
                PrintText(e, st, 768, Ytbase, False)

                Ytbase = Ytbase + 26
                ' A paid status "P" shows the full total as paid and zero outstanding. A part
                ' payment shows PartPaid0 and the remainder, so 200 and 50 give 150. That
                ' remainder is labelled "Outstanding" for L, H, N, J and B, and with the document
                ' type otherwise.
                If Val(IvTopRec0.PartPaid0) <> 0 Or IvTopRec0.Stat0 = "P" Then
                    If IvTopRec0.Stat0 = "P" Then
                        st = "Paid Amount"
                        PrintText(e, st, 625, Ytbase, False)
                        st = Format(Val(IvTopRec0.invTotal0), "currency")
                        PrintText(e, st, 768, Ytbase, False)
                        Ytbase = Ytbase + 25
                        st = "Outstanding Total "
                        PrintText(e, st, 625, Ytbase, False)
                        st = Format(0, "currency")
                        PrintText(e, st, 768, Ytbase, False)
                    Else
                        st = "Paid Amount"
                        PrintText(e, st, 625, Ytbase, False)
                        st = Format(Val(IvTopRec0.PartPaid0), "currency")
                        PrintText(e, st, 768, Ytbase, False)
                        Ytbase = Ytbase + 25
                        If InStr("LHNJB", IvTopRec0.Stat0) > 0 Then
                            st = "Outstanding Total "
                            PrintText(e, st, 625, Ytbase, False)
                        Else
                            st = invtype & " Total "
                            PrintText(e, st, 625, Ytbase, False)
                        End If
                        st = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency")
                        PrintText(e, st, 768, Ytbase, False)
                    End If
                Else
                    ' Skipping 25 here puts the remainder at y=953, the same row the outstanding
                    ' line uses beneath a paid row.
                    Ytbase = Ytbase + 25
                    st = invtype & " Total "
                    PrintText(e, st, 625, Ytbase, False)
                    st = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency")
                    PrintText(e, st, 768, Ytbase, False)
                End If
            End If

            PFontSize = 10
            ' With P = 1 the goods-received block replaces everything below the totals, and the
            ' routine returns early.
            If P = 1 Then 'goods recd not to print total
                PFontBold = True
                st = "GOODS RECEIVED"
                PrintText(e, st, 25, 920, True)
                st = "Date"
                PrintText(e, st, 25, 945, True)
                st = "Signature    "
                PrintText(e, st, 180, 945, True)
                pageNum = 0
                PFontBold = False
                Exit Sub
            End If
            ' The footer row restarts at y=860. The spare field is centred in a 140-wide column at
            ' x=15, offset by (140 - text width)/2.
            Ytbase = 860
            If CompSetup0.PrintSpare0 = "1" And Trim(IvTopRec0.spare10) <> "" Then
                Dim Xtbase As Single = 140
                st = Trim(AllSetup0.InvSpareName0)
                xbase = CInt((Xtbase - TextWidth(e, st)) / 2)
                st = Trim(AllSetup0.InvSpareName0)
                PrintText(e, st, 15 + xbase, Ytbase, True)

                ' spare10 is fully trimmed but spare20 only right-trimmed, so leading spaces in
                ' spare20 survive the join.
                st = Trim(IvTopRec0.spare10) & RTrim(IvTopRec0.spare20)
                xbase = CInt((Xtbase - TextWidth(e, st)) / 2)
                st = Trim(IvTopRec0.spare10) & RTrim(IvTopRec0.spare20)
                PrintText(e, st, 15 + xbase, Ytbase + 16, True)
            End If

            ' The loyalty line prints 31 above the footer row, at y=829. Paid documents show only
            ' the balance; others also show the points this document adds.
            If custrec0.pointYN0 = "1" Then
                PFontSize = 10
                PFontBold = True
                If IvTopRec0.Stat0 = "P" Then
                    st = "Your Available Loyalty Points = " & Trim(custrec0.pointBAL0)
                    PrintText(e, st, 85, Ytbase - 31, True)
                Else
                    st = "Loyalty  Points Available = " & Trim(custrec0.pointBAL0) & " + " & Trim(IvTopRec0.pointBAL0) & " This " & invtype & " When Paid"
                    PrintText(e, st, 24, Ytbase - 31, True)
                End If
                PFontBold = False
            End If
            ' The code field uses the same 140-wide centring as the spare field, in a column
            ' starting at x=160.
            If CompSetup0.PrintCode0 = "1" And Trim(IvTopRec0.code0) <> "" Then
                Dim Xtbase As Single = 140
                st = Trim(AllSetup0.InvCodeName0)
                xbase = CInt((Xtbase - TextWidth(e, st)) / 2)
                st = Trim(AllSetup0.InvCodeName0)
                PrintText(e, st, 160 + xbase, Ytbase, True)

                st = Trim(IvTopRec0.code0)
                xbase = CInt((Xtbase - TextWidth(e, st)) / 2)
                st = Trim(IvTopRec0.code0)
                PrintText(e, st, 160 + xbase, Ytbase + 16, True)
            End If
            ' A term0 above 6 prints as a day count. Smaller terms print "DUE NOW", except for
            ' status J, which prints nothing there.
            If InStr("NHLJ", IvTopRec0.Stat0) > 0 Then
                st = "PAYMENT TERMS"
                PrintText(e, st, 310, Ytbase, True)
                PFontBold = True
                If Val(IvTopRec0.term0) > 6 Then
                    st = Trim(IvTopRec0.term0) & " DAYS"
                    PrintText(e, st, 340, Ytbase + 16, True)
                Else
                    If InStr("J", IvTopRec0.Stat0) = 0 Then
                        st = "DUE NOW"
                        PrintText(e, st, 335, Ytbase + 16, True)
                    End If
                End If
                PFontBold = False
            End If

            '        <<<Delivery notes>>>
            Ytbase = 895
            PFontSize = 10
            ' The two fixed setup notes print at y=895 and y=920.
            TextLongprint(e, CompSetup0.invnote10, 425, 18, Ytbase, 2, 12, 0)
            Ytbase = 920
            PFontSize = 10
            TextLongprint(e, CompSetup0.invnote20, 425, 18, Ytbase, 2, 12, 0)

            PFontBold = True
            Ytbase = 945
            PFontSize = 10
            If InStr("NHLJ", IvTopRec0.Stat0) > 0 Then
                ' Q1 is a due-day number built on a 360-day year: year*360 + month*30 + term, plus
                ' IDay0. For example, 5, 3, 20 and day 10 give 1920. Type "M" adds 30 or 31,
                ' depending on dateday0, in place of the invoice day.
                Q1 = Val(IvTopRec0.IYear0) * 360 + Val(IvTopRec0.IMonth0) * 30 + Val(IvTopRec0.term0)
                If IvTopRec0.md0 = "M" Then
                    If CInt(Val(dateday0)) > 30 Then
                        Q1 = Q1 + 31
                    Else
                        Q1 = Q1 + 30
                    End If
                Else
                    Q1 = Q1 + Val(IvTopRec0.IDay0)
                End If
                ' A balance of 0.04 or less counts as settled, so no owing or overdue note prints.
                If Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0) > 0.04 Then
                    ' todaynumber above Q1 selects the overdue wording. Red is used only when
                    ' blueBox0 is set. Status J gets no note in either branch.
                    If todaynumber > Q1 Then

                        If Val(CompSetup0.blueBox0) = 1 Then PForeColor = Red
                        If IvTopRec0.Stat0 = "N" Then
                            TextLongprint(e, CompSetup0.overDueNote0, 425, 18, Ytbase, 2, 12, 0)
                            PForeColor = Black
                        End If
                        If IvTopRec0.Stat0 = "L" Then TextLongprint(e, CompSetup0.LaybuyNote0, 425, 18, Ytbase, 2, 12, 0)
                        If IvTopRec0.Stat0 = "H" Then TextLongprint(e, CompSetup0.HireNote0, 425, 18, Ytbase, 2, 12, 0)
                        PForeColor = Black
                    Else
                        If IvTopRec0.Stat0 = "L" Then TextLongprint(e, CompSetup0.LaybuyNote0, 425, 18, Ytbase, 2, 12, 0)
                        If IvTopRec0.Stat0 = "N" Then TextLongprint(e, CompSetup0.notPaidNote0, 425, 18, Ytbase, 2, 12, 0)
                        If IvTopRec0.Stat0 = "H" Then TextLongprint(e, CompSetup0.HireNote0, 425, 18, Ytbase, 2, 12, 0)
                    End If
                End If
            End If
            ' The remaining status notes share the y=945 row with the owing notes above.
            If IvTopRec0.Stat0 = "P" Then TextLongprint(e, CompSetup0.paidNote0, 425, 18, Ytbase, 2, 12, 0)
            If IvTopRec0.Stat0 = "Q" Then TextLongprint(e, CompSetup0.QuoteNote0, 425, 18, Ytbase, 2, 12, 0)
            If IvTopRec0.Stat0 = "E" Then TextLongprint(e, CompSetup0.EstNote0, 425, 18, Ytbase, 2, 12, 0)
            If IvTopRec0.Stat0 = "B" Then TextLongprint(e, "Please Wait For Invoice Before Payment", 425, 18, Ytbase, 2, 12, 0)
            PFontBold = False
            ' And binds tighter than Or here. The payment area prints for N, H, L, J and S, or for
            ' Q and E only when PayOptOnQuote0 is "1".
            If InStr("NHLJS", IvTopRec0.Stat0) > 0 Or CompSetup0.PayOptOnQuote0 = "1" And InStr("QE", IvTopRec0.Stat0) > 0 Then
                Dim ScreenPic As Integer
                Dim signImage As Bitmap = Nothing
                ' HEAD0(13) to HEAD0(16) with boldtype0 "1" switch on payment options 9 to 12.
                ' Each prints a 50x40 image with its text beside it.
                If Trim(HEAD0(13).boldtype0) = "1" Then
                    PrintImage(e, payImage1, 30, 985, 50, 40)
                    PrintPaymenttext(e, 9, 30, 985)
                End If
                ' A captured signature is used only when Sign40 is 1 and never for status S.
                ' ScreenPic falls back to 0 when no GIF exists.
                ScreenPic = CInt(Val(CompSetup0.Sign40))
                If IvTopRec0.Stat0 = "S" Then ScreenPic = 0
                If ScreenPic = 1 Then
                    Dim GifFile As String
                    ' The GIF path is NetPath, a folder named from the first four characters of
                    ' crdate0, then Pre and InvNumber padded to four digits.
                    GifFile = NetPath & Mid(IvTopRec0.crdate0, 1, 4) & "\" & Pre & Format(InvNumber, "0000") & ".gif"
                    If System.IO.File.Exists(GifFile) Then
                        signImage = New Bitmap(GifFile)
                    Else
                        ScreenPic = 0
                    End If

                End If
                ' Payment option 10 and the captured signature share this place. When a
                ' signature file was loaded, option 10 is dropped and the signature prints with
                ' its label.
                If Trim(HEAD0(14).boldtype0) = "1" And ScreenPic = 0 Then
                    PrintImage(e, payImage2, 30, 1035, 50, 40)
                    PrintPaymenttext(e, 10, 30, 1035)
                Else
                    ' The bitmap is disposed as soon as it is drawn, which releases the GIF file.
                    ' The "Signature" label prints even when no image was loaded.
                    If ScreenPic = 1 Then PrintImage(e, signImage, 90, 1030, 200, 50) : signImage.Dispose()
                    PFontBold = True
                    st = "Signature "
                    PrintText(e, st, 20, 1045, True)
                    PFontBold = False
                End If
                If Trim(HEAD0(15).boldtype0) = "1" Then
                    PrintImage(e, payImage3, 420, 985, 50, 40)
                    PrintPaymenttext(e, 11, 420, 985)
                End If
                If Trim(HEAD0(16).boldtype0) = "1" Then
                    PrintImage(e, payImage4, 420, 1035, 50, 40)
                    PrintPaymenttext(e, 12, 420, 1035)
                End If
            End If
            ' Font state is restored for whatever prints next, and pageNum 0 marks the document as
            ' finished.
            PFontSize = 10
            PFontName = Trim(CompSetup0.PrintFont0)
            PFontBold = False
            PFontItalic = False
            pageNum = 0
            Exit Sub
        End If
        ' This line is reached only when Printinvoicebody left Q at zero.
        st = "TOTAL ON NEXT PAGE"
        PrintText(e, st, 470, 880, True)
    End Sub
    Sub PrintcutformBoxs(ByVal e As Object, ByVal ivname As String)
        If Val(CompSetup0.blueBox0) = 1 Then PForeColor = RoyalBlue
        PDrawWidth = 0.8
        ' The heading frame is anchored at HEAD0(1)'s position, the same origin PrintSTDformData
        ' uses to centre the heading text.
        PrintRectangle(e, Val(HEAD0(1).width0), Val(HEAD0(1).height0), 255, 34, 0, 5)
        Dim st As String
        ' Statements always get the single large address box. Otherwise the two-address layout
        ' gets two stacked boxes marked "1>" and "2>" in the left margin.
        If Val(CompSetup0.TwoAddress0) = 1 And ivname <> "Statement" Then
            PrintRectangle(e, 15, 184, 460, 74, 0, 5)
            PrintRectangle(e, 15, 260, 460, 74, 0, 5)
            PFontName = Trim(CompSetup0.PrintFont0)
            PFontSize = 8
            st = "2>"
            PrintText(e, st, -4, 405, True)
            st = "1>"
            PrintText(e, st, -4, 329, True)
        Else
            PrintRectangle(e, 15, 225, 455, 100, 0, 5)
            PFontName = Trim(CompSetup0.PrintFont0)
            PFontSize = 10
            st = ">"
            PrintText(e, st, -4, 370, True)
        End If
        ' The right-hand detail grid is 285 by 150, with rules every 25 units and a column divider
        ' at x=630.
        PrintRectangle(e, 485, 200, 285, 150, 0, 0)
        PDrawWidth = 0.4
        PrintLine(e, 485, 225, 770, 225)
        PrintLine(e, 485, 250, 770, 250)
        PrintLine(e, 485, 275, 770, 275)
        PrintLine(e, 485, 300, 770, 300)
        PrintLine(e, 485, 325, 770, 325)
        PrintLine(e, 630, 200, 630, 350)

        PDrawWidth = 0.8
        PrintRectangle(e, 15, 367, 755, 353, 0, 0)

        PDrawWidth = 0.4
        ' The quantity column rule is left out when noPrintQty0 is "1", and it moves left by
        ' QutAjust.
        If CompSetup0.noPrintQty0 <> "1" Then PrintLine(e, 75 - QutAjust, 380, 75 - QutAjust, 720)
        PrintLine(e, 550, 380, 550, 720)
        PrintLine(e, 630, 380, 630, 720)
        PrintLine(e, 675, 380, 675, 720)

        PDrawWidth = 0.8
        PrintRectangle(e, 460, 720, 310, 40, 0, 0)
        PrintLine(e, 630, 720, 630, 760)

        PDrawWidth = 0.8
        PrintRectangle(e, 20, 357, 742, 21, 0, 4)

        PDrawWidth = 0.4
        ' A dotted rule across the page at y=765 separates the upper body from the lower boxes.
        PrintdotLine(e, 15, 765, 800, 765)

        PDrawWidth = 0.8
        PrintRectangle(e, 15, 770, 430, 110, 0, 5)
        PDrawWidth = 0.4
        PrintLine(e, 15, 810, 445, 810)
        PrintLine(e, 158, 770, 158, 810)
        PrintLine(e, 301, 770, 301, 810)

        PDrawWidth = 0.8
        PrintRectangle(e, 460, 770, 310, 110, 0, 0)
        PDrawWidth = 0.4
        PrintLine(e, 460, 855, 770, 855)
        PrintLine(e, 630, 770, 630, 880)

        PDrawWidth = 0.8
        PrintRectangle(e, 15, 995, 430, 90, 0, 5)
        PrintRectangle(e, 460, 995, 310, 90, 0, 0)

        PDrawWidth = 0.5
        PFontSize = 5
        st = "Software Copyright garronex.example"
        PrintText(e, st, 0, 1095, True)
        ' If printing the Wingdings mark raises an error, control jumps to L0, which prints ">" in
        ' the setup font at the same spot.
        On Error GoTo L0
        PFontSize = 12
        PFontName = "Wingdings"
        st = "#"
        PrintText(e, st, -4, 753, True)
        PFontSize = 10
        PForeColor = Black
        Exit Sub
' Only this error path puts PFontName back to the setup font.
L0:
        PFontSize = 10
        PFontName = Trim(CompSetup0.PrintFont0)
        st = ">"
        PrintText(e, st, -4, 753, True)
        PForeColor = Black
    End Sub
End Class
