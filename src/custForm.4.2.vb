' Prints customer reports onto a print page, drawing everything through the shared PrintText and
' PrintLine helpers, whose font and pen come from the PFont and PDrawWidth settings. printlist
' prints one page of the customer list and calls PrintListLine once per customer; the position J
' and the page flag pageNum survive between calls, so repeated calls carry on from where the last
' page stopped. PrintListLine lays out one customer from custtemparay0 and moves the caller's y
' position down. Printservicecust prints a single-page service sheet for one customer from
' custrec0, CustServAray0(servListnum), memo0 and notes0.
Partial Public Class custForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prints one page of the list, starting at customer J. When the page fills, J is left on the
    ''' next unprinted customer and pageNum is made greater than zero. When the list is finished,
    ''' pageNum is set back to 0 and the total is printed.
    ''' </summary>
    Sub printlist(ByVal e As Object)
        ' A J of 0 means a new printout, and customer records are numbered from 1.
        If J = 0 Then J = 1
        On Error GoTo Err1
        listForm.PrintTopBox(e, "Selected Customers", 0)

        PFontSize = 10
        PFontBold = True
        PFontItalic = True
        Dim pr, PrintLineNum As Integer
        pr = 5
        ' The header row sits at y 70. The rule under it goes at 90, and the first customer row
        ' starts at 95.
        PrintLineNum = 70
        PrintText(e, "Name", 40, PrintLineNum, True)
        PrintText(e, "Address", 250, PrintLineNum, True)
        ' Mode P chooses between two column layouts. The header must match the branch that
        ' PrintListLine takes for the same P.
        If P = 0 Then
            PrintText(e, "Contact / Email / Mobile ", 500, PrintLineNum, True)
            PrintText(e, "Numbers", 680, PrintLineNum, True)
        Else
            PrintText(e, "Contact", 480, PrintLineNum, True)
            PrintText(e, "Mobile", 585, PrintLineNum, True)
            PrintText(e, "Phone / Fax", 670, PrintLineNum, True)
        End If
        PrintLineNum = PrintLineNum + 20
        PDrawWidth = 1.5
        PrintLine(e, 30, PrintLineNum, 765, PrintLineNum)

        PDrawWidth = 1
        PFontName = "Arial"
        PFontSize = 8
        PFontBold = False
        PFontItalic = False
        PrintLineNum = PrintLineNum + 5
        PFontSize = 8
        ' With CNT = 6, only the customers selected in custlist are printed. List item J-1 matches
        ' record J, because the list counts from 0 and the records count from 1.
        If CNT = 6 Then
            While J <= custtempendi
                If custlist.Items(J - 1).Selected = True Then
                    PrintListLine(e, PrintLineNum, J)
                    ' The page break is tested after a customer has been printed, so the last
                    ' block may run past 1050. J moves forward here because the jump skips the
                    ' usual increment. Example with P<>0 and no contact lines: each block takes
                    ' 13+15+2 = 30, so 95+30*32 = 1055 is the first value past 1050, and 32
                    ' customers fit on the first page.
                    If PrintLineNum > 1050 Then
                        J = J + 1
                        pageNum = pageNum + 1
                        GoTo EndList
                    End If
                End If
                J = J + 1
            End While
        Else
            ' Prints every record from J up to custtempendi, with the same break rule. Here J has
            ' already moved forward before the test.
            While J <= custtempendi
                PrintListLine(e, PrintLineNum, J)
                J = J + 1
                If PrintLineNum > 1050 Then
                    pageNum = pageNum + 1
                    GoTo EndList
                End If
            End While
        End If
        ' Reaching this line means every customer was printed, so no further page is flagged.
        pageNum = 0
EndList:
        PDrawWidth = 0.25
        ' Draws the vertical column dividers from the header rule down to the last row. The
        ' divider at 565 only exists in the P<>0 layout.
        If P <> 0 Then
            PrintLine(e, 565, 90, 565, PrintLineNum)
        End If
        PrintLine(e, 660, 90, 660, PrintLineNum)

        ' Going back 2 lands on the divider that PrintListLine drew last, and redraws it with a
        ' heavier pen as the closing rule.
        PrintLineNum = PrintLineNum - 2
        PDrawWidth = 1
        PrintLine(e, 30, PrintLineNum, 765, PrintLineNum)
        PDrawWidth = 0.25

        ' On a continued page the total is left out. It only appears on the page that finishes the
        ' list.
        If pageNum > 0 Then
            PrintLineNum = PrintLineNum + 10
            PrintText(e, "*** MORE ON NEXT PAGE ***", 5, PrintLineNum, True)
            Exit Sub
        End If
        PrintLineNum = PrintLineNum + 10
        PFontBold = True
        ' The total counts the selected items in selection mode, or else the number of records,
        ' custtempendi.
        If CNT = 6 Then
            PrintText(e, "Total Listed =" & Str(custlist.SelectedIndices.Count), 300, PrintLineNum, False)
        Else
            PrintText(e, "Total Listed =" & Str(custtempendi), 300, PrintLineNum, False)
        End If
        PFontBold = False
        custlist.Focus()
        Exit Sub
' Any error reports the current J and clears pageNum, so no further page is flagged.
Err1:
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0
        Exit Sub
    End Sub

    ''' <summary>
    ''' Prints the block for customer AC, starting at y T. T is passed ByRef and ends 2 below the
    ''' block's separator line, ready for the next customer.
    ''' </summary>
    Private Sub PrintListLine(ByVal e As Object, ByRef T As Integer, ByVal AC As Integer)
        Dim linestr As String
        Dim i As Integer
        ' Layout for P<>0: a name row, then an address row with the customer number and fax. That
        ' is 30 units per customer when no contact lines are added.
        If P <> 0 Then
            PFontBold = True
            linestr = UCase(Trim(custtemparay0(AC).name0)) & "  " & Trim(custtemparay0(AC).first0)
            PrintText(e, linestr, 30, T, True)
            ' With prContact = 0, the single contact, mobile and phone go on the name row. With
            ' prContact = 1, they are printed from the contact list further down instead.
            If prContact = 0 Then
                linestr = Trim(custtemparay0(AC).contact0)
                PrintText(e, linestr, 560, T, False)
            End If
            PFontBold = False
            If prContact = 0 Then
                If Trim(custtemparay0(AC).MOB0) <> "" Then
                    linestr = "M " & Trim(custtemparay0(AC).MOB0)
                    PrintText(e, linestr, 655, T, False)
                End If

                If Trim(custtemparay0(AC).ph0) <> "" Then
                    linestr = "P " & Trim(custtemparay0(AC).ph0)
                    PrintText(e, linestr, 665, T, True)
                End If
            End If
            T = T + 13
            linestr = Trim(custtemparay0(AC).add0) & "  " & Trim(custtemparay0(AC).city0) & "  " & Trim(custtemparay0(AC).post0)
            PrintText(e, linestr, 90, T, True)

            ' Val followed by Format "0" prints the customer number as a whole number without
            ' leading zeros.
            linestr = "Cust. No: " & Format(Val(custtemparay0(AC).custnum0), "0")
            PrintText(e, linestr, 570, T, True)
            If Trim(custtemparay0(AC).fax0) <> "" Then
                linestr = "F " & Trim(custtemparay0(AC).fax0)
                PrintText(e, linestr, 665, T, True)
            End If
        End If


        ' Layout for P = 0: three rows (name and email, contact and phones, address and numbers),
        ' which is 43 units per customer. From 95, 95+43*23 = 1084, so the 23rd customer is the
        ' first to push T past 1050.
        If P = 0 Then
            PFontBold = True
            linestr = UCase(Trim(custtemparay0(AC).name0)) & "  " & Trim(custtemparay0(AC).first0)
            PrintText(e, linestr, 30, T, True)
            PFontBold = False
            linestr = Trim(custtemparay0(AC).email0)
            PrintText(e, linestr, 655, T, False)

            T = T + 13
            linestr = Trim(custtemparay0(AC).add0) & "  " & Trim(custtemparay0(AC).city0) & "  " & Trim(custtemparay0(AC).post0)

            ' The second row shows the delivery address only when it differs from the main
            ' address. Both strings are built with the same separators, so the comparison is fair.
            ' When they match, the row is left blank apart from the contact.
            If linestr <> Trim(custtemparay0(AC).Dadd0) & "  " & Trim(custtemparay0(AC).Dcity0) & "  " & Trim(custtemparay0(AC).Dpost0) Then
                linestr = Trim(custtemparay0(AC).Dadd0) & "  " & Trim(custtemparay0(AC).Dcity0) & "  " & Trim(custtemparay0(AC).Dpost0)
                PrintText(e, linestr, 90, T, True)
            End If

            PFontBold = True
            linestr = Trim(custtemparay0(AC).contact0)
            PrintText(e, linestr, 560, T, False)
            PFontBold = False
            If Trim(custtemparay0(AC).MOB0) <> "" Then
                linestr = "M " & Trim(custtemparay0(AC).MOB0)
                PrintText(e, linestr, 655, T, False)
            End If

            If Trim(custtemparay0(AC).ph0) <> "" Then
                linestr = "P " & Trim(custtemparay0(AC).ph0)
                PrintText(e, linestr, 665, T, True)
            End If

            T = T + 13
            linestr = Trim(custtemparay0(AC).add0) & "  " & Trim(custtemparay0(AC).city0) & "  " & Trim(custtemparay0(AC).post0)
            PrintText(e, linestr, 90, T, True)

            linestr = "Cust. No: " & Format(Val(custtemparay0(AC).custnum0), "0")
            PrintText(e, linestr, 570, T, True)
            If Trim(custtemparay0(AC).fax0) <> "" Then
                linestr = "F " & Trim(custtemparay0(AC).fax0)
                PrintText(e, linestr, 665, T, True)
            End If
        End If

        ' Contact lines are read by customer number into five slots, indexed 0 to 4.
        If prContact = 1 Then
            Dim mT As Integer = 0
            Dim SD As Integer = CInt(Val(custtemparay0(AC).custnum0))
            ' ReDim without Preserve resets all five slots to empty before the load.
            ReDim contactaray0.cLine0(4)
            loadone("ANamecont.bw1", mT, SD, 13, 750)
            Dim j As Integer = 0
            While j <= 4
                If P = 0 Then
                    ' In the P = 0 layout, the slot whose 1-based number equals contactNum0 is
                    ' skipped, because that contact is already on the second row.
                    If Val(custtemparay0(AC).contactNum0) <> j + 1 Then
                        ' A slot prints when it has a name or an email, or when its phone or
                        ' mobile text gives a nonzero number through Val. Each printed slot adds
                        ' 13 to T.
                        If Trim(contactaray0.cLine0(j).contactname0) <> "" Or Val(contactaray0.cLine0(j).cph0) <> 0 Or Trim(contactaray0.cLine0(j).cemail0) <> "" Or Val(contactaray0.cLine0(j).cMOB0) <> 0 Then
                            T = T + 13
                            PFontBold = True
                            i = j + 1
                            linestr = i.ToString & " - " & Trim(contactaray0.cLine0(j).contactname0)
                            PrintText(e, linestr, 560, T, False)
                            PFontBold = False


                            linestr = "P " & Trim(contactaray0.cLine0(j).cph0)
                            PrintText(e, linestr, 665, T, True)

                            linestr = Trim(contactaray0.cLine0(j).cemail0)
                            PrintText(e, linestr, 90, T, True)

                            linestr = "M " & Trim(contactaray0.cLine0(j).cMOB0)
                            PrintText(e, linestr, 655, T, False)
                        End If

                        ' A fax on the slot adds a further row holding the position and the fax.
                        ' This happens only in the P = 0 layout.
                        If Val(contactaray0.cLine0(j).cfax0) <> 0 Then
                            T = T + 13
                            linestr = Trim(contactaray0.cLine0(j).cposition0)
                            PrintText(e, linestr, 655, T, False)
                            linestr = "F " & Trim(contactaray0.cLine0(j).cfax0)
                            PrintText(e, linestr, 665, T, True)
                        End If

                    End If
                Else
                    ' In the P<>0 layout, every non-empty slot is printed, including the
                    ' customer's primary contact, and fax rows are not printed.
                    If Trim(contactaray0.cLine0(j).contactname0) <> "" Or Val(contactaray0.cLine0(j).cph0) <> 0 Or Trim(contactaray0.cLine0(j).cemail0) <> "" Or Val(contactaray0.cLine0(j).cMOB0) <> 0 Then
                        T = T + 13
                        PFontBold = True
                        i = j + 1
                        linestr = i.ToString & " - " & Trim(contactaray0.cLine0(j).contactname0)
                        PrintText(e, linestr, 560, T, False)
                        PFontBold = False


                        linestr = "P " & Trim(contactaray0.cLine0(j).cph0)
                        PrintText(e, linestr, 665, T, True)

                        linestr = Trim(contactaray0.cLine0(j).cemail0)
                        PrintText(e, linestr, 90, T, True)

                        linestr = "M " & Trim(contactaray0.cLine0(j).cMOB0)
                        PrintText(e, linestr, 655, T, False)
                    End If

                End If
                j = j + 1
            End While
        End If

        ' Closes the block with a thin separator 15 below the last row, then leaves 2 units of
        ' gap.
        T = T + 15
        PDrawWidth = 0.25
        PrintLine(e, 30, T, 765, T)
        T = T + 2
    End Sub

    ''' <summary>
    ''' Prints one customer's service sheet on a single page, moving down from y 30 with pg. It
    ''' always clears pageNum, so the caller never gets a continuation.
    ''' </summary>
    Sub Printservicecust(ByVal e As Object)
        On Error GoTo Err1
        Dim pr, pg As Integer
        pr = 5
        pg = 30
        PFontSize = 9
        PFontName = "Arial"
        PFontBold = True
        Dim linestr As String
        PFontItalic = True
        linestr = "Account No: " & Format(Val(custrec0.custnum0), "0")
        PrintText(e, linestr, 30, pg, True)
        PFontItalic = False

        pg = pg + 17
        PFontSize = 10
        linestr = UCase(Trim(custrec0.name0)) & "  " & Trim(custrec0.first0)
        PrintText(e, linestr, 30, pg, True)

        ' Prints the contact at the right edge (x 760), on the same row as the name.
        linestr = Trim(custrec0.contact0)
        PrintText(e, linestr, 760, pg, False)

        PFontSize = 9
        PFontBold = False

        pg = pg + 17
        linestr = Trim(custrec0.add0) & "   " & Trim(custrec0.city0) & "   " & Trim(custrec0.post0)
        PrintText(e, linestr, 30, pg, True)

        ' Each of phone, fax, mobile and ABN prints its label at 630 and its value at 665, only
        ' when the value is not blank.
        If Trim(custrec0.ph0) <> "" Then
            linestr = "Ph "
            PrintText(e, linestr, 630, pg, True)
        End If

        If Trim(custrec0.ph0) <> "" Then
            linestr = Trim(custrec0.ph0)
            PrintText(e, linestr, 665, pg, True)
        End If

        pg = pg + 15
        linestr = Trim(custrec0.add0) & "  " & Trim(custrec0.city0) & "  " & Trim(custrec0.post0)


        ' The comparison string uses the same two-space joins as linestr, while the printed
        ' delivery address uses three spaces to match the main address row above.
        If linestr <> Trim(custrec0.Dadd0) & "  " & Trim(custrec0.Dcity0) & "  " & Trim(custrec0.Dpost0) Then
            linestr = Trim(custrec0.Dadd0) & "   " & Trim(custrec0.Dcity0) & "   " & Trim(custrec0.Dpost0)
            PrintText(e, linestr, 30, pg, True)
        End If


        If Trim(custrec0.fax0) <> "" Then
            linestr = "Fax "
            PrintText(e, linestr, 630, pg, True)
        End If

        If Trim(custrec0.fax0) <> "" Then
            linestr = Trim(custrec0.fax0)
            PrintText(e, linestr, 665, pg, True)
        End If

        pg = pg + 15
        If Trim(custrec0.MOB0) <> "" Then
            linestr = "Mob "
            PrintText(e, linestr, 630, pg, True)
        End If

        If Trim(custrec0.MOB0) <> "" Then
            linestr = Trim(custrec0.MOB0)
            PrintText(e, linestr, 665, pg, True)
        End If

        linestr = Trim(custrec0.email0)
        PrintText(e, linestr, 30, pg, True)

        ' This row is only used when code, spare or tax number has a value. Its labels are taken
        ' from the text of the form's CodeLabel and spareLabel.
        If Trim(custrec0.code0) <> "" Or Trim(custrec0.spare10) <> "" Or Trim(custrec0.taxnum0) <> "" Then
            pg = pg + 15
            If Trim(custrec0.code0) <> "" Then
                linestr = Trim(CodeLabel.Text) & " = " & Trim(custrec0.code0)
                PrintText(e, linestr, 30, pg, True)
            End If
            If Trim(custrec0.spare10) <> "" Then
                ' spare20 is right-trimmed only and joined straight onto spare10, with no
                ' separator.
                linestr = Trim(spareLabel.Text) & " = " & Trim(custrec0.spare10) & RTrim(custrec0.spare20)
                PrintText(e, linestr, 300, pg, True)
            End If
            If Trim(custrec0.taxnum0) <> "" Then
                linestr = "ABN "
                PrintText(e, linestr, 630, pg, True)
            End If
            If Trim(custrec0.taxnum0) <> "" Then
                linestr = Trim(custrec0.taxnum0)
                PrintText(e, linestr, 665, pg, True)
            End If
        End If


            pg = pg + 15
            PrintLine(e, 30, pg + 5, 765, pg)
            pg = pg + 10
            PFontBold = True
            linestr = "Service Information : "
            PrintText(e, linestr, 30, pg, True)
            PFontBold = False
            pg = pg + 15
            ' The service fields come from the CustServAray0 entry selected by servListnum. Odue
            ' days are shown as a whole number through Val.
            linestr = "Odue Days = " & Format(Val(CustServAray0(servListnum).spare0), "0")
            PrintText(e, linestr, 30, pg, True)
            linestr = "Service Terms = " & Trim(CustServAray0(servListnum).serday0)
            PrintText(e, linestr, 150, pg, True)

            linestr = "Last Service = " & Trim(CustServAray0(servListnum).lastdate0)
            PrintText(e, linestr, 300, pg, True)

            linestr = "Last Contact = " & Trim(CustServAray0(servListnum).credact0)
            PrintText(e, linestr, 475, pg, True)

            pg = pg + 5
            ' Only characters 2 to 256 of the memo are tested, so a memo with nothing but its
            ' first character gets no MEMO block.
            If Trim(Mid(memo0.TextMemo0, 2, 255)) <> "" Then
                pg = pg + 15
                PFontBold = True
                linestr = "MEMO : "
                PrintText(e, linestr, 30, pg, True)
                PFontBold = False
                pg = pg + 15
                TextLongprint(e, Trim(memo0.TextMemo0), 730, 30, pg, 5, 14, 0)
            End If

        ' Notes are printed only in mode P = 0.
        If P = 0 Then
            If Trim(notes0.TextNotes0) <> "" Then
                PDrawWidth = 0.5
                PrintLine(e, 30, pg + 5, 765, pg)
                pg = pg + 15
                PFontBold = True
                linestr = "NOTES : "
                PrintText(e, linestr, 30, pg, True)
                ' The notes use the company's print font. That font stays in effect until Arial is
                ' set again below.
                PFontName = Trim(CompSetup0.PrintFont0)
                pg = pg + 15
                TextLongprint(e, Trim(notes0.TextNotes0), 730, 30, pg, 100, 14, 0)
                PFontBold = False
            End If
        End If


        pg = pg + 15
        PDrawWidth = 1
        PrintLine(e, 30, pg, 765, pg)
            PDrawWidth = 1
            PFontName = "Arial"
            PFontSize = 8
            PFontBold = False
            PFontItalic = False

            PDrawWidth = 0.25

            ' The sheet never spans pages, so the page flag is cleared.
            pageNum = 0
        custlist.Focus()
        Exit Sub
' The message reports J, which belongs to the list printout. pageNum is left as it was.
Err1:
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        Exit Sub
    End Sub


End Class
