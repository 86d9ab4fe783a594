' Draws a printed invoice-style page and the frame for a smaller form layout through shared print
' helpers and global record and setup variables. PrintcutformData draws the optional letterhead
' and frame, a centred title and the body (via Printinvoicebody), then totals, status-dependent
' notes, payment panels and a "To:" address block. PrintsmallformBoxs draws the matching
' rectangles and ruled lines. Every drawing call reads the shared pen and font state (PFontName,
' PFontSize, PFontBold, PForeColor, PDrawWidth), so each value must be set before the call that
' uses it. Q, P and pageNum coordinate whether totals and the footer are drawn or deferred to a
' later page.
Imports System.IO

Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    Public Sub PrintcutformData(ByVal e As Object)
        Dim ivname As String = " "
        Dim TT As String
        Dim Fulltot As Double
        Dim xoff As Integer
        Dim pos As Integer
        ' QutAjust is shared with PrintsmallformBoxs. When QtyAdjust0 is "1", the quantity column
        ' rule there moves 60 units left, from x 75 to x 15.
        QutAjust = 0
        If CompSetup0.QtyAdjust0 = "1" Then QutAjust = 60

        ' Or evaluates both sides, so either the setting or an active box export forces the
        ' letterhead.
        If Val(CompSetup0.printLhead0) = 1 Or exportboxs = 1 Then PrintLetterhead(e)

        If Val(CompSetup0.printBox0) = 1 Or exportboxs = 1 Then
            PrintcutformBoxs(e, ivname)
        Else
            ' Without the full frame, a two-address layout still gets a single divider at y 256
            ' between the two address areas.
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
        Call InvoiceStatus(ivname)
        ' Centres Rub in a 250-wide title box whose left edge is HEAD0(1).width0. For example,
        ' text 100 wide gives an offset of (250-100)/2 = 75.
        xoff = TextWidth(e, Rub)
        PrintText(e, Rub, Val(HEAD0(1).width0) + (250 - xoff) / 2, CInt(Val(HEAD0(1).height0)) + 5, True)
        ' Q starts at 690 for the body. If Q is 0 afterwards, the body continues on another page.
        ' Only the carry-over note is printed, and the incremented pageNum is kept for the next
        ' page.
        Q = 690
        Call Printinvoicebody(e, ivname, Q)
        If Q = 0 Then
            pageNum = pageNum + 1
            PFontSize = 10
            TT = "TOTAL ON NEXT PAGE"
            PrintText(e, TT, 470, 860, True)
            Exit Sub
        ElseIf P = 2 Then
            PFontSize = 10
            PFontName = Trim(CompSetup0.PrintFont0)
            PFontBold = False
            PFontItalic = False
            pageNum = 0
            Exit Sub
        ElseIf ((P > 0) And (printToT <> 6)) AndAlso MsgBox("Do you wish to Show " & ivname & " TOTALS?" & Chr(13) & Chr(13), MsgBoxStyle.DefaultButton2 + MsgBoxStyle.ApplicationModal + MsgBoxStyle.Question + MsgBoxStyle.MsgBoxSetForeground + vbYesNo, "Print Delivery") = vbNo Then
        Else
            ' Tax and total go at y 725 and 740, then a second stack from 775 repeats ex-tax, tax
            ' and total. Ex-tax is invTotal minus invtaxtot, e.g. 110 - 10 = 100.
            PFontSize = 11
            pos = 725
            TT = taxL & " Total"
            PrintText(e, TT, 625, pos, False)
            TT = Format(Val(IvTopRec0.invtaxtot0), "currency")
            PrintText(e, TT, 768, pos, False)

            pos = pos + 15
            TT = "Total With " & taxL
            PrintText(e, TT, 625, pos, False)
            TT = Format(Val(IvTopRec0.invTotal0), "currency")
            PrintText(e, TT, 768, pos, False)
            pos = 775
            TT = "Ex-" & taxL & " Total"
            PrintText(e, TT, 625, pos, False)
            TT = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.invtaxtot0), "currency")
            PrintText(e, TT, 768, pos, False)

            pos = pos + 19
            TT = taxL & " Total"
            PrintText(e, TT, 625, pos, False)
            TT = Format(Val(IvTopRec0.invtaxtot0), "currency")
            PrintText(e, TT, 768, pos, False)

            pos = pos + 19
            TT = "Total With " & taxL
            PrintText(e, TT, 625, pos, False)
            TT = Format(Val(IvTopRec0.invTotal0), "currency")
            PrintText(e, TT, 768, pos, False)

            ' pos is now 832. Status "P" shows the whole total as paid and zero outstanding. A
            ' part payment shows PartPaid0 and the remainder at y 860, e.g. 110 - 40 = 70.
            pos = pos + 19
            If Val(IvTopRec0.PartPaid0) <> 0 Or IvTopRec0.Stat0 = "P" Then
                If IvTopRec0.Stat0 = "P" Then
                    TT = "Paid Amount"
                    PrintText(e, TT, 625, pos, False)
                    TT = Format(Val(IvTopRec0.invTotal0), "currency")
                    PrintText(e, TT, 768, pos, False)
                    pos = 860
                    TT = "Outstanding Total "
                    PrintText(e, TT, 625, pos, False)
                    TT = Format(0, "currency")
                    PrintText(e, TT, 768, pos, False)
                Else
                    TT = "Paid Amount"
                    PrintText(e, TT, 625, pos, False)
                    TT = Format(Val(IvTopRec0.PartPaid0), "currency")
                    PrintText(e, TT, 768, pos, False)
                    pos = 860
                    ' InStr returns 1 when Stat0 is an empty string, so an empty status also gets
                    ' the "Outstanding Total" label.
                    If InStr("LHNJB", IvTopRec0.Stat0) > 0 Then
                        TT = "Outstanding Total "
                        PrintText(e, TT, 625, pos, False)
                    Else
                        TT = ivname & " Total "
                        PrintText(e, TT, 625, pos, False)
                    End If
                    TT = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency")
                    PrintText(e, TT, 768, pos, False)
                End If
            Else
                pos = 860
                TT = ivname & " Total "
                PrintText(e, TT, 625, pos, False)
                TT = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency")
                PrintText(e, TT, 768, pos, False)
            End If
        End If
        PFontSize = 10
        ' P = 1 prints a goods-received date and signature block instead of the footer notes and
        ' payment panels.
        If P = 1 Then
            TT = "GOODS RECEIVED"
            PrintText(e, TT, 18, 845, 1)
            TT = "Date"
            PrintText(e, TT, 18, 862, 1)
            TT = "Signature    "
            PrintText(e, TT, 180, 862, 1)
        Else
            pos = 775
            ' The spare field is centred in a 140-wide cell starting at x 15. Text 60 wide gives
            ' xoff 40 and x 55. Assigning to the Integer xoff rounds any half value.
            If CompSetup0.PrintSpare0 = "1" And Trim(IvTopRec0.spare10) <> "" Then
                TT = Trim(AllSetup0.InvSpareName0)
                xoff = (140 - TextWidth(e, TT)) / 2
                TT = Trim(AllSetup0.InvSpareName0)
                PrintText(e, TT, 15 + xoff, pos, 1)
                TT = Trim(IvTopRec0.spare10) & RTrim(IvTopRec0.spare20)
                xoff = (140 - TextWidth(e, TT)) / 2
                TT = Trim(IvTopRec0.spare10) & RTrim(IvTopRec0.spare20)
                PrintText(e, TT, 15 + xoff, pos + 16, 1)
            End If
            ' Loyalty points print at y 725. An unpaid document adds the points it will earn once
            ' paid.
            If custrec0.pointYN0 = "1" Then
                PFontSize = 10
                PFontBold = True
                If IvTopRec0.Stat0 = "P" Then
                    TT = "Your Available Loyalty Points = " & Trim(custrec0.pointBAL0)
                    PrintText(e, TT, 18, pos - 50, 1)
                Else
                    TT = "Available Loyalty Points = " & Trim(custrec0.pointBAL0) & " + " & Trim(IvTopRec0.pointBAL0) & " This " & ivname & " When Paid"
                    PrintText(e, TT, 18, pos - 50, 1)
                End If
                PFontBold = False
            End If
            If CompSetup0.PrintCode0 = "1" And Trim(IvTopRec0.code0) <> "" Then
                TT = Trim(AllSetup0.InvCodeName0)
                xoff = (140 - TextWidth(e, TT)) / 2
                TT = Trim(AllSetup0.InvCodeName0)
                PrintText(e, TT, 160 + xoff, pos, 1)
                TT = Trim(IvTopRec0.code0)
                xoff = (140 - TextWidth(e, TT)) / 2
                TT = Trim(IvTopRec0.code0)
                PrintText(e, TT, 160 + xoff, pos + 16, 1)
            End If
            ' Terms print only for statuses N, H, L and J, or an empty status, since InStr of ""
            ' is 1. Terms over 6 print as days. Shorter terms print "DUE NOW", except for J, which
            ' prints nothing.
            If InStr("NHLJ", IvTopRec0.Stat0) > 0 Then
                TT = "PAYMENT TERMS"
                PrintText(e, TT, 310, pos, 1)
                PFontBold = True
                If Val(IvTopRec0.term0) > 6 Then
                    TT = Trim(IvTopRec0.term0) & " DAYS"
                    PrintText(e, TT, 340, pos + 16, 1)
                ElseIf InStr("J", IvTopRec0.Stat0) = 0 Then
                    TT = "DUE NOW"
                    PrintText(e, TT, 335, pos + 16, 1)
                End If
                PFontBold = False
            End If
            pos = 813
            PFontSize = 10
            ' A prefix whose Val is 0 (non-numeric or empty) gives prefix plus record number.
            ' Otherwise a dash, the last two digits of the year, the month and the day are
            ' appended.
            If Val(IvTopRec0.IPre0) = 0 Then
                Rub = IvTopRec0.IPre0 & Trim(IvTopRec0.recordnum0)
            Else
                Rub = IvTopRec0.IPre0 & Trim(IvTopRec0.recordnum0) & datedash0 & Mid(dateyear0, 3, 2) & datemonth0 & dateday0
            End If
            TT = ivname & " No. = " & Rub & "     Account No. = " & Trim(IvTopRec0.Actnum0)
            PrintText(e, TT, 18, pos, 1)

            TT = "Account Name = " & IvTopRec0.name0
            PrintText(e, TT, 18, pos + 15, 1)
            TextLongprint(e, CompSetup0.invnote10, 300, 470, 1005, 3, 12, 0)
            TextLongprint(e, CompSetup0.invnote20, 300, 470, 1045, 3, 12, 0)

            PFontBold = True
            pos = 846
            PFontSize = 10
            If InStr("NHLJ", IvTopRec0.Stat0) > 0 Then 'Print Overdue Note
                ' Builds a due-day number on a 360-day year and 30-day month scale, which
                ' todaynumber must share. For example, year 10, month 3, term 14 and day 5 give
                ' 3600 + 90 + 14 + 5 = 3709. An "M" record adds 30 or 31 in place of the invoice
                ' day.
                Fulltot = (Val(IvTopRec0.IYear0) * 360) + (Val(IvTopRec0.IMonth0) * 30) + Val(IvTopRec0.term0)
                If IvTopRec0.md0 = "M" Then
                    If CInt(Val(dateday0)) > 30 Then
                        Fulltot = Fulltot + 31
                    Else
                        Fulltot = Fulltot + 30
                    End If
                Else
                    Fulltot = Fulltot + Val(IvTopRec0.IDay0)
                End If
                ' Notes appear only while more than 0.04 remains unpaid, so a few cents of
                ' rounding doesn't flag a settled document.
                If Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0) > 0.04 Then
                    If todaynumber > Fulltot Then
                        ' Red is used only with the coloured-box setting. It is reset to black
                        ' after the notes so later text isn't tinted.
                        If Val(CompSetup0.blueBox0) = 1 Then PForeColor = Color.Red
                        If IvTopRec0.Stat0 = "N" Then 'Print Overdue Note
                            TextLongprint(e, CompSetup0.overDueNote0, 425, 18, pos, 2, 12, 0)
                            PForeColor = Color.Black
                        End If
                        If IvTopRec0.Stat0 = "L" Then 'Print Laybuy Note
                            TextLongprint(e, CompSetup0.LaybuyNote0, 425, 18, pos, 2, 12, 0)
                        End If
                        If IvTopRec0.Stat0 = "H" Then 'Print Hire Note
                            TextLongprint(e, CompSetup0.HireNote0, 425, 18, pos, 2, 12, 0)
                        End If
                        PForeColor = Color.Black
                    Else
                        If IvTopRec0.Stat0 = "L" Then
                            TextLongprint(e, CompSetup0.LaybuyNote0, 425, 18, pos, 2, 12, 0)
                        End If
                        If IvTopRec0.Stat0 = "N" Then
                            TextLongprint(e, CompSetup0.notPaidNote0, 425, 18, pos, 2, 12, 0)
                        End If
                        If IvTopRec0.Stat0 = "H" Then 'Print Hire Note
                            TextLongprint(e, CompSetup0.HireNote0, 425, 18, pos, 2, 12, 0)
                        End If
                    End If
                End If
            End If
            If IvTopRec0.Stat0 = "P" Then 'Print Paid Note
                TextLongprint(e, CompSetup0.paidNote0, 425, 18, pos, 2, 12, 0)
            End If
            If IvTopRec0.Stat0 = "Q" Then 'Print quote Note
                TextLongprint(e, CompSetup0.QuoteNote0, 425, 18, pos, 2, 12, 0)
            End If
            If IvTopRec0.Stat0 = "E" Then 'Print Est Note
                TextLongprint(e, CompSetup0.EstNote0, 425, 18, pos, 2, 12, 0)
            End If
            If IvTopRec0.Stat0 = "B" Then 'Print pending invoice note
                TextLongprint(e, "Please Wait For Invoice Before Payment", 425, 18, pos, 2, 12, 0)
            End If
            PFontBold = False
            ' Payment panels form a 2 by 2 grid at x 30/420 and y 895/945. Each panel is switched
            ' on by HEAD0(13) to HEAD0(16).boldtype0. Quotes and estimates get the panels only
            ' when PayOptOnQuote0 is "1".
            If InStr("NHLJS", IvTopRec0.Stat0) > 0 Or (CompSetup0.PayOptOnQuote0 = "1" And InStr("QE", IvTopRec0.Stat0) > 0) Then
                If Trim(HEAD0(13).boldtype0) = "1" Then
                    PrintImage(e, payImage1, 30, 895, 50, 40)
                    PrintPaymenttext(e, 9, 30, 895)
                End If
                Dim Sign4 As Integer
                Dim signImage As Bitmap = Nothing
                ' A captured signature replaces the second panel. It is never used for status S,
                ' and it falls back to 0 when the image file is absent.
                Sign4 = Val(CompSetup0.Sign40)
                If IvTopRec0.Stat0 = "S" Then
                    Sign4 = 0
                End If

                If Sign4 = 1 Then
                    ' The path is NetPath, the first four characters of crdate0, a backslash, Pre,
                    ' InvNumber padded to four digits (57 becomes "0057") and ".gif".
                    Dim ivfilepath As String = NetPath & Mid(IvTopRec0.crdate0, 1, 4) & "\" & Pre & Format(InvNumber, "0000") & ".gif"
                    If File.Exists(ivfilepath) Then
                        signImage = New Bitmap(ivfilepath)
                    Else
                        Sign4 = 0
                    End If
                End If
                ' The lower-left slot shows either payment option 2 or the signature. The
                ' "Signature" label still prints when neither option 2 nor an image is available.
                If Trim(HEAD0(14).boldtype0) = "1" And Sign4 = 0 Then
                    PrintImage(e, payImage2, 30, 945, 50, 40)
                    PrintPaymenttext(e, 10, 30, 945)
                Else
                    If Sign4 = 1 Then
                        PrintImage(e, signImage, 90, 940, 200, 50)
                        ' Disposing right after drawing releases the Bitmap's hold on the image
                        ' file.
                        signImage.Dispose()
                    End If
                    PFontBold = True
                    TT = "Signature "
                    PrintText(e, TT, 20, 955, 1)
                    PFontBold = False
                End If
                If Trim(HEAD0(15).boldtype0) = "1" Then
                    PrintImage(e, payImage3, 420, 895, 50, 40)
                    PrintPaymenttext(e, 11, 420, 895)
                End If
                If Trim(HEAD0(16).boldtype0) = "1" Then
                    PrintImage(e, payImage4, 420, 945, 50, 40)
                    PrintPaymenttext(e, 12, 420, 945)
                End If
            End If
        End If
        PFontSize = 12
        PFontName = Trim(CompSetup0.PrintFont0)
        PFontBold = False
        PFontItalic = False
        pos = 1000
        TT = "To:"
        PrintText(e, TT, 65, pos, 1)
        pos = pos + 18
        TT = Trim(HEAD0(1).textdata0)
        PrintText(e, TT, 100, pos, 1)
        pos = pos + 18
        TT = Trim(HEAD0(2).textdata0)
        PrintText(e, TT, 100, pos, 1)
        pos = pos + 18
        TT = Trim(HEAD0(3).textdata0)
        PrintText(e, TT, 100, pos, 1)
        pageNum = 0
    End Sub

    ''' <summary>
    ''' Frame for the smaller layout. The title box sits at the same HEAD0(1) position as the title
    ''' centred by PrintcutformData.
    ''' </summary>
    Public Sub PrintsmallformBoxs(ByVal e As Object, ByVal ivname As String)
        Dim TT As String
        If Val(CompSetup0.blueBox0) = 1 Then PForeColor = Color.RoyalBlue
        PDrawWidth = 0.8
        Call PrintRectangle(e, Val(HEAD0(1).width0), Val(HEAD0(1).height0), 255, 34, 0, 5)
        ' Two-address layouts, except statements, get two stacked 74-high boxes with "1>" and "2>"
        ' margin markers at x -4. Other layouts get one 100-high box with ">" markers.
        If Val(CompSetup0.TwoAddress0) = 1 And ivname <> "Statement" Then
            Call PrintRectangle(e, 15, 184, 460, 74, 0, 5)
            Call PrintRectangle(e, 15, 260, 460, 74, 0, 5)
            PFontName = Trim(CompSetup0.PrintFont0)
            PFontSize = 8
            TT = "2>"
            Call PrintText(e, TT, -4, 405, 1)
            TT = "2>"
            Call PrintText(e, TT, -4, 780, 1)
            TT = "1>"
            Call PrintText(e, TT, -4, 329, 1)
            TT = "1>"
            Call PrintText(e, TT, -4, 755, 1)
        Else
            Call PrintRectangle(e, 15, 225, 455, 100, 0, 5)
            PFontName = Trim(CompSetup0.PrintFont0)
            PFontSize = 10
            TT = ">"
            Call PrintText(e, TT, -4, 370, 1)
            TT = ">"
            Call PrintText(e, TT, -4, 780, 1)
        End If
        ' Info grid 285 by 150 with rows every 25 units and a divider at x 630.
        Call PrintRectangle(e, 485, 200, 285, 150, 0, 0)
        PDrawWidth = 0.4
        PrintLine(e, 485, 225, 770, 225)
        PrintLine(e, 485, 250, 770, 250)
        PrintLine(e, 485, 275, 770, 275)
        PrintLine(e, 485, 300, 770, 300)
        PrintLine(e, 485, 325, 770, 325)
        PrintLine(e, 630, 200, 630, 350)
        PDrawWidth = 0.8
        ' Item area spans y 367 to 700. The column rules fall at 550, 630 and 675, plus the
        ' quantity rule, which is omitted when noPrintQty0 is "1".
        Call PrintRectangle(e, 15, 367, 755, 333, 0, 0)
        PDrawWidth = 0.4
        If CompSetup0.noPrintQty0 <> "1" Then PrintLine(e, 75 - QutAjust, 380, 75 - QutAjust, 700)
        PrintLine(e, 550, 380, 550, 700)
        PrintLine(e, 630, 380, 630, 700)
        PrintLine(e, 675, 380, 675, 700)

        PDrawWidth = 0.8
        ' The footer box is split at x 460. Its upper-left strip holds three 148-wide cells
        ' starting at x 15, 163 and 311, matching the 140-wide centred fields printed at x 15 and
        ' 160.
        Call PrintRectangle(e, 15, 700, 755, 110, 0, 0)
        PrintLine(e, 460, 700, 460, 810)
        PDrawWidth = 0.4
        PrintLine(e, 15, 740, 460, 740)
        PrintLine(e, 163, 700, 163, 740)
        PrintLine(e, 311, 700, 311, 740)
        PrintLine(e, 460, 785, 770, 785)
        PrintLine(e, 630, 700, 630, 810)

        PDrawWidth = 0.8
        ' Column-heading band across the top of the item area. Drawn after the area's rules so its
        ' outline sits over them.
        Call PrintRectangle(e, 20, 357, 742, 21, 0, 4)
        PDrawWidth = 0.5
        PFontSize = 5
        TT = "Software Copyright garronex.com.au"
        Call PrintText(e, TT, 15, 1095, 1)

        ' Restores the default font and colour so the next drawing call doesn't inherit the
        ' 5-point size.
        PFontSize = 10
        PFontName = Trim(CompSetup0.PrintFont0)
        PForeColor = Color.Black
    End Sub

End Class
