' Draws one invoice-style document (invoice, statement, quote and similar) onto the print target
' passed as e, plus the ruled frame of a smaller form layout. PrintcutformData lays the page out
' top to bottom: letterhead and boxes, a heading under the logo, the item body from
' Printinvoicebody, totals, status notes, payment options and a "To:" address block. It branches
' on the record's status letter in IvTopRec0.Stat0 and on the shared page counters P, Q and
' pageNum. Both methods set the shared font, colour and line-width fields before each drawing call
' and reset them afterwards. PrintsmallformBoxs reads QutAjust, which in this file is set only at
' the start of PrintcutformData.
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    Public Sub PrintcutformData(ByVal e As Object)
        Dim ivname As String = " "
        Dim txt As String
        Dim tm As Integer
        Dim ttt As Double
        Dim str0 As String
        Dim left0 As Integer
        Dim right0 As Integer
        Dim jj As Integer
        Dim Fileimage As String
        ' Reset on every call so an earlier setting never carries over; 60 moves the quantity
        ' divider in PrintsmallformBoxs from x 75 to x 15.
        QutAjust = 0
        If CompSetup0.QtyAdjust0 = "1" Then
            QutAjust = 60
        End If

        ' An exportboxs value of 1 forces the letterhead and boxes whatever the setup says.
        If Val(CompSetup0.printLhead0) = 1 Or exportboxs = 1 Then
            PrintLetterhead(e)
        End If

        If Val(CompSetup0.printBox0) = 1 Or exportboxs = 1 Then
            PrintcutformBoxs(e, ivname)
        Else
            ' With no boxes, a two-address layout still gets a divider line at y 256 between the
            ' two address areas.
            If Val(CompSetup0.TwoAddress0) = 1 Then
                PDrawWidth = 0.8
                If Val(CompSetup0.blueBox0) = 1 Then
                    PForeColor = Color.RoyalBlue
                End If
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

        InvoiceStatus(ivname)

        ' Centres Rub in a 250-wide band that starts at the logo's x; e.g. a text width of 90
        ' gives an offset of (250 - 90) / 2 = 80.
        tm = TextWidth(e, Rub)
        PrintText(e, Rub, Val(HEAD0(1).width0) + (250 - tm) / 2, CInt(Val(HEAD0(1).height0)) + 5, True)  'JUST UNDER LOGO



        ' Q is passed in as the body's bottom limit; a value of 0 after the call is treated as the
        ' body running onto another page.
        Q = 690
        Printinvoicebody(e, ivname, Q)


        ' The footer is left for a later page: only pageNum advances and the carry-over notice is
        ' printed.
        If Q = 0 Then  'to show page total not all on one page
            pageNum = pageNum + 1

            PFontSize = 10
            txt = "TOTAL ON NEXT PAGE"
            PrintText(e, txt, 470, 860, True)
            Exit Sub
        End If

        ' With P of 2 the method stops after the body, resetting fonts and pageNum so the next job
        ' starts clean.
        If P = 2 Then 'only 1 page
            PFontSize = 10
            PFontName = Trim(CompSetup0.PrintFont0)
            PFontBold = False
            PFontItalic = False
            pageNum = 0
            Exit Sub    'should be done
        End If

        Dim aX As Integer
        ' The question is skipped when printToT is 6; answering No jumps to 111 and leaves out
        ' every total line.
        If P > 0 And printToT <> 6 Then
            If MsgBox("Do you wish to Show " & ivname & " TOTALS?" & vbCr & vbCr, MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Question + MsgBoxStyle.MsgBoxSetForeground, "Print Delivery") = MsgBoxResult.No Then
                GoTo 111
            End If
        End If
        PFontSize = 11
        aX = 725
        txt = taxL & " Total"
        PrintText(e, txt, 625, aX, False)
        txt = Format(Val(IvTopRec0.invtaxtot0), "currency")
        PrintText(e, txt, 768, aX, False)
        aX = aX + 15

        txt = "Total With " & taxL
        PrintText(e, txt, 625, aX, False)
        txt = Format(Val(IvTopRec0.invTotal0), "currency")
        PrintText(e, txt, 768, aX, False)

        ' A second totals block runs from y 775 in 19-point steps, so the paid and outstanding
        ' lines that follow start at 832.
        aX = 775
        txt = "Ex-" & taxL & " Total"
        PrintText(e, txt, 625, aX, False)
        ' Ex-tax is derived, not stored; a total of 115 with tax of 15 prints 100.
        txt = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.invtaxtot0), "currency")
        PrintText(e, txt, 768, aX, False)
        aX = aX + 19

        txt = taxL & " Total"
        PrintText(e, txt, 625, aX, False)
        txt = Format(Val(IvTopRec0.invtaxtot0), "currency")
        PrintText(e, txt, 768, aX, False)

        aX = aX + 19
        txt = "Total With " & taxL
        PrintText(e, txt, 625, aX, False)
        txt = Format(Val(IvTopRec0.invTotal0), "currency")
        PrintText(e, txt, 768, aX, False)


        aX = aX + 19
        ' A paid record shows the full total as paid and zero outstanding; a part payment shows
        ' what was paid and the remainder.
        If Val(IvTopRec0.PartPaid0) <> 0 Or IvTopRec0.Stat0 = "P" Then
            If IvTopRec0.Stat0 = "P" Then
                txt = "Paid Amount"
                PrintText(e, txt, 625, aX, False)
                txt = Format(Val(IvTopRec0.invTotal0), "currency")
                PrintText(e, txt, 768, aX, False)
                aX = 860
                txt = "Outstanding Total "
                PrintText(e, txt, 625, aX, False)
                txt = Format(0, "currency")
                PrintText(e, txt, 768, aX, False)
            Else
                txt = "Paid Amount"
                PrintText(e, txt, 625, aX, False)
                txt = Format(Val(IvTopRec0.PartPaid0), "currency")
                PrintText(e, txt, 768, aX, False)
                aX = 860
                ' Status letters L, H, N, J and B get the "Outstanding" label. A status that is a
                ' substring of this list, including an empty one, also matches.
                If InStr("LHNJB", IvTopRec0.Stat0) > 0 Then
                    txt = "Outstanding Total "
                    PrintText(e, txt, 625, aX, False)

                Else
                    txt = ivname & " Total "
                    PrintText(e, txt, 625, aX, False)

                End If
                ' E.g. a total of 100 with 30 part-paid prints 70.
                txt = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency")
                PrintText(e, txt, 768, aX, False)
            End If
        Else
            ' This branch is reached only when PartPaid0 is 0 and the status is not P, so the
            ' printed amount equals the full total.
            aX = 860
            txt = ivname & " Total "
            PrintText(e, txt, 625, aX, False)
            txt = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency")
            PrintText(e, txt, 768, aX, False)

        End If


