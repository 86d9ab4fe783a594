' Prints customer data onto a page through the shared helpers PrintText, PrintLine and
' TextLongprint. Each call reads the shared font fields (PFontBold, PFontItalic, PFontName,
' PFontSize, PDrawWidth), so every routine sets them before each piece of text. PrintListLine
' draws one list entry from custtemparay0(AC) and, when prContact is 1, that customer's contacts
' loaded by loadone; it moves the caller's T down the page as it goes. stickerprint fills a grid
' of address labels from Sticker0 using the Stickerform options and stops at a page break with
' pageNum raised; J carries the next label across calls. Printservicecust prints a single service
' sheet from custrec0, the selected CustServAray0 entry, the memo and the notes, then resets the
' font state and pageNum.
Partial Public Class custForm
    Inherits System.Windows.Forms.Form

#Region "invprint"


    ''' <summary>
    ''' T is the vertical position, passed ByRef so the caller's next entry starts below this one;
    ''' an entry with no contacts and no extra rows moves it by 13 + 15 + 2 = 30.
    ''' </summary>
    Private Sub PrintListLine(ByVal e As Object, ByRef T As Integer, ByVal AC As Integer)
        Dim sitem As String
        ' P picks one of two layouts; the nonzero branch prints the contact and phones only when
        ' prContact is 0, because in contact mode the contact rows below list them.
        If P <> 0 Then
            PFontBold = True
            sitem = UCase(Trim(custtemparay0(AC).name0)) & "  " & Trim(custtemparay0(AC).first0)
            PrintText(e, sitem, 30, T, True)
            If prContact = 0 Then
                sitem = Trim(custtemparay0(AC).contact0)
                PrintText(e, sitem, 560, T, False)
            End If
            PFontBold = False
            If prContact = 0 Then
                If Trim(custtemparay0(AC).MOB0) <> "" Then
                    sitem = "M " & Trim(custtemparay0(AC).MOB0)
                    PrintText(e, sitem, 655, T, False)
                End If
                If Trim(custtemparay0(AC).ph0) <> "" Then
                    sitem = "P " & Trim(custtemparay0(AC).ph0)
                    PrintText(e, sitem, 665, T, True)
                End If
            End If
            T = T + 13
            sitem = Trim(custtemparay0(AC).add0) & "  " & Trim(custtemparay0(AC).city0) & "  " & Trim(custtemparay0(AC).post0)
            PrintText(e, sitem, 90, T, True)
            ' Val then Format "0" prints the number without padding, so "0042" prints as "42".
            sitem = "Cust. No: " & Format(Val(custtemparay0(AC).custnum0), "0")
            PrintText(e, sitem, 570, T, True)
            If Trim(custtemparay0(AC).fax0) <> "" Then
                sitem = "F " & Trim(custtemparay0(AC).fax0)
                PrintText(e, sitem, 665, T, True)
            End If


        End If
        If P = 0 Then
            PFontBold = True
            sitem = UCase(Trim(custtemparay0(AC).name0)) & "  " & Trim(custtemparay0(AC).first0)
            PrintText(e, sitem, 30, T, True)
            PFontBold = False
            sitem = Trim(custtemparay0(AC).email0)
            PrintText(e, sitem, 655, T, False)
            T = T + 13
            ' The delivery address line is printed only when its joined text differs from the
            ' postal address, so a customer whose two addresses match gets no repeated line.
            If (Trim(custtemparay0(AC).add0) & "  " & Trim(custtemparay0(AC).city0) & "  " & Trim(custtemparay0(AC).post0)) <> (Trim(custtemparay0(AC).Dadd0) & "  " & Trim(custtemparay0(AC).Dcity0) & "  " & Trim(custtemparay0(AC).Dpost0)) Then
                sitem = Trim(custtemparay0(AC).Dadd0) & "  " & Trim(custtemparay0(AC).Dcity0) & "  " & Trim(custtemparay0(AC).Dpost0)
                PrintText(e, sitem, 90, T, True)
            End If
            PFontBold = True
            sitem = Trim(custtemparay0(AC).contact0)
            PrintText(e, sitem, 560, T, False)
            PFontBold = False
            If Trim(custtemparay0(AC).MOB0) <> "" Then
                sitem = "M " & Trim(custtemparay0(AC).MOB0)
                PrintText(e, sitem, 655, T, False)
            End If
            If Trim(custtemparay0(AC).ph0) <> "" Then
                sitem = "P " & Trim(custtemparay0(AC).ph0)
                PrintText(e, sitem, 665, T, True)
            End If
            T = T + 13
            sitem = Trim(custtemparay0(AC).add0) & "  " & Trim(custtemparay0(AC).city0) & "  " & Trim(custtemparay0(AC).post0)
            PrintText(e, sitem, 90, T, True)
            sitem = "Cust. No: " & Format(Val(custtemparay0(AC).custnum0), "0")
            PrintText(e, sitem, 570, T, True)
            If Trim(custtemparay0(AC).fax0) <> "" Then
                sitem = "F " & Trim(custtemparay0(AC).fax0)
                PrintText(e, sitem, 665, T, True)
            End If
        End If

        If prContact = 1 Then
            ' ReDim without Preserve makes five empty contact slots, so a customer with fewer
            ' stored contacts never shows rows left from the previous customer.
            ReDim contactaray0.cLine0(4)
            Dim numstart As Integer
            Dim CL As Integer
            numstart = 0
            ' Contacts are looked up by the customer number as read by Val, so a blank or
            ' non-numeric number looks up 0.
            loadone("ANamecont.bw1", numstart, Val(custtemparay0(AC).custnum0), 13, 750)

            For CL = 0 To 4
                If P = 0 Then
                    ' contactNum0 is one-based while CL is zero-based, so a contactNum0 of "2"
                    ' skips slot 1; that contact is already printed on the customer line above.
                    If Val(custtemparay0(AC).contactNum0) <> CL + 1 Then
                        ' A contact row prints only if name or email has text or phone or mobile
                        ' reads as a nonzero number, so a slot holding just a fax or a position
                        ' prints no main row.
                        If Trim(contactaray0.cLine0(CL).contactname0) <> "" Or Val(contactaray0.cLine0(CL).cph0) <> 0 Or Trim(contactaray0.cLine0(CL).cemail0) <> "" Or Val(contactaray0.cLine0(CL).cMOB0) <> 0 Then
                            T = T + 13
                            PFontBold = True
                            sitem = (CL + 1).ToString & " - " & Trim(contactaray0.cLine0(CL).contactname0)
                            PrintText(e, sitem, 560, T, False)
                            PFontBold = False
                            sitem = "P " & Trim(contactaray0.cLine0(CL).cph0)
                            PrintText(e, sitem, 665, T, True)
                            sitem = Trim(contactaray0.cLine0(CL).cemail0)
                            PrintText(e, sitem, 90, T, True)
                            sitem = "M " & Trim(contactaray0.cLine0(CL).cMOB0)
                            PrintText(e, sitem, 655, T, False)
                        End If

                        ' In the P = 0 layout a fax adds its own row with the position, even when
                        ' the main row above was skipped.
                        If Val(contactaray0.cLine0(CL).cfax0) <> 0 Then
                            T = T + 13
                            sitem = Trim(contactaray0.cLine0(CL).cposition0)
                            PrintText(e, sitem, 655, T, False)
                            sitem = "F " & Trim(contactaray0.cLine0(CL).cfax0)
                            PrintText(e, sitem, 665, T, True)
                        End If
                    End If
                Else
                    If Trim(contactaray0.cLine0(CL).contactname0) <> "" Or Val(contactaray0.cLine0(CL).cph0) <> 0 Or Trim(contactaray0.cLine0(CL).cemail0) <> "" Or Val(contactaray0.cLine0(CL).cMOB0) <> 0 Then
                        T = T + 13
                        PFontBold = True
                        sitem = (CL + 1).ToString & " - " & Trim(contactaray0.cLine0(CL).contactname0)
                        PrintText(e, sitem, 560, T, False)
                        PFontBold = False
                        sitem = "P " & Trim(contactaray0.cLine0(CL).cph0)
                        PrintText(e, sitem, 665, T, True)
                        sitem = Trim(contactaray0.cLine0(CL).cemail0)
                        PrintText(e, sitem, 90, T, True)
                        sitem = "M " & Trim(contactaray0.cLine0(CL).cMOB0)
                        PrintText(e, sitem, 655, T, False)
                    End If
                End If

            Next

        End If
        ' A thin rule at 0.25 closes each entry, and T ends two units under it so the next name
        ' clears the line.
        T = T + 15
        PDrawWidth = 0.25
        PrintLine(e, 30, T, 765, T)
        T = T + 2
    End Sub

