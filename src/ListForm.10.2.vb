' Draws the fixed frame and customer address area of a classic-style invoice page through the
' PrintText, PrintRectangle and PrintLine helpers. Drawing is driven by shared print-state fields
' (PFontSize, PFontName, PFontBold, PFontItalic, PForeColor, PDrawWidth), which each step sets
' before it draws. PrintSTDformBoxs outlines the boxes: two stacked address boxes when
' CompSetup0.TwoAddress0 is 1 and the document is not a Statement, otherwise one larger box.
' print2address and print1address fill those two layouts, and their starting heights (185 and 261,
' or 230) sit just inside the boxes drawn at 184, 260 and 225. Both address subs take T and L by
' reference and overwrite them with absolute positions, so callers get back the phone-row height
' and column rather than their own values.
Partial Public Class listForm
    Inherits System.Windows.Forms.Form
    'Sub to print the  second style address area NEW blueBox types
    Private Sub print2address(ByVal e As Object, ByRef T As Integer, ByRef L As Integer)
        Dim A As String
        ' Incoming T and L are ignored: the Invoice TO block always starts from T 180, so its
        ' label lands at 185, just inside the upper box drawn at y 184.
        L = 5
        T = 180
        PFontSize = 9
        PFontName = Trim(CompSetup0.PrintFont0)
        PFontBold = False
        PFontItalic = False
        '-----------------------------------------------------------------
        T = T + 5
        A = " Invoice TO: "
        PrintText(e, A, 15, T, True)
        ' The name line starts one unit above the label's T, at 184 here.
        T = T - 1
        ' A linked account number above 1 takes the invoice address from CHECKcust0, after calling
        ' loadone with that number. A value of 0 or 1, or a non-numeric value that Val reads as 0,
        ' uses the invoice's own IvTopRec0 fields.
        If Val(IvTopRec0.LinkedActnum0) > 1 Then
            loadone("Anamedata.bw3", 0, Val(IvTopRec0.LinkedActnum0), 9, custln)
            PFontSize = 12
            ' The name line is the first name joined to the surname field by two spaces, or the
            ' surname alone when no first name is set.
            If Trim(CHECKcust0.first0) = "" Then
                A = Trim(CHECKcust0.Name0)
                PrintText(e, A, 100, T, True)
            Else
                A = Trim(CHECKcust0.first0) & "  " & Trim(CHECKcust0.Name0)
                PrintText(e, A, 100, T, True)
            End If
            ' The contact line is optional, and T only advances by 14 when one is printed, so the
            ' later lines move up when it is absent.
            If Trim(CHECKcust0.contact0) <> "" Then
                T = T + 14
                A = Trim(CHECKcust0.contact0)
                PrintText(e, A, 100, T, True)
            End If
            T = T + 14
            ' An add2Tag0 of 0 prints the add0/city0/post0 set; any other value prints the
            ' D-prefixed set instead.
            If Val(CHECKcust0.add2Tag0) = 0 Then
                A = Trim(CHECKcust0.add0)
                PrintText(e, A, 100, T, True)
                T = T + 14
                A = Trim(CHECKcust0.city0)
                ' A city wider than 300 units gets its own line, and the postcode drops to the
                ' next line at x 350. Otherwise city and postcode share one line, separated by two
                ' spaces. Example: with no contact, the city prints at T 212, so a 320-wide city
                ' puts the postcode at T 226.
                If TextWidth(e, A) > 300 Then
                    A = Trim(CHECKcust0.city0)
                    PrintText(e, A, 100, T, True)
                    T = T + 14
                    A = Trim(CHECKcust0.post0)
                    PrintText(e, A, 350, T, True)
                Else
                    A = Trim(CHECKcust0.city0) & "  " & Trim(CHECKcust0.post0)
                    PrintText(e, A, 100, T, True)
                End If
            Else
                A = Trim(CHECKcust0.Dadd0)
                PrintText(e, A, 100, T, True)
                T = T + 14
                A = Trim(CHECKcust0.Dcity0)
                If TextWidth(e, A) > 300 Then
                    A = Trim(CHECKcust0.Dcity0)
                    PrintText(e, A, 100, T, True)
                    T = T + 14
                    A = Trim(CHECKcust0.Dpost0)
                    PrintText(e, A, 350, T, True)
                Else
                    A = Trim(CHECKcust0.Dcity0) & "  " & Trim(CHECKcust0.Dpost0)
                    PrintText(e, A, 100, T, True)
                End If
            End If
        Else
            PFontSize = 12
            If Trim(IvTopRec0.first0) = "" Then
                A = Trim(IvTopRec0.name0)
                PrintText(e, A, 100, T, True)
            Else
                A = Trim(IvTopRec0.first0) & "  " & Trim(IvTopRec0.name0)
                PrintText(e, A, 100, T, True)
            End If
            If Trim(IvTopRec0.contact0) <> "" Then
                T = T + 14
                A = Trim(IvTopRec0.contact0)
                PrintText(e, A, 100, T, True)
            End If
            T = T + 14
            If Val(IvTopRec0.add2tag0) = 0 Then
                A = Trim(IvTopRec0.add0)
                PrintText(e, A, 100, T, True)
                T = T + 14
                A = Trim(IvTopRec0.city0)
                If TextWidth(e, A) > 300 Then
                    A = Trim(IvTopRec0.city0)
                    PrintText(e, A, 100, T, True)
                    T = T + 14
                    A = Trim(IvTopRec0.post0)
                    PrintText(e, A, 350, T, True)
                Else
                    A = Trim(IvTopRec0.city0) & "  " & Trim(IvTopRec0.post0)
                    PrintText(e, A, 100, T, True)
                End If
            Else
                A = Trim(IvTopRec0.Dadd0)
                PrintText(e, A, 100, T, True)
                T = T + 14
                A = Trim(IvTopRec0.Dcity0)
                If TextWidth(e, A) > 300 Then
                    A = Trim(IvTopRec0.Dcity0)
                    PrintText(e, A, 100, T, True)
                    T = T + 14
                    A = Trim(IvTopRec0.Dpost0)
                    PrintText(e, A, 350, T, True)
                Else
                    A = Trim(IvTopRec0.Dcity0) & "  " & Trim(IvTopRec0.Dpost0)
                    PrintText(e, A, 100, T, True)
                End If
            End If
        End If
        L = 5
        ' The Deliver TO block restarts at a fixed T of 250, however many invoice lines were
        ' printed. The longest invoice block, with a contact and a split postcode, ends at T 240.
        T = 250
        PFontSize = 9
        PFontName = Trim(CompSetup0.PrintFont0)
        PFontBold = False
        PFontItalic = False
        '-----------------------------------------------------------------
        T = T + 11
        A = " Deliver TO: "
        PrintText(e, A, 15, T, True)
        T = T - 1
        PFontSize = 12
        ' Delivery lines always come from IvTopRec0, even when the invoice block used the linked
        ' account.
        If Trim(IvTopRec0.first0) = "" Then
            A = Trim(IvTopRec0.name0)
            PrintText(e, A, 100, T, True)
        Else
            A = Trim(IvTopRec0.first0) & "  " & Trim(IvTopRec0.name0)
            PrintText(e, A, 100, T, True)
        End If
        If Trim(IvTopRec0.contact0) <> "" Then
            T = T + 14
            A = Trim(IvTopRec0.contact0)
            PrintText(e, A, 100, T, True)
        End If
        T = T + 14
        ' The address choice here is the reverse of the invoice block: an add2tag0 of 0 prints the
        ' D-prefixed fields, and any other value prints add0/city0/post0.
        If Val(IvTopRec0.add2tag0) = 0 Then
            A = Trim(IvTopRec0.Dadd0)
            PrintText(e, A, 100, T, True)
            T = T + 14
            A = Trim(IvTopRec0.Dcity0)
            If TextWidth(e, A) > 300 Then
                A = Trim(IvTopRec0.Dcity0)
                PrintText(e, A, 100, T, True)
                T = T + 14
                A = Trim(IvTopRec0.Dpost0)
                PrintText(e, A, 350, T, True)
            Else
                A = Trim(IvTopRec0.Dcity0) & "  " & Trim(IvTopRec0.Dpost0)
                PrintText(e, A, 100, T, True)
            End If
        Else
            A = Trim(IvTopRec0.add0)
            PrintText(e, A, 100, T, True)
            T = T + 14
            A = Trim(IvTopRec0.city0)
            If TextWidth(e, A) > 300 Then
                A = Trim(IvTopRec0.city0)
                PrintText(e, A, 100, T, True)
                T = T + 14
                A = Trim(IvTopRec0.post0)
                PrintText(e, A, 350, T, True)
            Else
                A = Trim(IvTopRec0.city0) & "  " & Trim(IvTopRec0.post0)
                PrintText(e, A, 100, T, True)
            End If
        End If
        PFontSize = 9
        T = T + 18
        ' The email prints only when present and when CompSetup0.noEmailPr0 reads as 0; the
        ' printed string starts with a line break.
        If Trim(IvTopRec0.emailIv0) <> "" AndAlso Val(CompSetup0.noEmailPr0) = 0 Then
            A = vbCrLf & LCase(Trim(IvTopRec0.emailIv0))
            PrintText(e, A, 100, T, True)
        End If
        ' The phone row sits at a fixed T of 342, below the lower box, which ends at 334. Each
        ' number present moves L on for the next: with phone, fax and mobile all set, they print
        ' at x 31, 205 and 355; with no phone, the fax starts at 25.
        T = 342
        L = 25
        PFontSize = 10
        If Trim(IvTopRec0.ph0) <> "" Then
            A = "Client Ph " & Trim(IvTopRec0.ph0)
            PrintText(e, A, L + 6, T, True)
            L = L + 180
        End If
        If Trim(IvTopRec0.fax0) <> "" Then
            A = "Fax " & Trim(IvTopRec0.fax0)
            PrintText(e, A, L, T, True)
            L = L + 150
        End If
        If Trim(IvTopRec0.MOB0) <> "" Then
            A = "Mob " & Trim(IvTopRec0.MOB0)
            PrintText(e, A, L, T, True)
        End If
        ' Leaves the font at 11 points for whatever prints next.
        PFontSize = 11
    End Sub
    'Sub to print the single address BLUEBOX
    Private Sub print1address(ByVal e As Object, ByRef T As Integer, ByRef L As Integer)
        Dim A As String
        L = 5
        ' The single-box layout prints the To: label at x 65 and the name at x 100 on the same
        ' line, at T 230, both in 12 point.
        T = 225
        PFontSize = 12
        PFontName = Trim(CompSetup0.PrintFont0)
        PFontBold = False
        PFontItalic = False
        '-----------------------------------------------------------------
        T = T + 5
        A = "To: "
        PrintText(e, A, 65, T, True)
        If Trim(IvTopRec0.first0) = "" Then
            A = Trim(IvTopRec0.Name0)
            PrintText(e, A, 100, T, True)
        Else
            A = Trim(IvTopRec0.first0) & "  " & Trim(IvTopRec0.Name0)
            PrintText(e, A, 100, T, True)
        End If
        '------------------------contact /dadd-----------------------
        If Mid(IvTopRec0.Dadd0, 1, 1) = "*" Then 'DADD ="*"
            T = T + 18
            A = Trim(Mid(Trim(IvTopRec0.Dadd0) & "   ", 2))
            PrintText(e, A, 100, T, True)
            If Trim(IvTopRec0.contact0) <> "" Then
                T = T + 18
                A = Trim(IvTopRec0.contact0)
                PrintText(e, A, 100, T, True)
            End If
        Else
            If Trim(IvTopRec0.contact0) <> "" Then
                T = T + 18
                A = Trim(IvTopRec0.contact0)
                PrintText(e, A, 100, T, True)
            End If
        End If
        '-----------------------old add---------------------------------
        T = T + 18
        ' Lines here step by 18 units instead of 14. An add2tag0 of 0 prints add0/city0/post0,
        ' otherwise the D-prefixed fields, where an asterisk-prefixed Dadd0 is printed as it
        ' stands.
        If Val(IvTopRec0.add2tag0) = 0 Then
            A = Trim(IvTopRec0.add0)
            PrintText(e, A, 100, T, True)
            T = T + 18
            A = Trim(IvTopRec0.city0)
            ' Uses the same 300-unit wrap rule as the two-address sub, with the postcode at x 350
            ' on the next line.
            If TextWidth(e, A) > 300 Then
                Dim b As String
                b = Trim(IvTopRec0.city0)
                PrintText(e, b, 100, T, True)
                T = T + 18
                b = Trim(IvTopRec0.post0)
                PrintText(e, b, 350, T, True)
            Else
                Dim b As String
                b = Trim(IvTopRec0.city0) & "  " & Trim(IvTopRec0.post0)
                PrintText(e, b, 100, T, True)
            End If
        Else
            A = Trim(IvTopRec0.Dadd0)
            PrintText(e, A, 100, T, True)
            T = T + 18
            A = Trim(IvTopRec0.Dcity0)
            If TextWidth(e, A) > 300 Then
                Dim b As String
                b = Trim(IvTopRec0.Dcity0)
                PrintText(e, b, 100, T, True)
                T = T + 18
                b = Trim(IvTopRec0.Dpost0)
                PrintText(e, b, 350, T, True)
            Else
                Dim b As String
                b = Trim(IvTopRec0.Dcity0) & "  " & Trim(IvTopRec0.Dpost0)
                PrintText(e, b, 100, T, True)
            End If
        End If
        '-----------------------email--note was TXdadd0,---------
        PFontSize = 9
        ' The email sits 24 units below the last address line and follows the same noEmailPr0
        ' switch.
        T = T + 24
        If Trim(IvTopRec0.emailIv0) <> "" AndAlso Val(CompSetup0.noEmailPr0) = 0 Then
            A = vbCrLf & LCase(Trim(IvTopRec0.emailIv0))
            PrintText(e, A, 100, T, True)
        End If
        ' The phone row is at a fixed T of 339, below the single box, which ends at 325. Columns
        ' step the same way as in the two-address version.
        T = 339
        L = 25
        PFontSize = 10
        If Trim(IvTopRec0.ph0) <> "" Then
            A = "Client Ph " & Trim(IvTopRec0.ph0)
            PrintText(e, A, L + 6, T, True)
            L = L + 180
        End If
        If Trim(IvTopRec0.fax0) <> "" Then
            A = "Fax " & Trim(IvTopRec0.fax0)
            PrintText(e, A, L, T, True)
            L = L + 150
        End If
        If Trim(IvTopRec0.MOB0) <> "" Then
            A = "Mob " & Trim(IvTopRec0.MOB0)
            PrintText(e, A, L, T, True)
        End If
        '--------------------reset----------------------------
        PFontSize = 11
    End Sub
    'Sub to print some of the Extra Classic style Boxs 
    Public Sub PrintSTDformBoxs(ByVal e As Object, ByVal ivname As String)
        Dim A As String
        ' A blueBox0 of 1 draws every box and line below in royal blue; the colour is set back to
        ' black at the end.
        If Val(CompSetup0.blueBox0) = 1 Then
            PForeColor = Drawing.Color.RoyalBlue
        End If
        ' The bill number box takes its position from HEAD0(1) width0 and height0, read as
        ' numbers, and has a fixed size of 255 by 34.
        PDrawWidth = 0.8
        'bill number box
        PrintRectangle(e, Val(HEAD0(1).width0), Val(HEAD0(1).height0), 255, 34, 0, 5)
        ' The two address boxes, 74 high at y 184 and 260, match print2address. A Statement always
        ' gets the single box at y 225, 100 high, which print1address fills.
        If Val(CompSetup0.TwoAddress0) = 1 And ivname <> "Statement" Then
            PrintRectangle(e, 15, 184, 460, 74, 0, 5)
            PrintRectangle(e, 15, 260, 460, 74, 0, 5)
            PFontName = Trim(CompSetup0.PrintFont0)
            PFontSize = 8
            ' Small 1> and 2> markers are printed at x -4, at fixed heights, in the two-address
            ' layout.
            A = "2>"
            PrintText(e, A, -4, 405, True)
            A = "2>"
            PrintText(e, A, -4, 780, True)
            A = "1>"
            PrintText(e, A, -4, 329, True)
            A = "1>"
            PrintText(e, A, -4, 755, True)
        Else
            PrintRectangle(e, 15, 225, 455, 100, 0, 5)
            '------------------------------------------------------ 
            'print arrow from address to d address********
            PFontName = Trim(CompSetup0.PrintFont0)
            PFontSize = 10
            ' The one-address layout prints a single > marker at heights 370 and 780.
            A = ">"
            PrintText(e, A, -4, 370, True)
            A = ">"
            PrintText(e, A, -4, 780, True)
        End If
        'info box
        PrintRectangle(e, 485, 200, 285, 150, 0, 0)
        ' The info box runs from y 200 to 350. Horizontal lines every 25 units split it into six
        ' rows, and the line at x 630 splits it into two columns.
        PDrawWidth = 0.4
        ' line(x1, y1, x2, y2)
        PrintLine(e, 485, 225, 770, 225)
        PrintLine(e, 485, 250, 770, 250)
        PrintLine(e, 485, 275, 770, 275)

        PrintLine(e, 485, 300, 770, 300)
        PrintLine(e, 485, 325, 770, 325)
        PrintLine(e, 630, 200, 630, 350)
        '----item box
        'rectangle(x,y ,wth,length,0,0)
        PDrawWidth = 0.8
        ' The item box runs from y 367 to 845, and its column rules start at 380, below the
        ' heading strip.
        PrintRectangle(e, 15, 367, 755, 478, 0, 0)
        PDrawWidth = 0.4
        ' The quantity column rule is skipped when noPrintQty0 is exactly "1"; otherwise its x is
        ' 75 minus QutAjust.
        If CompSetup0.noPrintQty0 <> "1" Then
            PrintLine(e, 75 - QutAjust, 380, 75 - QutAjust, 845)
        End If
        PrintLine(e, 550, 380, 550, 845)
        PrintLine(e, 630, 380, 630, 845)
        PrintLine(e, 675, 380, 675, 845)
        'proJcode heading box with top line
        PDrawWidth = 0.8
        ' The heading strip is 742 wide and 21 high, spanning y 357 to 378 across the top of the
        ' item box.
        PrintRectangle(e, 20, 357, 735 + 7, 21, 0, 4)
        'totalsBox
        PrintRectangle(e, 460, 845, 310, 130, 0, 0)
        ' The totals box, 310 by 130, starts at 845, where the item box ends. Lines every 26 units
        ' make five rows, and its x 630 divider lines up with the item column rule at 630.
        PDrawWidth = 0.4
        PrintLine(e, 460, 871, 770, 871)
        PrintLine(e, 460, 897, 770, 897)
        PrintLine(e, 460, 923, 770, 923)
        PrintLine(e, 460, 949, 770, 949)
        PrintLine(e, 630, 845, 630, 975)
        ' bank box
        PDrawWidth = 0.8
        ' The bank box runs from y 855 to 972. Rules at x 158 and 301 split its top 40-unit strip
        ' into three cells of about 143 units each.
        PrintRectangle(e, 15, 855, 430, 117, 0, 5)
        PDrawWidth = 0.4
        PrintLine(e, 15, 895, 445, 895)
        PrintLine(e, 158, 855, 158, 895)
        PrintLine(e, 301, 855, 301, 895)
        'software copyright
        PDrawWidth = 0.5
        ' Prints a 5-point footer line at y 1095.
        PFontSize = 5
        A = "Software Copyright garronex.example"
        PrintText(e, A, 0, 1095, True)
        PFontSize = 10
        PFontName = Trim(CompSetup0.PrintFont0)
        ' Leaves black, the company print font and 8 points as the state for later printing; the
        ' draw width stays at 0.5.
        PForeColor = Drawing.Color.Black
        PFontSize = 8
    End Sub
End Class