111:
        ' Target of the "no totals" answer as well as the normal flow.
        PFontSize = 10
        ' P of 1 prints only a goods-received and signature block, then jumps to 700, skipping the
        ' notes and payment options.
        If P = 1 Then
            txt = "GOODS RECEIVED"
            PrintText(e, txt, 18, 845, True)
            txt = "Date"
            PrintText(e, txt, 18, 862, True)

            txt = "Signature    "
            PrintText(e, txt, 180, 862, True)
            GoTo 700
        End If
        Dim aY As Integer = 775

        If CompSetup0.PrintSpare0 = "1" And Trim(IvTopRec0.spare10) <> "" Then
            Dim bX As Single = 140
            txt = Trim(AllSetup0.InvSpareName0)
            ' Centres the title in a 140-wide column from x 15; a width of 60 gives tm 40, so x
            ' 55. Text wider than 140 makes tm negative and shifts it left.
            tm = CInt((bX - TextWidth(e, txt)) / 2)

            txt = Trim(AllSetup0.InvSpareName0)
            PrintText(e, txt, 15 + tm, aY, True)  'print Spare title

            bX = 140
            txt = Trim(IvTopRec0.spare10) & RTrim(IvTopRec0.spare20)
            tm = CInt((bX - TextWidth(e, txt)) / 2)

            txt = Trim(IvTopRec0.spare10) & RTrim(IvTopRec0.spare20)
            PrintText(e, txt, 15 + tm, aY + 16, True)
        End If

        ' Unpaid records show the current balance plus the points this document will add once
        ' paid.
        If custrec0.pointYN0 = "1" Then
            PFontSize = 10
            PFontBold = True

            If IvTopRec0.Stat0 = "P" Then
                txt = "Your Available Loyalty Points = " & Trim(custrec0.pointBAL0)
                PrintText(e, txt, 18, aY - 50, True)
            Else
                txt = "Available Loyalty Points = " & Trim(custrec0.pointBAL0) & " + " & Trim(IvTopRec0.pointBAL0) & " This " & ivname & " When Paid"

                PrintText(e, txt, 18, aY - 50, True)
            End If
            PFontBold = False
        End If

        If CompSetup0.PrintCode0 = "1" And Trim(IvTopRec0.code0) <> "" Then

            Dim bX As Single = 140
            txt = Trim(AllSetup0.InvCodeName0)
            tm = CInt((bX - TextWidth(e, txt)) / 2)

            txt = Trim(AllSetup0.InvCodeName0)
            PrintText(e, txt, 160 + tm, aY, True)  'print Code Title

            bX = 140       ' print Code      
            txt = Trim(IvTopRec0.code0)
            tm = CInt((bX - TextWidth(e, txt)) / 2)

            txt = Trim(IvTopRec0.code0)
            PrintText(e, txt, 160 + tm, aY + 16, True)
        End If

        ' Payment terms appear only for statuses N, H, L and J. Terms of 6 days or fewer print
        ' "DUE NOW", except for J, which then gets no line under the heading.
        If InStr("NHLJ", IvTopRec0.Stat0) > 0 Then
            txt = "PAYMENT TERMS"
            PrintText(e, txt, 310, aY, True)

            PFontBold = True
            If Val(IvTopRec0.term0) > 6 Then
                txt = Trim(IvTopRec0.term0) & " DAYS"
                PrintText(e, txt, 340, aY + 16, True)
            ElseIf InStr("J", IvTopRec0.Stat0) = 0 Then
                txt = "DUE NOW"
                PrintText(e, txt, 335, aY + 16, True)
            End If
            PFontBold = False

        End If

        aY = 813
        PFontSize = 10
        ' A prefix that Val reads as 0, including any non-numeric prefix, gives just prefix and
        ' record number. Otherwise a date suffix is appended, built from the separator, the third
        ' and fourth characters of dateyear0, the month and the day.
        If Val(IvTopRec0.IPre0) = 0 Then
            Rub = IvTopRec0.IPre0 & Trim(IvTopRec0.recordnum0)
        Else
            Rub = IvTopRec0.IPre0 & Trim(IvTopRec0.recordnum0) & datedash0 & Mid(dateyear0, 3, 2) & datemonth0 & dateday0
        End If


        txt = ivname & " No. = " & Rub & "     Account No. = " & Trim(IvTopRec0.Actnum0)
        PrintText(e, txt, 18, aY, True)

        txt = "Account Name = " & IvTopRec0.name0
        PrintText(e, txt, 18, aY + 15, True)


        ' Both company notes share the same x range and differ only in their starting y of 1005
        ' and 1045.
        str0 = CompSetup0.invnote10
        left0 = 300
        right0 = 470
        jj = 1005
        Call TextLongprint(e, str0, left0, right0, jj, 3, 12, 0)
        str0 = CompSetup0.invnote20
        left0 = 300
        right0 = 470
        jj = 1045
        Call TextLongprint(e, str0, left0, right0, jj, 3, 12, 0)

        PFontBold = True
        aY = 846
        PFontSize = 10
        If InStr("NHLJ", IvTopRec0.Stat0) > 0 Then
            ' Builds a due-day number with 360-day years and 30-day months plus the term. E.g.
            ' year 10, month 2, term 7, day 5 gives 3600 + 60 + 7 + 5 = 3672. For md0 "M", 30 or
            ' 31 days are added depending on whether dateday0 exceeds 30, instead of the record's
            ' day.
            ttt = Val(IvTopRec0.IYear0) * 360 + Val(IvTopRec0.IMonth0) * 30 + Val(IvTopRec0.term0)
            If IvTopRec0.md0 = "M" Then
                If CInt(Val(dateday0)) > 30 Then ttt = ttt + 31 Else ttt = ttt + 30
            Else
                ttt = ttt + Val(IvTopRec0.IDay0)
            End If
            ' A remaining balance of 0.04 or less counts as settled, so no overdue or unpaid note
            ' is printed.
            If Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0) > 0.04 Then
                ' Only N changes its note when overdue. L and H print the same note either way,
                ' and J gets none. Red is used only when blueBox0 is 1.
                If todaynumber > ttt Then
                    If Val(CompSetup0.blueBox0) = 1 Then
                        PForeColor = Color.Red      ' print over due note
                    End If
                    If IvTopRec0.Stat0 = "N" Then
                        Call TextLongprint(e, CompSetup0.overDueNote0, 425, 18, aY, 2, 12, 0)
                        PForeColor = Color.Black
                    End If
                    If IvTopRec0.Stat0 = "L" Then
                        Call TextLongprint(e, CompSetup0.LaybuyNote0, 425, 18, aY, 2, 12, 0)     ' print over due note
                    End If
                    If IvTopRec0.Stat0 = "H" Then
                        Call TextLongprint(e, CompSetup0.HireNote0, 425, 18, aY, 2, 12, 0)     ' print over due note
                    End If
                    PForeColor = Color.Black

                Else
                    If IvTopRec0.Stat0 = "L" Then
                        Call TextLongprint(e, CompSetup0.LaybuyNote0, 425, 18, aY, 2, 12, 0)
                    End If
                    If IvTopRec0.Stat0 = "N" Then
                        Call TextLongprint(e, CompSetup0.notPaidNote0, 425, 18, aY, 2, 12, 0)
                    End If
                    If IvTopRec0.Stat0 = "H" Then
                        Call TextLongprint(e, CompSetup0.HireNote0, 425, 18, aY, 2, 12, 0)
                    End If
                End If
            End If
        End If

        ' These notes depend only on status, not on the balance.
        If IvTopRec0.Stat0 = "P" Then
            Call TextLongprint(e, CompSetup0.paidNote0, 425, 18, aY, 2, 12, 0)
        End If
        If IvTopRec0.Stat0 = "Q" Then
            Call TextLongprint(e, CompSetup0.QuoteNote0, 425, 18, aY, 2, 12, 0)
        End If
        If IvTopRec0.Stat0 = "E" Then
            Call TextLongprint(e, CompSetup0.EstNote0, 425, 18, aY, 2, 12, 0)
        End If
        If IvTopRec0.Stat0 = "B" Then
            Call TextLongprint(e, "Please Wait For Invoice Before Payment", 425, 18, aY, 2, 12, 0)
        End If
        PFontBold = False

        ' Payment options print for account statuses and statements, and for quotes and estimates
        ' only when PayOptOnQuote0 is 1.
        If InStr("NHLJS", IvTopRec0.Stat0) > 0 Or (CompSetup0.PayOptOnQuote0 = "1" And InStr("QE", IvTopRec0.Stat0) > 0) Then  'any of these are set then print pay typs

            ' HEAD0 entries 13 to 16 act as on/off flags for the four payment slots, each pairing
            ' an image with payment text index 9 to 12.
            If Trim(HEAD0(13).boldtype0) = "1" Then
                PrintImage(e, payImage1, 30, 895, 50, 40)
                PrintPaymenttext(e, 9, 30, 895)
            End If
            Dim Sig As Integer = Val(CompSetup0.Sign40)     ' print Signature in Payment Types
            Dim sigImage As Bitmap = Nothing
            ' Statements never use a captured signature.
            If IvTopRec0.Stat0 = "S" Then Sig = 0     'if statement dont use sig
            If Sig = 1 Then
                ' The signature file is looked up by the first four characters of crdate0, then
                ' Pre plus a four-digit invoice number; e.g. InvNumber 42 gives "0042.gif". A
                ' missing file drops back to no signature.
                Fileimage = NetPath & Mid(IvTopRec0.crdate0, 1, 4) & "\" & Pre & Format(InvNumber, "0000") & ".gif"
                If IO.File.Exists(Fileimage) Then
                    sigImage = New Bitmap(Fileimage)
                Else
                    Sig = 0
                End If
            End If
            ' The second payment slot gives way to the signature. When the slot's flag is off, the
            ' "Signature " label still prints, with an image only if one was found.
            If Trim(HEAD0(14).boldtype0) = "1" And Sig = 0 Then
                PrintImage(e, payImage2, 30, 945, 50, 40)
                PrintPaymenttext(e, 10, 30, 945)
            Else
                ' Sig stays 1 only when the file existed, so sigImage is set here. It is disposed
                ' right after drawing to release the file.
                If Sig = 1 Then PrintImage(e, sigImage, 90, 940, 200, 50) : sigImage.Dispose()

                PFontBold = True
                txt = "Signature "
                PrintText(e, txt, 20, 955, True)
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

        End If  'end of any of these are set then print pay typs

