' Lays out the client address area and the ruled frame of an invoice page on a print target passed
' in as e. PrintSTDformBoxs draws the frame, and print2address or print1address fills the address
' area inside it: two boxes at y 184 and 260, or one box at y 225. The choice between them comes
' from TwoAddress0 and the invoice name. All three routines change the shared PFont*, PForeColor
' and PDrawWidth settings and leave new values behind. The address routines also return their last
' layout position through the ByRef T and L.
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prints an "Invoice TO" block at y 184 and a "Deliver TO" block at y 260, then an email line
    ''' and a phone row. T ends at 342, and L ends at the x of the last phone slot.
    ''' </summary>
    Private Sub print2address(ByVal e As Object, ByRef T As Integer, ByRef L As Integer)
        Dim line As String
        Dim p As Integer
        L = 5 : T = 180 : PFontSize = 9 : PFontName = Trim(CompSetup0.PrintFont0) : PFontBold = False : PFontItalic = False
        ' T becomes 185 for the label, then drops to 184 so the 12-point name sits one unit above
        ' the 9-point label. Each later line moves down 14.
        T = T + 5 : line = " Invoice TO: " : PrintText(e, line, 15, T, True)
        T = T - 1
        ' A LinkedActnum0 above 1 means the invoice block prints from CHECKcust0 after loadone is
        ' called with that number. A value of 0 or 1, or any non-numeric text, prints the
        ' invoice's own record.
        If Val(IvTopRec0.LinkedActnum0) > 1 Then
            p = Val(IvTopRec0.LinkedActnum0)
            loadone("Anamedata.bw3", 0, p, 9, custln) : PFontSize = 12
            If Trim(CHECKcust0.first0) = "" Then
                line = Trim(CHECKcust0.name0) : PrintText(e, line, 100, T, True) : Else
                line = Trim(CHECKcust0.first0) & "  " & Trim(CHECKcust0.name0)
                PrintText(e, line, 100, T, True)
            End If
            If Trim(CHECKcust0.contact0) <> "" Then T = T + 14 : line = Trim(CHECKcust0.contact0) : PrintText(e, line, 100, T, True)
            T = T + 14
            ' An add2Tag0 of 0 selects add0/city0/post0. Any other value selects the D fields.
            If Val(CHECKcust0.add2Tag0) = 0 Then
                line = Trim(CHECKcust0.add0) : PrintText(e, line, 100, T, True) : T = T + 14
                ' A city wider than 300 puts the postcode on its own line at x 350 and adds 14 to
                ' T. Otherwise the city and postcode share one line, joined by two spaces, and T
                ' does not move.
                line = Trim(CHECKcust0.city0) : If TextWidth(e, line) > 300 Then
                    line = Trim(CHECKcust0.city0) : PrintText(e, line, 100, T, True) : T = T + 14
                    line = Trim(CHECKcust0.post0) : PrintText(e, line, 350, T, True) : Else
                    line = Trim(CHECKcust0.city0) & "  " & Trim(CHECKcust0.post0)
                    PrintText(e, line, 100, T, True)
                End If
            Else
                line = Trim(CHECKcust0.Dadd0) : PrintText(e, line, 100, T, True) : T = T + 14
                line = Trim(CHECKcust0.Dcity0) : If TextWidth(e, line) > 300 Then
                    line = Trim(CHECKcust0.Dcity0) : PrintText(e, line, 100, T, True) : T = T + 14
                    line = Trim(CHECKcust0.Dpost0) : PrintText(e, line, 350, T, True) : Else
                    line = Trim(CHECKcust0.Dcity0) & "  " & Trim(CHECKcust0.Dpost0)
                    PrintText(e, line, 100, T, True)
                End If
            End If
        Else
            PFontSize = 12
            If Trim(IvTopRec0.first0) = "" Then
                line = Trim(IvTopRec0.name0) : PrintText(e, line, 100, T, True) : Else
                line = Trim(IvTopRec0.first0) & "  " & Trim(IvTopRec0.name0)
                PrintText(e, line, 100, T, True)
            End If
            If Trim(IvTopRec0.contact0) <> "" Then T = T + 14 : line = Trim(IvTopRec0.contact0) : PrintText(e, line, 100, T, True)
            T = T + 14
            If Val(IvTopRec0.add2tag0) = 0 Then
                line = Trim(IvTopRec0.add0) : PrintText(e, line, 100, T, True) : T = T + 14
                line = Trim(IvTopRec0.city0) : If TextWidth(e, line) > 300 Then
                    line = Trim(IvTopRec0.city0) : PrintText(e, line, 100, T, True) : T = T + 14
                    line = Trim(IvTopRec0.post0) : PrintText(e, line, 350, T, True) : Else
                    line = Trim(IvTopRec0.city0) & "  " & Trim(IvTopRec0.post0)
                    PrintText(e, line, 100, T, True)
                End If
            Else
                line = Trim(IvTopRec0.Dadd0) : PrintText(e, line, 100, T, True) : T = T + 14
                line = Trim(IvTopRec0.Dcity0) : If TextWidth(e, line) > 300 Then
                    line = Trim(IvTopRec0.Dcity0) : PrintText(e, line, 100, T, True) : T = T + 14
                    line = Trim(IvTopRec0.Dpost0) : PrintText(e, line, 350, T, True) : Else
                    line = Trim(IvTopRec0.Dcity0) & "  " & Trim(IvTopRec0.Dpost0)
                    PrintText(e, line, 100, T, True)
                End If
            End If
        End If
        ' Worked trace for this block: T is 250, plus 11 is 261 for the label, and 260 for the
        ' name. With a contact line, the street prints at 288 and the city at 302.
        L = 5 : T = 250 : PFontSize = 9 : PFontName = Trim(CompSetup0.PrintFont0) : PFontBold = False : PFontItalic = False
        T = T + 11
        line = " Deliver TO: " : PrintText(e, line, 15, T, True) : T = T - 1 : PFontSize = 12
        If Trim(IvTopRec0.first0) = "" Then
            line = Trim(IvTopRec0.name0) : PrintText(e, line, 100, T, True) : Else
            line = Trim(IvTopRec0.first0) & "  " & Trim(IvTopRec0.name0)
            PrintText(e, line, 100, T, True)
        End If
        If Trim(IvTopRec0.contact0) <> "" Then T = T + 14 : line = Trim(IvTopRec0.contact0) : PrintText(e, line, 100, T, True)
        T = T + 14
        ' The field choice is the reverse of the invoice block. An add2tag0 of 0 prints the D
        ' fields here, and any other value prints add0/city0/post0.
        If Val(IvTopRec0.add2tag0) = 0 Then
            line = Trim(IvTopRec0.Dadd0) : PrintText(e, line, 100, T, True) : T = T + 14
            line = Trim(IvTopRec0.Dcity0) : If TextWidth(e, line) > 300 Then
                line = Trim(IvTopRec0.Dcity0) : PrintText(e, line, 100, T, True) : T = T + 14
                line = Trim(IvTopRec0.Dpost0) : PrintText(e, line, 350, T, True) : Else
                line = Trim(IvTopRec0.Dcity0) & "  " & Trim(IvTopRec0.Dpost0)
                PrintText(e, line, 100, T, True)
            End If
        Else
            line = Trim(IvTopRec0.add0) : PrintText(e, line, 100, T, True) : T = T + 14
            line = Trim(IvTopRec0.city0) : If TextWidth(e, line) > 300 Then
                line = Trim(IvTopRec0.city0) : PrintText(e, line, 100, T, True) : T = T + 14
                line = Trim(IvTopRec0.post0) : PrintText(e, line, 350, T, True) : Else
                line = Trim(IvTopRec0.city0) & "  " & Trim(IvTopRec0.post0)
                PrintText(e, line, 100, T, True)
            End If
        End If
        ' The email is printed in lower case, 18 below the last address line. It is skipped when
        ' it is blank or when noEmailPr0 is non-zero.
        PFontSize = 9 : T = T + 18 : If Trim(IvTopRec0.emailIv0) <> "" AndAlso Val(CompSetup0.noEmailPr0) = 0 Then
            line = LCase(Trim(IvTopRec0.emailIv0)) & "" : PrintText(e, line, 100, T, True)
        End If
        ' Phone, fax and mobile share one row. Each field that is present advances L for the next
        ' one. For example, with a phone and a mobile but no fax, the phone prints at 31 and the
        ' mobile at 205. With no phone, the fax starts at 25.
        T = 342 : L = 25 : PFontSize = 10
        If Trim(IvTopRec0.ph0) <> "" Then
            line = "Client Ph " & Trim(IvTopRec0.ph0) : PrintText(e, line, L + 6, T, True) : L = L + 180
        End If
        If Trim(IvTopRec0.fax0) <> "" Then
            line = "Fax " & Trim(IvTopRec0.fax0) : PrintText(e, line, L, T, True)
            L = L + 150
        End If
        If Trim(IvTopRec0.MOB0) <> "" Then
            line = "Mob " & Trim(IvTopRec0.MOB0) : PrintText(e, line, L, T, True)
        End If
        ' The font size is left at 11 for whatever the caller prints next.
        PFontSize = 11
    End Sub

    ''' <summary>
    ''' Prints a single "To:" block with 18-unit line spacing. The block starts at y 230, inside the
    ''' 225 box drawn by PrintSTDformBoxs, and ends with the same email and phone row at y 339.
    ''' </summary>
    Private Sub print1address(ByVal e As Object, ByRef T As Integer, ByRef L As Integer)
        Dim line As String
        L = 5 : T = 225 : PFontSize = 12 : PFontName = Trim(CompSetup0.PrintFont0) : PFontBold = False : PFontItalic = False
        ' The label at x 65 and the name at x 100 share the line at y 230.
        T = T + 5 : line = "To: " : PrintText(e, line, 65, T, True)
        If Trim(IvTopRec0.first0) = "" Then
            line = Trim(IvTopRec0.name0) : PrintText(e, line, 100, T, True) : Else
            line = Trim(IvTopRec0.first0) & "  " & Trim(IvTopRec0.name0)
            PrintText(e, line, 100, T, True)
        End If
        ' A Dadd0 whose first stored character is "*" adds an extra line under the name, with the
        ' star and surrounding spaces removed. A leading space before the star prevents the match,
        ' because this test reads the untrimmed field.
        If Mid(IvTopRec0.Dadd0, 1, 1) = "*" Then
            T = T + 18 : line = Trim(Mid(Trim(IvTopRec0.Dadd0) & "   ", 2))
            PrintText(e, line, 100, T, True)
            If Trim(IvTopRec0.contact0) <> "" Then T = T + 18 : line = Trim(IvTopRec0.contact0) : PrintText(e, line, 100, T, True)
        Else
            If Trim(IvTopRec0.contact0) <> "" Then T = T + 18 : line = Trim(IvTopRec0.contact0) : PrintText(e, line, 100, T, True)
        End If
        T = T + 18
        ' As in the invoice block of print2address, an add2tag0 of 0 selects the main address and
        ' any other value selects the D fields.
        If Val(IvTopRec0.add2tag0) = 0 Then
            line = Trim(IvTopRec0.add0) : PrintText(e, line, 100, T, True) : T = T + 18
            line = Trim(IvTopRec0.city0) : If TextWidth(e, line) > 300 Then
                line = Trim(IvTopRec0.city0) : PrintText(e, line, 100, T, True) : T = T + 18
                line = Trim(IvTopRec0.post0) : PrintText(e, line, 350, T, True) : Else
                line = Trim(IvTopRec0.city0) & "  " & Trim(IvTopRec0.post0)
                PrintText(e, line, 100, T, True)
            End If
        Else
            line = Trim(IvTopRec0.Dadd0) : PrintText(e, line, 100, T, True) : T = T + 18
            line = Trim(IvTopRec0.Dcity0) : If TextWidth(e, line) > 300 Then
                line = Trim(IvTopRec0.Dcity0) : PrintText(e, line, 100, T, True) : T = T + 18
                line = Trim(IvTopRec0.Dpost0) : PrintText(e, line, 350, T, True) : Else
                line = Trim(IvTopRec0.Dcity0) & "  " & Trim(IvTopRec0.Dpost0)
                PrintText(e, line, 100, T, True)
            End If
        End If
        ' The email line sits 24 below the address, a wider gap than the 18 in print2address.
        PFontSize = 9 : T = T + 24 : If Trim(IvTopRec0.emailIv0) <> "" AndAlso Val(CompSetup0.noEmailPr0) = 0 Then
            line = LCase(Trim(IvTopRec0.emailIv0)) & "" : PrintText(e, line, 100, T, True)
        End If
        T = 339 : L = 25 : PFontSize = 10
        If Trim(IvTopRec0.ph0) <> "" Then
            line = "Client Ph " & Trim(IvTopRec0.ph0) : PrintText(e, line, L + 6, T, True) : L = L + 180
        End If
        If Trim(IvTopRec0.fax0) <> "" Then
            line = "Fax " & Trim(IvTopRec0.fax0) : PrintText(e, line, L, T, True)
            L = L + 150
        End If
        If Trim(IvTopRec0.MOB0) <> "" Then
            line = "Mob " & Trim(IvTopRec0.MOB0) : PrintText(e, line, L, T, True)
        End If
        PFontSize = 11
    End Sub

    ''' <summary>
    ''' Draws the fixed frame of a standard invoice page: header, address, summary grid, item
    ''' columns, totals, notes and footer. Its address boxes line up with the y positions used by
    ''' print1address and print2address.
    ''' </summary>
    Sub PrintSTDformBoxs(ByVal e As Object, ByVal ivname As String)
        'form invoice page
        If Val(CompSetup0.blueBox0) = 1 Then PForeColor = Color.RoyalBlue
        PDrawWidth = 0.8
        ' HEAD0(1).width0 and height0 supply the position of the header box, not its size. The
        ' size is fixed at 255 by 34.
        PrintRectangle(e, Val(HEAD0(1).width0), Val(HEAD0(1).height0), 255, 34, 0, 5)
        'address boxs
        If Val(CompSetup0.TwoAddress0) = 1 And ivname <> "Statement" Then
            PrintRectangle(e, 15, 184, 460, 74, 0, 5)
            PrintRectangle(e, 15, 260, 460, 74, 0, 5) : PFontName = Trim(CompSetup0.PrintFont0) : PFontSize = 8
            ' The small "2>" and "1>" marks at x -4 sit just inside the left edge of the page.
            PrintText(e, "2>", -4, 405, True) : PrintText(e, "2>", -4, 780, True)
            PrintText(e, "1>", -4, 329, True) : PrintText(e, "1>", -4, 755, True)
        Else
            PrintRectangle(e, 15, 225, 455, 100, 0, 5) : PFontName = Trim(CompSetup0.PrintFont0) : PFontSize = 10
            PrintText(e, ">", -4, 370, True) : PrintText(e, ">", -4, 780, True)
        End If
        ' The summary box spans y 200 to 350. Lines every 25 units split it into six rows, and the
        ' line at x 630 splits them into label and value columns.
        PrintRectangle(e, 485, 200, 285, 150, 0, 0)
        PDrawWidth = 0.4
        PrintLine(e, 485, 225, 770, 225)
        PrintLine(e, 485, 250, 770, 250)
        PrintLine(e, 485, 275, 770, 275)
        PrintLine(e, 485, 300, 770, 300)
        PrintLine(e, 485, 325, 770, 325)
        PrintLine(e, 630, 200, 630, 350)
        PDrawWidth = 0.8
        ' Ends at y 845, the top edge of the totals box drawn below.
        PrintRectangle(e, 15, 367, 755, 478, 0, 0) 'large box
        PDrawWidth = 0.4
        ' The quantity column line moves left by QutAjust. It is omitted only when noPrintQty0 is
        ' exactly "1".
        If CompSetup0.noPrintQty0 <> "1" Then PrintLine(e, 75 - QutAjust, 380, 75 - QutAjust, 845)  'qty vert line
        PrintLine(e, 550, 380, 550, 845) : PrintLine(e, 630, 380, 630, 845) : PrintLine(e, 675, 380, 675, 845)
        PDrawWidth = 0.8
        ' The 21-high strip at y 357 to 378 holds the column headings. The column lines start at
        ' 380, just below it.
        PrintRectangle(e, 20, 357, 742, 21, 0, 4)
        ' This box spans y 845 to 975. Lines every 26 units give five rows, divided at x 630 like
        ' the summary grid.
        PrintRectangle(e, 460, 845, 310, 130, 0, 0)
        PDrawWidth = 0.4
        PrintLine(e, 460, 871, 770, 871) 'notes box
        PrintLine(e, 460, 897, 770, 897)
        PrintLine(e, 460, 923, 770, 923)
        PrintLine(e, 460, 949, 770, 949)
        PrintLine(e, 630, 845, 630, 975)
        PDrawWidth = 0.8
        ' The line at 895 cuts a 40-high strip off the top of this box, and the lines at x 158 and
        ' 301 split that strip into three cells.
        PrintRectangle(e, 15, 855, 430, 117, 0, 5)
        PDrawWidth = 0.4
        PrintLine(e, 15, 895, 445, 895)
        PrintLine(e, 158, 855, 158, 895)
        PrintLine(e, 301, 855, 301, 895)
        PDrawWidth = 0.5
        PFontSize = 5
        ' A 5-point footer near the bottom of the page.
        PrintText(e, "Software Copyright garronex.com.au", 0, 1095, True)
        PFontSize = 10
        PFontName = Trim(CompSetup0.PrintFont0)
        ' The colour is reset to black so that later text is not drawn in the blue used for the
        ' frame. The font size is left at 8 after the brief change to 10.
        PForeColor = Color.Black
        PFontSize = 8
    End Sub

End Class