#End Region

#Region "spare"


    Public Sub stickerprint(ByVal e As Object)
        ' Lnum and Column are local and restart at 0 on every call, so each page after the first
        ' begins at the top-left label.
        Dim Lnum, Roww, Column, ColX As Integer

        Column = 0
        Lnum = 0


        ' J at 0 marks a new run: labels start from 1 and only the first page is offset to
        ' startrow, e.g. startrow 3 sets Lnum to 2 and skips two rows of labels.
        If J = 0 Then
            J = 1
            Lnum = startrow - 1

        End If
        On Error GoTo errHand
        ' The alignment offsets move only the guide boxes drawn below, not the text; a LEFTaline0
        ' of "2" gives 2 * 3.935 = 7.87.
        alinex = Val(PhSetup0.LEFTaline0) * 3.935
        aliney = Val(PhSetup0.TOPaline0) * 3.935
        PFontItalic = False

        ' RubTitle keeps the uppercased first header text, because Rub is reused below for each
        ' label's name and city lines.
        Rub = UCase(Trim(HEAD0(1).textdata0))
        Dim RubTitle = Rub

        Do Until J > stickercount
            ' Label origin is the page corner plus whole label sizes, e.g. stkPageTop 20,
            ' stkHeight 100, Lnum 2 gives Roww 220.
            Roww = stkPageTop + stkHeight * Lnum
            ColX = stkPageLeft + stkWidth * Column
            If Not Stickerform.PcodeCk.Checked Then
                PFontItalic = False
                PFontBold = True
                PFontName = "Arial"
                PFontSize = Val(Stickerform.PcodeCombo.Text)

                If Stickerform.PcodeRightJustCk.Checked Then

                    ' A right-justified postcode is placed rightMargin in from the label's right
                    ' edge; otherwise it goes LeftMargin in from the left.
                    PrintText(e, Sticker0(J).post0, ColX + stkWidth - rightMargin, Roww + PcodeTop, False)
                Else
                    PrintText(e, Sticker0(J).post0, ColX + LeftMargin, Roww + PcodeTop, True)
                End If
            End If
            'spare 10 is mail time   

            If RubTitle = "VELRAVAN CYNEFEN SOFTWARE" Then
                PFontName = "Arial"
                PFontItalic = False
                PFontBold = False
                PFontSize = 6
                PrintText(e, Sticker0(J).spare10, ColX + stkWidth - rightMargin, Roww + 5, False)
            End If


            Dim stkadd As Integer
            ' With no contact line the name is dropped by the address font size, so for a size of
            ' 10 it starts 10 lower.
            If Trim(Sticker0(J).contact0) = "" Then
                stkadd = Val(Stickerform.AddressCombo.Text)
            Else
                stkadd = 0
            End If

            ''''''''''''''' set the font and size

            PFontBold = Stickerform.fontTextBox.Font.Bold
            PFontItalic = Stickerform.fontTextBox.Font.Italic
            'set the font type or leave as default
            On Error Resume Next
            PFontName = Trim(Stickerform.fontTextBox.Text)
            On Error GoTo errHand


            '''''''''''''''''''''''''' printing details =============================


            If Not Stickerform.nameck.Checked Then
                PFontSize = Val(Stickerform.NameCombo.Text)
                If Trim(Sticker0(J).first0) = "" Then
                    Rub = Sticker0(J).name0
                Else
                    Rub = Trim(Sticker0(J).first0) & " " & Sticker0(J).name0
                End If


                Top = Roww + BusNameTop + stkadd
                TextLongprint(e, Rub, stkWidth - LeftMargin, ColX + LeftMargin, Top, 1, 0, 0)


            End If

            If Not Stickerform.AddressCk.Checked Then
                stkadd = Val(Stickerform.AddressCombo.Text) ' make font size the same as the company
                PFontSize = stkadd
                Top = Roww + AddressTop

                ' The last numeric argument is one and a half times the address font size, e.g.
                ' size 8 gives 12.
                TextLongprint(e, Sticker0(J).contact0, stkWidth - LeftMargin, ColX + LeftMargin, Top, 1, stkadd + (stkadd / 2), 0)
                TextLongprint(e, Sticker0(J).add0, stkWidth - LeftMargin, ColX + LeftMargin, Top, 1, stkadd + (stkadd / 2), 0)
                Rub = Trim(Sticker0(J).city0)

                ' When the postcode block is hidden, the postcode is added to the city line
                ' instead, so it is still printed.
                If Stickerform.PcodeCk.Checked Then Rub = Rub & "  " & Trim(Sticker0(J).post0)


                TextLongprint(e, Rub, stkWidth - LeftMargin, ColX + LeftMargin, Top, 1, stkadd + (stkadd / 2), 0)

            End If

            If Not Stickerform.NoteCk.Checked Then

                stkadd = Val(Stickerform.NoteCombo.Text) ' make font size the same as the company
                PFontSize = stkadd
                Rub = Sticker0(J).Note0
                Top = Roww + NoteTop

                ' The note line uses 3 where the name and address calls use 1.
                TextLongprint(e, Rub, stkWidth - LeftMargin, ColX + LeftMargin, Top, 3, stkadd + (stkadd / 2), 0)

            End If
            If Stickerform.showboxCk.Checked Then

                ' The pen is disposed right after drawing because a new one is made for every
                ' label.
                Dim MyPen As New Pen(Color.Black, 0.2)

                e.Graphics.DrawRectangle(MyPen, ColX + alinex, Roww + aliney, stkWidth, stkHeight)  ' draws one label on the label grid
                MyPen.Dispose()

            End If
            Column = Column + 1
            ' J moves on before the page test, so J <= stickercount below means labels are still
            ' left to print.
            J = J + 1
            ' Fit is tested only after a full row. The sheet breaks when the row after the next
            ' one would reach past pagelenth - 40 (in landscape the page is as long as the paper is
            ' wide). pageNum is raised before leaving with labels still to print.
            If Column = NumColumns Then
                Lnum = Lnum + 1
                Column = 0
                If PrintDocument1.DefaultPageSettings.Landscape Then
                    If Roww + (stkHeight * 2) > PrintDocument1.DefaultPageSettings.PaperSize.Width - 40 And J <= stickercount Then
                        pageNum = pageNum + 1
                        Exit Sub
                    End If
                Else
                    ' For example, with pagelenth 900 and stkHeight 100, a row at Roww 720 gives
                    ' 920, above 860, so the page ends there.
                    If Roww + (stkHeight * 2) > pagelenth - 40 And J <= stickercount Then
                        pageNum = pageNum + 1
                        Exit Sub
                    End If
                End If
            End If
        Loop
        ' pageNum is cleared only when every label has been printed.
        pageNum = 0
        Exit Sub
errHand:
        ' The error path reports the current label index, then clears pageNum just as normal
        ' completion does.
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0
    End Sub

#End Region

#Region "servicecust"
    ''' <summary>
    ''' Every position is an absolute x with a running T that starts at 30; labels sit at x 630 with
    ''' their values at 665.
    ''' </summary>
    Public Sub Printservicecust(ByVal e As Object)
        On Error GoTo errHand
        Dim T As Integer
        T = 30
        Dim sitem As String
        PFontSize = 9

        PFontName = "Arial"
        PFontBold = True
        PFontItalic = True
        ' Account number prints bold italic; italic is switched off straight after, so only this
        ' line uses it.
        sitem = "Account No: " & Format(Val(custrec0.custnum0), "0")
        PrintText(e, sitem, 30, T, True)
        PFontItalic = False
        T = T + 17

        PFontSize = 10
        sitem = UCase(Trim(custrec0.name0)) & "  " & Trim(custrec0.first0)
        PrintText(e, sitem, 30, T, True)
        sitem = Trim(custrec0.contact0)
        PrintText(e, sitem, 760, T, False)
        PFontSize = 9
        PFontBold = False
        T = T + 17

        sitem = Trim(custrec0.add0) & "   " & Trim(custrec0.city0) & "   " & Trim(custrec0.post0)
        PrintText(e, sitem, 30, T, True)

        If Trim(custrec0.ph0) <> "" Then
            sitem = "Ph "
            PrintText(e, sitem, 630, T, True)
        End If
        If Trim(custrec0.ph0) <> "" Then
            sitem = Trim(custrec0.ph0)
            PrintText(e, sitem, 665, T, True)
        End If
        T = T + 15

        ' As in the list layout, the second address prints only when the delivery address differs
        ' from the postal one.
        If (Trim(custrec0.add0) & "  " & Trim(custrec0.city0) & "  " & Trim(custrec0.post0)) <> (Trim(custrec0.Dadd0) & "  " & Trim(custrec0.Dcity0) & "  " & Trim(custrec0.Dpost0)) Then
            sitem = Trim(custrec0.Dadd0) & "   " & Trim(custrec0.Dcity0) & "   " & Trim(custrec0.Dpost0)
            PrintText(e, sitem, 30, T, True)
        End If
        If Trim(custrec0.fax0) <> "" Then
            sitem = "Fax "
            PrintText(e, sitem, 630, T, True)
        End If
        If Trim(custrec0.fax0) <> "" Then
            sitem = Trim(custrec0.fax0)
            PrintText(e, sitem, 665, T, True)
        End If
        T = T + 15
        If Trim(custrec0.MOB0) <> "" Then
            sitem = "Mob "
            PrintText(e, sitem, 630, T, True)
        End If
        If Trim(custrec0.MOB0) <> "" Then
            sitem = Trim(custrec0.MOB0)
            PrintText(e, sitem, 665, T, True)
        End If
        sitem = Trim(custrec0.email0)
        PrintText(e, sitem, 30, T, True)


        ' The code, spare and tax row, and its 15-unit step, appear only when at least one of
        ' these fields has text.
        If Trim(custrec0.code0) <> "" Or Trim(custrec0.spare10) <> "" Or Trim(custrec0.taxnum0) <> "" Then
            T = T + 15
            If Trim(custrec0.code0) <> "" Then
                sitem = Trim(CodeLabel.Text) & " = " & Trim(custrec0.code0)
                PrintText(e, sitem, 30, T, True)
            End If
            If Trim(custrec0.spare10) <> "" Then
                ' spare20 is added with RTrim only, so any leading spaces in it are kept after
                ' spare10.
                sitem = Trim(spareLabel.Text) & " = " & Trim(custrec0.spare10) & RTrim(custrec0.spare20)
                PrintText(e, sitem, 300, T, True)
            End If
            If Trim(custrec0.taxnum0) <> "" Then
                sitem = "ABN "
                PrintText(e, sitem, 630, T, True)
            End If
            If Trim(custrec0.taxnum0) <> "" Then
                sitem = Trim(custrec0.taxnum0)
                PrintText(e, sitem, 665, T, True)
            End If
        End If

        T = T + 15


        PrintLine(e, 30, T + 5, 765, T)
        T = T + 10
        PFontBold = True
        sitem = "Service Information : "
        PrintText(e, sitem, 30, T, True)
        PFontBold = False

        T = T + 15
        ' The service figures come from the CustServAray0 entry at servListnum, so that index has
        ' to be set before printing.
        sitem = "Odue Days = " & Format(Val(CustServAray0(servListnum).spare0), "0")
        PrintText(e, sitem, 30, T, True)
        sitem = "Service Terms = " & Trim(CustServAray0(servListnum).serday0)
        PrintText(e, sitem, 150, T, True)
        sitem = "Last Service = " & Trim(CustServAray0(servListnum).lastdate0)
        PrintText(e, sitem, 300, T, True)
        sitem = "Last Contact = " & Trim(CustServAray0(servListnum).credact0)
        PrintText(e, sitem, 475, T, True)

        T = T + 5

        ' The test looks at characters 2 to 256 only, so a memo holding just one character counts
        ' as empty and prints nothing.
        If Trim(Mid$(memo0.TextMemo0, 2, 255)) <> "" Then
            T = T + 15
            PFontBold = True
            sitem = "MEMO : "
            PrintText(e, sitem, 30, T, True)
            PFontBold = False
            T = T + 15
            TextLongprint(e, Trim(memo0.TextMemo0), 730, 30, T, 5, 14, 0)
        End If

        ' Notes print only when P is 0, in the company print font from CompSetup0, with 100 passed
        ' where the memo passes 5.
        If P = 0 Then
            If Trim(notes0.TextNotes0) <> "" Then
                PDrawWidth = 0.5
                PrintLine(e, 30, T + 5, 765, T)
                T = T + 15
                PFontBold = True
                sitem = "NOTES : "
                PrintText(e, sitem, 30, T, True)
                PFontName = Trim(CompSetup0.PrintFont0)
                T = T + 15
                TextLongprint(e, Trim(notes0.TextNotes0), 730, 30, T, 100, 14, 0)
                PFontBold = False
            End If
        End If


        ' The closing rule is followed by a reset of font, size, style and draw width to Arial 8
        ' plain at 0.25, so later printing does not inherit the bold, larger or company font set
        ' above.
        T = T + 15
        PDrawWidth = 1
        PrintLine(e, 30, T, 765, T)
        PDrawWidth = 1
        PFontName = "Arial"
        PFontSize = 8
        PFontBold = False
        PFontItalic = False
        PDrawWidth = 0.25
        pageNum = 0
        ' Focus goes back to the customer list after printing.
        custlist.Focus()
        Exit Sub
errHand:
        ' The error path shows the message but skips the state reset and focus change above.
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)

    End Sub
#End Region

End Class