700:
        ' Also reached by the jump from the P = 1 branch, so the address block prints on every
        ' path that gets this far.
        PFontSize = 12
        PFontName = Trim(CompSetup0.PrintFont0)
        PFontBold = False
        PFontItalic = False

        aY = 1000
        txt = "To:"
        PrintText(e, txt, 65, aY, True)
        aY = aY + 18
        txt = Trim(HEAD0(1).textdata0)
        PrintText(e, txt, 100, aY, True)
        aY = aY + 18
        txt = Trim(HEAD0(2).textdata0)
        PrintText(e, txt, 100, aY, True)
        aY = aY + 18
        txt = Trim(HEAD0(3).textdata0)
        PrintText(e, txt, 100, aY, True)
        ' Cleared because the whole document ended on this page.
        pageNum = 0  'send to zero when all invoice on one page

    End Sub

    ''' <summary>
    ''' Draws the empty ruled frame for the small form: account box, one or two address boxes, a
    ''' totals grid, the item area with column lines and a footer grid. Colour stays RoyalBlue for
    ''' every line when blueBox0 is 1, until it is reset to black at the end.
    ''' </summary>
    Public Sub PrintsmallformBoxs(ByVal e As Object, ByVal ivname As String)

        If Val(CompSetup0.blueBox0) = 1 Then
            PForeColor = Color.RoyalBlue
        End If

        PDrawWidth = 0.8
        PrintRectangle(e, Val(HEAD0(1).width0), Val(HEAD0(1).height0), 255, 34, 0, 5)    'name Account 
        Dim aa As String
        ' Statements always get the single address box, even when two addresses are configured.
        ' The marks at x -4 flag the address rows in the left margin.
        If Val(CompSetup0.TwoAddress0) = 1 And ivname <> "Statement" Then
            PrintRectangle(e, 15, 184, 460, 74, 0, 5)            'billing inv statement address
            PrintRectangle(e, 15, 260, 460, 74, 0, 5)    'delivery       
            PFontName = Trim(CompSetup0.PrintFont0)
            PFontSize = 8
            aa = "2>"
            PrintText(e, aa, -4, 405, True)
            aa = "2>"
            PrintText(e, aa, -4, 780, True)
            aa = "1>"
            PrintText(e, aa, -4, 329, True)
            aa = "1>"
            PrintText(e, aa, -4, 755, True)
        Else
            PrintRectangle(e, 15, 225, 455, 100, 0, 5)
            PFontName = Trim(CompSetup0.PrintFont0)
            PFontSize = 10
            aa = ">"
            PrintText(e, aa, -4, 370, True)
            aa = ">"
            PrintText(e, aa, -4, 780, True)
        End If

        ' The totals grid is 285 by 150 with rows every 25 points and one divider at x 630.
        PrintRectangle(e, 485, 200, 285, 150, 0, 0)    'total & note
        PDrawWidth = 0.4
        PrintLine(e, 485, 225, 770, 225)
        PrintLine(e, 485, 250, 770, 250)
        PrintLine(e, 485, 275, 770, 275)
        PrintLine(e, 485, 300, 770, 300)
        PrintLine(e, 485, 325, 770, 325)
        PrintLine(e, 630, 200, 630, 350)


        PDrawWidth = 0.8
        PrintRectangle(e, 15, 367, 755, 333, 0, 0)      'box container

        PDrawWidth = 0.4
        ' Item lines run from y 380 to 700, the bottom of the 333-high container that starts at
        ' 367. The quantity line moves with QutAjust, so it needs PrintcutformData's setting
        ' first.
        If CompSetup0.noPrintQty0 <> "1" Then
            PrintLine(e, 75 - QutAjust, 380, 75 - QutAjust, 700)  'qty margin
        End If
        PrintLine(e, 550, 380, 550, 700)
        PrintLine(e, 630, 380, 630, 700)
        PrintLine(e, 675, 380, 675, 700)

        PDrawWidth = 0.8
        PrintRectangle(e, 15, 700, 755, 110, 0, 0)      'box 
        PrintLine(e, 460, 700, 460, 810)  'vertrical
        PDrawWidth = 0.4
        PrintLine(e, 15, 740, 460, 740)
        PrintLine(e, 163, 700, 163, 740)
        PrintLine(e, 311, 700, 311, 740)
        PrintLine(e, 460, 785, 770, 785)
        PrintLine(e, 630, 700, 630, 810)  'vertrical

        PDrawWidth = 0.8
        ' The heading bar starts at 357, overlapping the top of the item container by 11 points.
        PrintRectangle(e, 20, 357, 742, 21, 0, 4)    ' item heading        

        PDrawWidth = 0.5
        PFontSize = 5
        aa = "Software Copyright garronex.com.au"
        PrintText(e, aa, 15, 1095, True)
        ' Restores the default size and colour so the text drawn next is not 5-point or blue.
        PFontSize = 10  'back to default
        PFontName = Trim(CompSetup0.PrintFont0)
        PForeColor = Color.Black
    End Sub

End Class
