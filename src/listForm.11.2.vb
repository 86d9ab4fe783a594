' Draws a standard invoice-style page onto the print target passed as e, and separately draws the
' fixed frame of boxes and lines for a cut form. PrintSTDformData prints the following parts in
' this order: an optional letterhead and boxes, a centred title, the item body through
' printinvoicebody, a totals block, status-dependent footer notes, and payment-option images or a
' signature. Every drawing call reads shared form-level settings (PFontName, PFontSize, PFontBold,
' PForeColor, PDrawWidth), so each one must be set before the call that uses it. Both methods put
' font and colour back to defaults before returning, so later pages start clean.
Imports C1.C1Excel
Imports System.Drawing.Printing
Imports System.Drawing
Imports system
Imports RareFind.Documents.Word
Imports System.IO
Imports System.Math

Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns early in three cases: after printinvoicebody when Q comes back as 0, when P is 2,
    ''' and when P is 1 (after the goods-received block). In the first two cases no totals are
    ''' printed.
    ''' </summary>
    Public Sub PrintSTDformData(e As Object)
        Dim IVname As String = " "
        QutAjust = 0
        ' QutAjust is shared with PrintcutformBoxs, where it moves the quantity column line from x
        ' 75 to x 15 when set to 60.
        If CompSetup0.QtyAdjust0 = "1" Then
            QutAjust = 60
        End If
        ' Val turns a blank or non-numeric setting into 0, so only an explicit 1 enables the
        ' letterhead, unless exportboxs forces it.
        If Val(CompSetup0.printLhead0) = 1 Or exportboxs = 1 Then
            PrintLetterhead(e)
        End If
        If Val(CompSetup0.printBox0) = 1 Or exportboxs = 1 Then
            PrintSTDformBoxs(e, IVname)
        Else
            ' With boxes turned off, a two-address layout still gets a single rule at y 256 to
            ' separate the two addresses.
            If Val(CompSetup0.TwoAddress0) = 1 Then
                PDrawWidth = 0.8
                If Val(CompSetup0.blueBox0) = 1 Then PForeColor = Color.RoyalBlue
                PrintLine(e, 20, 256, 465, 256)
                PForeColor = Color.Black
            End If
        End If
        PFontName = Trim(CompSetup0.PrintFont0)
        PFontSize = 16
        PFontBold = True
        PFontItalic = False
        PFontUnderline = False
        PForeColor = Color.Black
        ' IVname starts as a single space; the later heading, prompt and total labels use whatever
        ' value it holds after this call.
        Call InvoiceStatus(IVname)
        Dim RubWidth As Integer = TextWidth(e, Rub)
        ' Centres Rub in a 250-wide span that starts at the HEAD0(1) position, e.g. width0 100 and
        ' a text width of 90 give x = 100 + (250 - 90) / 2 = 180.
        PrintText(e, Rub, Val(HEAD0(1).width0) + (250 - RubWidth) / 2, CInt(Val(HEAD0(1).height0)) + 5, True)
        Q = 815
        printinvoicebody(e, IVname, Q)
        ' A Q of 0 after the body call leads to a continuation line and an early exit, so totals
        ' and footer appear only on the final page.
        If Q = 0 Then
            pageNum = pageNum + 1
            PrintText(e, "TOTAL ON NEXT PAGE", 470, 880, True)
            Exit Sub
        End If
        If P = 2 Then
            PFontSize = 10
            PFontName = Trim(CompSetup0.PrintFont0)
            PFontBold = False
            PFontItalic = False
            pageNum = 0
            Exit Sub
        End If
        ' Answering No jumps to label 293, which skips only the totals; the footer is still
        ' printed.
        If P > 0 And printToT <> 6 Then
            Dim print As Integer = MsgBox("Do you wish to Show " & IVname & " TOTALS?" & vbCr & vbCr, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Print Delivery")
            If print = vbNo Then
                GoTo 293
            End If
        End If
        PFontSize = 12
        ' Totals rows sit at y 850, 876 and 902, with labels at x 625 and amounts at x 768; the
        ' ex-tax figure is invTotal minus invtaxtot, e.g. 115 - 15 = 100.
        Dim Endy As Integer = 850
        Dim text As String = "Ex-" & taxL & " Total"
        PrintText(e, text, 625, Endy, False)
        text = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.invtaxtot0), "currency")
        PrintText(e, text, 768, Endy, False)
        Endy = Endy + 26
        text = taxL & " Total"
        PrintText(e, text, 625, Endy, False)
        text = Format(Val(IvTopRec0.invtaxtot0), "currency")
        PrintText(e, text, 768, Endy, False)
        Endy = Endy + 26
        text = "Total With " & taxL
        PrintText(e, text, 625, Endy, False)
        text = Format(Val(IvTopRec0.invTotal0), "currency")
        PrintText(e, text, 768, Endy, False)
        Endy = Endy + 26
        ' Status P shows the whole total as paid and 0 outstanding; otherwise the remainder is
        ' invTotal minus PartPaid, e.g. 200 - 50 = 150.
        If Val(IvTopRec0.PartPaid0) <> 0 Or IvTopRec0.Stat0 = "P" Then
            If IvTopRec0.Stat0 = "P" Then
                text = "Paid Amount"
                PrintText(e, text, 625, Endy, False)
                text = Format(Val(IvTopRec0.invTotal0), "currency")
                PrintText(e, text, 768, Endy, False)
                Endy = Endy + 25
                text = "Outstanding Total "
                PrintText(e, text, 625, Endy, False)
                text = Format(0, "currency")
                PrintText(e, text, 768, Endy, False)
            Else
                text = "Paid Amount"
                PrintText(e, text, 625, Endy, False)
                text = Format(Val(IvTopRec0.PartPaid0), "currency")
                PrintText(e, text, 768, Endy, False)
                Endy = Endy + 25
                ' InStr returns 1 when the search string is empty, so an empty Stat0 also takes
                ' the Outstanding label.
                If InStr("LHNJB", IvTopRec0.Stat0) > 0 Then
                    text = "Outstanding Total "
                    PrintText(e, text, 625, Endy, False)
                Else
                    text = IVname & " Total "
                    PrintText(e, text, 625, Endy, False)
                End If
                text = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency")
                PrintText(e, text, 768, Endy, False)
            End If
        Else
            ' In this branch nothing is paid, so the total row is moved down one extra step to y
            ' 953 and the amount equals invTotal.
            Endy = Endy + 25
            text = IVname & " Total "
            PrintText(e, text, 625, Endy, False)
            text = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency")
            PrintText(e, text, 768, Endy, False)
        End If
293:
        PFontSize = 10
        ' When P is 1, only a goods-received date and signature line is printed, and the notes and
        ' payment options are skipped.
        If P = 1 Then
            PFontBold = True
            PrintText(e, "GOODS RECEIVED", 25, 920, True)

            PrintText(e, "Date", 25, 945, True)
            PrintText(e, "Signature    ", 180, 945, True)
            pageNum = 0
            PFontBold = False
            Exit Sub
        End If

        ' The footer row at y 860 has three columns: a spare field centred in 140 units from x 15,
        ' a code field centred in 140 units from x 160, and payment terms at x 310.
        Endy = 860
        If CompSetup0.PrintSpare0 = "1" And Trim(IvTopRec0.spare10) <> "" Then
            Dim WidthArea As Single = 140
            text = Trim(AllSetup0.InvSpareName0)
            ' Centring offset, e.g. a text width of 60 gives (140 - 60) / 2 = 40, so x = 55; text
            ' wider than 140 gives a negative offset and starts left of x 15.
            Dim Spstart As Integer = (WidthArea - TextWidth(e, text)) / 2
            text = Trim(AllSetup0.InvSpareName0)
            PrintText(e, text, 15 + Spstart, Endy, True)
            WidthArea = 140
            text = Trim(IvTopRec0.spare10) & RTrim(IvTopRec0.spare20)
            Spstart = (WidthArea - TextWidth(e, text)) / 2
            text = Trim(IvTopRec0.spare10) & RTrim(IvTopRec0.spare20)
            PrintText(e, text, 15 + Spstart, Endy + 16, True)
        End If
        ' The loyalty line goes 31 above the footer row (y 829); for unpaid documents it adds the
        ' points this document contributes to the customer balance.
        If custrec0.pointYN0 = "1" Then
            PFontSize = 10
            PFontBold = True
            If IvTopRec0.Stat0 = "P" Then
                text = "Your Available Loyalty Points = " & Trim(custrec0.pointBAL0)
                PrintText(e, text, 85, Endy - 31, True)
            Else
                text = "Loyalty  Points Available = " & Trim(custrec0.pointBAL0) & " + " & Trim(IvTopRec0.pointBAL0) & " This " & IVname & " When Paid"
                PrintText(e, text, 24, Endy - 31, True)
            End If
            PFontBold = False
        End If
        If CompSetup0.PrintCode0 = "1" And Trim(IvTopRec0.code0) <> "" Then
            Dim WidthArea As Single = 140
            text = Trim(AllSetup0.InvCodeName0)
            Dim Spstart As Integer = (WidthArea - TextWidth(e, text)) / 2
            text = Trim(AllSetup0.InvCodeName0)
            PrintText(e, text, 160 + Spstart, Endy, True)
            WidthArea = 140
            text = Trim(IvTopRec0.code0)
            Spstart = (WidthArea - TextWidth(e, text)) / 2
            text = Trim(IvTopRec0.code0)
            PrintText(e, text, 160 + Spstart, Endy + 16, True)
        End If
        If InStr("NHLJ", IvTopRec0.Stat0) > 0 Then
            PrintText(e, "PAYMENT TERMS", 310, Endy, True)
            PFontBold = True
            ' Terms above 6 print as a day count; shorter terms print DUE NOW, except that status
            ' J prints nothing under the heading.
            If Val(IvTopRec0.term0) > 6 Then
                PrintText(e, Trim(IvTopRec0.term0) & " DAYS", 340, Endy + 16, True)
            ElseIf InStr("J", IvTopRec0.Stat0) = 0 Then
                PrintText(e, "DUE NOW", 335, Endy + 16, True)
            End If
            PFontBold = False
        End If
        Endy = 895
        PFontSize = 10
        ' The two company notes use identical layout arguments and differ only in text and row (y
        ' 895 and y 920).
        TextLongprint(e, CompSetup0.invnote10, 425, 18, Endy, 2, 12, 0)
        Endy = 920
        PFontSize = 10
        TextLongprint(e, CompSetup0.invnote20, 425, 18, Endy, 2, 12, 0)
        PFontBold = True
        Endy = 945
        PFontSize = 10
        If InStr("NHLJ", IvTopRec0.Stat0) > 0 Then
            ' Builds an approximate day number as year*360 + month*30 + term, plus the issue day
            ' (or 30 or 31 for md0 "M"), e.g. 10, 3, 20 and day 5 give 3715; this is compared
            ' directly with todaynumber.
            Dim duedate As Double = (Val(IvTopRec0.IYear0) * 360) + (Val(IvTopRec0.IMonth0) * 30) + Val(IvTopRec0.term0)
            If IvTopRec0.md0 = "M" Then
                If CInt(Val(dateday0)) > 30 Then
                    duedate = duedate + 31
                Else
                    duedate = duedate + 30
                End If
            Else
                duedate = duedate + Val(IvTopRec0.IDay0)
            End If
            ' Balances of 0.04 or less count as settled and get no overdue or unpaid note.
            If Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0) > 0.04 Then
                If todaynumber > duedate Then
                    If Val(CompSetup0.blueBox0) = 1 Then PForeColor = Color.Red
                    If IvTopRec0.Stat0 = "N" Then
                        TextLongprint(e, CompSetup0.overDueNote0, 425, 18, Endy, 2, 12, 0)
                        PForeColor = Color.Black
                    End If
                    If IvTopRec0.Stat0 = "L" Then
                        TextLongprint(e, CompSetup0.LaybuyNote0, 425, 18, Endy, 2, 12, 0)
                    End If
                    If IvTopRec0.Stat0 = "H" Then
                        TextLongprint(e, CompSetup0.HireNote0, 425, 18, Endy, 2, 12, 0)
                    End If
                    PForeColor = Color.Black
                Else
                    If IvTopRec0.Stat0 = "L" Then
                        TextLongprint(e, CompSetup0.LaybuyNote0, 425, 18, Endy, 2, 12, 0)
                    End If
                    If IvTopRec0.Stat0 = "N" Then
                        TextLongprint(e, CompSetup0.notPaidNote0, 425, 18, Endy, 2, 12, 0)
                    End If
                    If IvTopRec0.Stat0 = "H" Then
                        TextLongprint(e, CompSetup0.HireNote0, 425, 18, Endy, 2, 12, 0)
                    End If
                End If
            End If
        End If
        ' The notes for these statuses share the y 945 row with the overdue and unpaid notes,
        ' which use other statuses.
        If IvTopRec0.Stat0 = "P" Then
            TextLongprint(e, CompSetup0.paidNote0, 425, 18, Endy, 2, 12, 0)
        End If
        If IvTopRec0.Stat0 = "Q" Then
            TextLongprint(e, CompSetup0.QuoteNote0, 425, 18, Endy, 2, 12, 0)
        End If
        If IvTopRec0.Stat0 = "E" Then
            TextLongprint(e, CompSetup0.EstNote0, 425, 18, Endy, 2, 12, 0)
        End If
        If IvTopRec0.Stat0 = "B" Then
            TextLongprint(e, "Please Wait For Invoice Before Payment", 425, 18, Endy, 2, 12, 0)
        End If
        PFontBold = False
        ' Payment options fill a 2x2 grid (x 30 or 420, y 985 or 1035), with slots enabled by
        ' HEAD0(13) to HEAD0(16) and text indexes 9 to 12.
        If InStr("NHLJS", IvTopRec0.Stat0) > 0 Or (CompSetup0.PayOptOnQuote0 = "1" And InStr("QE", IvTopRec0.Stat0) > 0) Then
            If Trim(HEAD0(13).boldtype0) = "1" Then
                PrintImage(e, payImage1, 30, 985, 50, 40)
                PrintPaymenttext(e, 9, 30, 985)
            End If
            Dim sign4 As Integer = Val(CompSetup0.Sign40)
            If IvTopRec0.Stat0 = "S" Then sign4 = 0
            Dim FileName2 As String
            Dim signImage As Bitmap = Nothing
            If sign4 = 1 Then
                ' The signature file path is NetPath, then the first four characters of crdate0,
                ' then a folder separator, then Pre and the four-digit invoice number, e.g. 57
                ' becomes "0057"; a missing file falls back to sign4 = 0.
                FileName2 = NetPath & Mid(IvTopRec0.crdate0, 1, 4) & "\" & Pre & Format(InvNumber, "0000") & ".gif"
                If File.Exists(FileName2) Then signImage = New Bitmap(FileName2) Else sign4 = 0
            End If
            ' The lower-left slot shows the second payment option only when there is no signature;
            ' otherwise it shows the Signature label, and the image too when one was loaded.
            If Trim(HEAD0(14).boldtype0) = "1" And sign4 = 0 Then
                PrintImage(e, payImage2, 30, 1035, 50, 40)
                PrintPaymenttext(e, 10, 30, 1035)
            Else
                If sign4 = 1 Then
                    PrintImage(e, signImage, 90, 1030, 200, 50)
                    ' A Bitmap built from a file keeps that file locked until it is disposed, so
                    ' it is disposed as soon as it has been drawn.
                    signImage.Dispose()
                End If
                PFontBold = True
                PrintText(e, "Signature ", 20, 1045, True)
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
        ' pageNum is reset to 0 so the next document starts again at page numbering zero.
        PFontSize = 10
        PFontName = Trim(CompSetup0.PrintFont0)
        PFontBold = False
        PFontItalic = False
        pageNum = 0
    End Sub
    ''' <summary>
    ''' Draws the fixed cut-form frame: the title box at the HEAD0(1) position, the address box or
    ''' boxes, an information grid, the item area with column lines, the totals boxes, a dotted
    ''' separator, and the lower boxes.
    ''' </summary>
    Public Sub PrintcutformBoxs(e As Object, ivname As String)
        If Val(CompSetup0.blueBox0) = 1 Then PForeColor = Color.RoyalBlue
        PDrawWidth = 0.8
        PrintRectangle(e, Val(HEAD0(1).width0), Val(HEAD0(1).height0), 255, 34, 0, 5)
        ' Statements always use the single tall address box; other documents get two 74-high boxes
        ' when two addresses are enabled, with markers "1>" and "2>" printed at x -4.
        If Val(CompSetup0.TwoAddress0) = 1 And ivname <> "Statement" Then
            PrintRectangle(e, 15, 184, 460, 74, 0, 5)
            PrintRectangle(e, 15, 260, 460, 74, 0, 5)
            PFontName = Trim(CompSetup0.PrintFont0)
            PFontSize = 8
            PrintText(e, "2>", -4, 405, True)
            PrintText(e, "1>", -4, 329, True)
        Else
            PrintRectangle(e, 15, 225, 455, 100, 0, 5)
            PFontName = Trim(CompSetup0.PrintFont0)
            PFontSize = 10
            PrintText(e, ">", -4, 370, True)
        End If
        ' Horizontal lines every 25 units from y 225 to y 325 split the 150-high box into six
        ' rows, with a column split at x 630.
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
        ' The quantity column line sits at 75 - QutAjust (75 or 15) and is left out when
        ' quantities are not printed.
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
        ' A dotted line across the page at y 765 marks off the lower section from the item area.
        PrintdotLine(e, 15, 765, 800, 765)
        PDrawWidth = 0.8

        ' A divider at y 810 plus lines at x 158 and x 301 give the left box three top cells, each
        ' about 143 wide.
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
        ' The 5-point text at y 1095 sits below the lower boxes, which end at y 1085.
        PFontSize = 5
        PrintText(e, "Software Copyright garronex.example", 0, 1095, True)


        ' Tries a Wingdings glyph as the marker at y 753; if any error occurs from here on,
        ' control goes to label 344, which prints ">" in the configured font instead.
        On Error GoTo 344
        PFontSize = 12
        PFontName = "Wingdings"
        PrintText(e, "#", -4, 753, True)
        PFontSize = 10
        PForeColor = Color.Black
        Exit Sub
344:    PFontSize = 10
        PFontName = Trim(CompSetup0.PrintFont0)
        PrintText(e, ">", -4, 753, True)
        PForeColor = Color.Black
    End Sub

End Class
