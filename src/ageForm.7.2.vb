' Prints customer statements in a small or a long page layout, and emails statements for customers
' picked in the aging list. Each print routine draws the letterhead and boxes and a title chosen
' from company setup. It then passes Q (660 or 960) to a body routine and reads Q back: zero means
' the rows continue on a further page, so only a "TOTAL ON NEXT PAGE" note is printed. Otherwise
' it draws the aging totals, terms, notes and footer and resets pageNum. The email handler checks
' the selection, shows utilform modally to get a send option in K, then for each customer loads
' the record, rebuilds the statement array and clears the running totals before sending. Q,
' pageNum, Rub, custrecnum, I, J and the totals are not local, so the order of these calls
' matters.
Imports win = System.Windows.Forms
Imports rtn = RareFind.digitaldocumentcreation

Partial Public Class ageForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws one small-form statement page onto e, which is passed untyped to the Printing and
    ''' listForm helpers. The footer block starts at y 680, below the body limit of 660.
    ''' </summary>
    Sub printStatmentSMALL(ByVal e As Object)
        Dim Label01 As String
        Label01 = " "

        ' The letterhead prints when the setup flag is 1 or when exportboxs is 1, so exports get
        ' it whatever the print setup says.
        If Val(CompSetup0.printLhead0) = 1 Or exportboxs = 1 Then listForm.PrintLetterhead(e)
        Label01 = "Statement"
        If Val(CompSetup0.printBox0) = 1 Or exportboxs = 1 Then listForm.PrintsmallformBoxs(e, Label01)

        Printing.PFontName = Trim(CompSetup0.PrintFont0)
        Printing.PFontSize = 16

        Printing.PFontBold = True
        Printing.PFontItalic = False
        Printing.PFontUnderline = False
        Printing.PForeColor = Color.Black

        Label01 = "Statement"
        ' StatementTaxInv0 "1" with TaxBeforMarkup0 of value 0 gives "Tax Invoice Statement", and
        ' "1" with any nonzero value gives "Invoice / Statement". Any other setting gives
        ' "STATEMENT". Rub is not local and is reused below for the terms days and the conditions
        ' text.
        If CompSetup0.StatementTaxInv0 = "1" Then
            If Val(AllSetup0.TaxBeforMarkup0) = 0 Then
                Rub = "Tax Invoice Statement"
            Else
                Rub = "Invoice / Statement"
            End If
        Else
            Rub = "STATEMENT"
        End If
            Dim w As Integer
            ' The title is measured at 16pt bold and centred in a 250-unit span from
            ' HEAD0(1).width0. For example, w = 150 starts the text 50 units right of that edge.
            w = Printing.TextWidth(e, Rub)

        Printing.PrintText(e, Rub, Val(HEAD0(1).width0) + (250 - w) / 2, CInt(Val(HEAD0(1).height0)) + 5, 1)


        ' Q goes to the body routine and is read back afterwards. A returned zero means the rows
        ' did not finish on this page.
        Q = 660
        printStatementBody(e, Label01, Q)

        Dim i As Integer
        Dim line01 As String

        ' A continued page skips every total, advances pageNum and leaves it unreset, so the
        ' following page keeps counting.
        If Q = 0 Then
            pageNum = pageNum + 1
            GoTo nextpage
        End If

        ' Reloads record custrecnum from Anamedata.bw3 before the customer fields used below are
        ' read.
        loadone("Anamedata.bw3", 0, custrecnum, 10, custln)


        ' Totals labels sit at x 625 (the tax label at 670) and amounts at x 768. Rows step 19
        ' units, with 25 after the tax row and 27 before the statement total.
        Printing.PFontSize = 10
        i = 680
        Printing.PFontBold = True
        line01 = "TOTAL  TAX"
        Printing.PrintText(e, line01, 670, i + 3, 0)
        line01 = Format(TaxTotal, "currency")
        Printing.PrintText(e, line01, 768, i + 3, 0)

        Printing.PFontBold = False
        Printing.PFontSize = 11
        i = i + 25

        line01 = "CURRENT"
        Printing.PrintText(e, line01, 625, i, 0)
        line01 = Format(Val(age0(custrecnum).currAge), "currency")
        Printing.PrintText(e, line01, 768, i, 0)

        i = i + 19
        ' A zero or positive dueAge is labelled DUE and a negative one CREDIT. The amount itself
        ' prints with its sign as Format "currency" renders it.
        If Val(age0(custrecnum).dueAge) >= 0 Then
            line01 = "DUE"
            Printing.PrintText(e, line01, 625, i, 0)
        Else

            line01 = "CREDIT"
            Printing.PrintText(e, line01, 625, i, 0)
        End If

        line01 = Format(Val(age0(custrecnum).dueAge), "currency")
        Printing.PrintText(e, line01, 768, i, 0)

        i = i + 19

        ' The overdue row turns bold for any nonzero value, credits included, and bold stays on
        ' through TOTAL DUE.
        If Val(age0(custrecnum).OdueAge) <> 0 Then Printing.PFontBold = True
        If Val(age0(custrecnum).OdueAge) >= 0 Then
            line01 = "OVER DUE"
            Printing.PrintText(e, line01, 625, i, 0)
        Else
            line01 = "CREDIT"
            Printing.PrintText(e, line01, 625, i, 0)
        End If
        line01 = Format(Val(age0(custrecnum).OdueAge), "currency")
        Printing.PrintText(e, line01, 768, i, 0)

        Printing.PFontBold = True
        i = i + 19
        line01 = "TOTAL DUE"
        Printing.PrintText(e, line01, 625, i, 0)
        ' TOTAL DUE is only OdueAge + dueAge, so the current amount is left out. For example,
        ' current 100, due 50 and overdue 20 print 70, while STATEMENT TOTAL comes separately from
        ' totAge.
        line01 = Format(Val(age0(custrecnum).OdueAge) + Val(age0(custrecnum).dueAge), "currency")
        Printing.PrintText(e, line01, 768, i, 0)
        Printing.PFontBold = False

        i = i + 27
        line01 = "STATEMENT TOTAL"
        Printing.PrintText(e, line01, 625, i, 0)
        line01 = Format(Val(age0(custrecnum).totAge), "currency")
        Printing.PrintText(e, line01, 768, i, 0)

        Printing.PFontSize = 10

        ' The lower block restarts at y 705, independent of the running i above. The points line
        ' goes 21 units higher, at 684.
        i = 705

        If custrec0.pointYN0 = "1" Then
            Printing.PFontSize = 10
            Printing.PFontBold = True
            ' Label01 is "Statement" at this point, so the line ends "This Statement When Paid".
            line01 = "Loyalty  Points Available = " & Trim(custrec0.pointBAL0) & " + " & PointsTotal.ToString & " This " & Label01 & " When Paid"
            Printing.PrintText(e, line01, 24, i - 21, 1)
        End If
        Printing.PFontBold = False

        ' The pay-now reminder appears only for a strictly positive overdue amount; an overdue
        ' credit prints nothing here.
        If Val(age0(custrecnum).OdueAge) > 0 Then
            Printing.PFontBold = True
            line01 = "PLEASE PAY"
            Printing.PrintText(e, line01, 340, i, 1)
            line01 = "OVER-DUE NOW"
            Printing.PrintText(e, line01, 325, i + 16, 1)
        End If

        Printing.PFontBold = False
        line01 = "Due Status Terms"
        Printing.PrintText(e, line01, 180, i, 1)
        ' For md0 "M", terms print as days capped at 30: term0 45 gives "30 DAYS", 14 gives "14
        ' DAYS" and a non-numeric term gives "0 DAYS". Any other md0 prints a bold "DUE NOW".
        If custrec0.md0 = "M" Then
            If Val(custrec0.term0) > 30 Then
                Rub = "30"
            Else
                Rub = Val(custrec0.term0).ToString
            End If
            line01 = Rub & " DAYS"
            Printing.PrintText(e, line01, 195, i + 16, 1)
        Else
            Printing.PFontBold = True
            line01 = "DUE NOW"
            Printing.PrintText(e, line01, 195, i + 16, 1)
        End If


        Printing.PFontBold = False
        line01 = "All aging starts from"
        Printing.PrintText(e, line01, 23, i, 1)
        ' The same md0 test picks the aging start wording, so it matches the terms shown beside
        ' it.
        If custrec0.md0 = "M" Then
            line01 = "the 1st of the Month."
            Printing.PrintText(e, line01, 22, i + 16, 1)
        Else
            line01 = "the Date of Invoice."
            Printing.PrintText(e, line01, 22, i + 16, 1)
        End If


        i = 741
        Printing.PFontSize = 10
        ' The two invoice notes and the statement note print at fixed y 741, 766 and 792 in a
        ' 425-wide area from x 18. Only the statement note is bold.
        Printing.TextLongprint(e, CompSetup0.invnote10, 425, 18, i, 2, 12, 0)
        i = 766
        Printing.PFontSize = 10
        Printing.TextLongprint(e, CompSetup0.invnote20, 425, 18, i, 2, 12, 0)
        Printing.PFontBold = True
        i = 792
        Printing.PFontSize = 10
        Printing.TextLongprint(e, CompSetup0.StateNote0, 425, 18, i, 1, 12, 0)
        Printing.PFontBold = False

        i = 820

        ' HEAD0 entries 13 to 16 each switch on one payment image in a 2 by 2 grid. Columns are x
        ' 30 and 420, rows y 820 and 870, and each image pairs with PrintPaymenttext index 9 to
        ' 12.
        If Trim(HEAD0(13).boldtype0) = "1" Then
            listForm.PrintImage(e, payImage1, 30, i, 50, 40)
            listForm.PrintPaymenttext(e, 9, 30, i)
        End If
        If Trim(HEAD0(14).boldtype0) = "1" Then
            listForm.PrintImage(e, payImage2, 30, i + 50, 50, 40)
            listForm.PrintPaymenttext(e, 10, 30, i + 50)
        End If
        If Trim(HEAD0(15).boldtype0) = "1" Then
            listForm.PrintImage(e, payImage3, 420, i, 50, 40)
            listForm.PrintPaymenttext(e, 11, 420, i)
        End If

        If Trim(HEAD0(16).boldtype0) = "1" Then
            listForm.PrintImage(e, payImage4, 420, i + 50, 50, 40)
            listForm.PrintPaymenttext(e, 12, 420, i + 50)
        End If

        i = 925
        ' When conditionsF20 is 1, a 755 by 172 box is drawn from y 920. Its border is royal blue
        ' if blueBox0 is 1, and the colour is set back to black before any text.
        If Val(CompSetup0.conditionsF20) = 1 Then


            If Val(CompSetup0.blueBox0) = 1 Then Printing.PForeColor = Color.RoyalBlue
            Printing.PDrawWidth = 0.8
            Printing.PrintRectangle(e, 15, i - 5, 755, 172, 0, 0)

            Printing.PFontName = Trim(CompSetup0.PrintFont0)
            Printing.PFontUnderline = False
            Printing.PForeColor = Color.Black
            Printing.PFontItalic = False
            Printing.PFontSize = 12
            Printing.PFontBold = True
            line01 = Trim(CompSetup0.condition0) & "  "
            ' The heading is centred on x 390 using a width measured with two trailing spaces,
            ' while the text printed has none.
            w = Printing.TextWidth(e, line01)
            line01 = Trim(CompSetup0.condition0)
            Printing.PrintText(e, line01, 390 - w / 2, i - 3, 1)


            Printing.PFontSize = 8
            Printing.PFontBold = False
            i = i + 18
            ' Rub is overwritten with the text of condition.fil, which prints in 8pt across 735
            ' units from x 30.
            loadfiletext("condition.fil", Rub, 0)

            Printing.PFontName = Trim(CompSetup0.PrintFont0)
            Printing.TextLongprint(e, Rub, 735, 30, i, 12, 12, 0)
        End If

        ' Restores the font defaults and zeroes pageNum so the next statement starts its page
        ' count afresh.
        Printing.PFontName = Trim(CompSetup0.PrintFont0)
        Printing.PFontSize = 10
        Printing.PFontBold = False
        Printing.PFontItalic = False
        pageNum = 0



        Exit Sub

' Reached only from the Q = 0 branch; the small form puts the note at y 790.
nextpage:
        line01 = "TOTAL ON NEXT PAGE"
        Printing.PrintText(e, line01, 470, 790, 1)

    End Sub

    ''' <summary>
    ''' Long-form page, same flow as the small form with a body limit of 960. The body is itemized
    ''' when ItemizeState0 is "1", and the footer sits 300 units lower. It has no payment images or
    ''' conditions box.
    ''' </summary>
    Sub printStatmentLONG(ByVal e As Object)
        Dim Label01 As String
        Label01 = " "

        If Val(CompSetup0.printLhead0) = 1 Or exportboxs = 1 Then listForm.PrintLetterhead(e)
        Label01 = "Statement"
        If Val(CompSetup0.printBox0) = 1 Or exportboxs = 1 Then listForm.PrintlongformBoxs(e, Label01)

        Printing.PFontName = Trim(CompSetup0.PrintFont0)
        Printing.PFontSize = 16

        Printing.PFontBold = True
        Printing.PFontItalic = False
        Printing.PFontUnderline = False
        Printing.PForeColor = Color.Black

        Label01 = "Statement"
        If CompSetup0.StatementTaxInv0 = "1" Then
            If Val(AllSetup0.TaxBeforMarkup0) = 0 Then
                Rub = "Tax Invoice Statement"
            Else
                Rub = "Invoice / Statement"
            End If
        Else
            Rub = "STATEMENT"
        End If
            Dim w As Integer
            w = Printing.TextWidth(e, Rub)

        Printing.PrintText(e, Rub, Val(HEAD0(1).width0) + (250 - w) / 2, CInt(Val(HEAD0(1).height0)) + 5, 1)


        Q = 960

        ' Both body routines receive the same Label01 and Q, and Q is checked the same way after
        ' either.
        If CompSetup0.ItemizeState0 = "1" Then
            printItemizeStateBody(e, Label01, Q)
        Else
            printStatementBody(e, Label01, Q)
        End If

        Dim i As Integer
        Dim line01 As String

        ' A continued long page also skips the totals and leaves pageNum advanced.
        If Q = 0 Then
            pageNum = pageNum + 1
            GoTo nextpage
        End If

        loadone("Anamedata.bw3", 0, custrecnum, 10, custln)


        Printing.PFontSize = 10
        i = 980
        Printing.PFontBold = True
        line01 = "TOTAL  TAX"
        Printing.PrintText(e, line01, 670, i + 3, 0)
        line01 = Format(TaxTotal, "currency")
        Printing.PrintText(e, line01, 768, i + 3, 0)

        Printing.PFontBold = False
        Printing.PFontSize = 11
        i = i + 25

        line01 = "CURRENT"
        Printing.PrintText(e, line01, 625, i, 0)
        line01 = Format(Val(age0(custrecnum).currAge), "currency")
        Printing.PrintText(e, line01, 768, i, 0)

        i = i + 19
        If Val(age0(custrecnum).dueAge) >= 0 Then
            line01 = "DUE"
            Printing.PrintText(e, line01, 625, i, 0)
        Else

            line01 = "CREDIT"
            Printing.PrintText(e, line01, 625, i, 0)
        End If

        line01 = Format(Val(age0(custrecnum).dueAge), "currency")
        Printing.PrintText(e, line01, 768, i, 0)

        i = i + 19

        If Val(age0(custrecnum).OdueAge) <> 0 Then Printing.PFontBold = True
        If Val(age0(custrecnum).OdueAge) >= 0 Then
            line01 = "OVER DUE"
            Printing.PrintText(e, line01, 625, i, 0)
        Else
            line01 = "CREDIT"
            Printing.PrintText(e, line01, 625, i, 0)
        End If
        line01 = Format(Val(age0(custrecnum).OdueAge), "currency")
        Printing.PrintText(e, line01, 768, i, 0)

        Printing.PFontBold = True
        i = i + 19
        line01 = "TOTAL DUE"
        Printing.PrintText(e, line01, 625, i, 0)
        line01 = Format(Val(age0(custrecnum).OdueAge) + Val(age0(custrecnum).dueAge), "currency")
        Printing.PrintText(e, line01, 768, i, 0)
        Printing.PFontBold = False

        i = i + 27
        line01 = "STATEMENT TOTAL"
        Printing.PrintText(e, line01, 625, i, 0)
        line01 = Format(Val(age0(custrecnum).totAge), "currency")
        Printing.PrintText(e, line01, 768, i, 0)

        Printing.PFontSize = 10

        i = 1005

        If custrec0.pointYN0 = "1" Then
            Printing.PFontSize = 10
            Printing.PFontBold = True
            line01 = "Loyalty  Points Available = " & Trim(custrec0.pointBAL0) & " + " & PointsTotal.ToString & " This " & Label01 & " When Paid"
            Printing.PrintText(e, line01, 24, i - 21, 1)
        End If
        Printing.PFontBold = False

        If Val(age0(custrecnum).OdueAge) > 0 Then
            Printing.PFontBold = True
            line01 = "PLEASE PAY"
            Printing.PrintText(e, line01, 340, i, 1)
            line01 = "OVER-DUE NOW"
            Printing.PrintText(e, line01, 325, i + 16, 1)
        End If
        Printing.PFontBold = False
        line01 = "Due Status Terms"
        Printing.PrintText(e, line01, 180, i, 1)
        If custrec0.md0 = "M" Then
            If Val(custrec0.term0) > 30 Then
                Rub = "30"
            Else
                Rub = Val(custrec0.term0).ToString
            End If
            line01 = Rub & " DAYS"
            Printing.PrintText(e, line01, 195, i + 16, 1)
        Else
            Printing.PFontBold = True
            line01 = "DUE NOW"
            Printing.PrintText(e, line01, 195, i + 16, 1)
        End If


        Printing.PFontBold = False
        line01 = "All aging starts from"
        Printing.PrintText(e, line01, 23, i, 1)
        If custrec0.md0 = "M" Then
            line01 = "the 1st of the Month."
            Printing.PrintText(e, line01, 22, i + 16, 1)
        Else
            line01 = "the Date of Invoice."
            Printing.PrintText(e, line01, 22, i + 16, 1)
        End If


        i = 1041
        Printing.PFontSize = 10
        Printing.TextLongprint(e, CompSetup0.invnote10, 425, 18, i, 2, 12, 0)
        i = 1066
        Printing.PFontSize = 10
        Printing.TextLongprint(e, CompSetup0.invnote20, 425, 18, i, 2, 12, 0)
        Printing.PFontBold = True
        i = 1092
        Printing.PFontSize = 10
        Printing.TextLongprint(e, CompSetup0.StateNote0, 425, 18, i, 1, 12, 0)
        Printing.PFontBold = False

        ' Resets the font and pageNum as the small form does, but leaves the foreground colour as
        ' set above.
        Printing.PFontName = Trim(CompSetup0.PrintFont0)
        Printing.PFontSize = 10
        Printing.PFontItalic = False
        pageNum = 0
        Exit Sub

' The long form places the continuation note at y 1090.
nextpage:
        line01 = "TOTAL ON NEXT PAGE"
        Printing.PrintText(e, line01, 470, 1090, 1)

    End Sub

    ''' <summary>
    ''' Emails statements for the highlighted customers, using the send option picked in utilform.
    ''' </summary>
    Private Sub EMailBut_Click(sender As System.Object, e As System.EventArgs) Handles EMailBut.Click
        Dim entry_index As Integer
        agelist.Select()

        If agelist.Items.Count = 0 Then
            MsgBox("No Items In List ", MsgBoxStyle.Critical, "Statement list ")
            Exit Sub
        End If
        If agelist.SelectedIndices.Count = 0 Then
            MsgBox("A Customer Was Not Selected", MsgBoxStyle.Critical, "Statement list ")
            Exit Sub
        End If

        For Each I In agelist.SelectedIndices
            If Val(agetemp0(I + 1).email0) <> 1 Then
                MsgBox("One of the Selected Customers Does not have an Email Address" & vbCr & "Check for an 'E' in the 'Eml' column.", MsgBoxStyle.Critical, "Emailing Stopped")
                Exit Sub
            End If
        Next

        ' Options 8 and 9 send only the focused customer, so the focused row must also be
        ' highlighted.
        If Not agelist.FocusedItem.Selected Then
            MsgBox("The Select Statement with focus is not one of the Highlighted statements." & vbCr & "Please Click and re-Highlight Even if it looks ok.", MsgBoxStyle.Critical, "Statement list ")
            Exit Sub
        End If

        ' sec stays 1 for a single send; a multi-send asks for it below.
        sec = 1

        utilform.PickPanel.Visible = True
        ' The default-send buttons and ShowCk are hidden when more than one customer is selected.
        If agelist.SelectedIndices.Count > 1 Then
            utilform.defBut.Visible = False
            utilform.defConBut.Visible = False
            utilform.ShowCk.Visible = False
        Else
            utilform.defBut.Visible = True
            utilform.defConBut.Visible = True
            utilform.ShowCk.Visible = True
        End If


        utilform.xmlBut.Visible = False
        utilform.Width = 239
        utilform.OPTpanel.Visible = False
        ' utilform is modal, and K is read after it closes as the chosen option. ShowCk and
        ' OPTpanel are made visible again for other callers.
        utilform.ShowDialog()
        utilform.ShowCk.Visible = True
        utilform.OPTpanel.Visible = True
        Activate()
        BringToFront()

        ' K = 0 is taken as a cancel and ends the handler.
        If K = 0 Then
            Cursor = Cursors.Default
            Exit Sub
        End If

        If agelist.SelectedIndices.Count > 1 Then

            ' Val gives 0 for non-numeric input, so blank or bad entries, like values outside 1 to
            ' 60, fall back to 3 seconds.
            sec = Val(InputBox("Set time delay between emails default is 3 sec." & vbCr & "( 1 to 60 )", "Send Timer", "3"))
            If sec < 1 Or sec > 60 Then sec = 3
            If MsgBox("Do you wish to have a Email 'Read Receipt' Returned for emailed Statements?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, " Read Receipt ") = MsgBoxResult.No Then
                EmailForm.ReadreceiptCk.Checked = False
            Else
                EmailForm.ReadreceiptCk.Checked = True
            End If
            If MsgBox("Do you wish to have a Email COPY Sent to Your Default Email Program?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, " COPY TO YOU ") = MsgBoxResult.No Then
                EmailForm.copyCk.Checked = False
            Else
                EmailForm.copyCk.Checked = True
            End If
        End If


        emailType = K

        emailsendlable.Visible = True

        ' Option 9 first exports with doctype 6. It then falls into the next block, which exports
        ' again with the statement layout.
        If K = 9 Then
            doctype = 6
            pageNum = 1
            J = 0 : I = 0 ' set to zero

            exportPdfToEmail()

        End If


        If K = 8 Or K = 9 Then

            ' doctype is the statement layout plus 10, so layout 2 gives 12. Only the focused
            ' customer is handled on this path, whatever else is selected.
            doctype = CInt(Val(CompSetup0.stateLayout0)) + 10
            custrecnum = Val(agetemp0(agelist.FocusedItem.Index + 1).actrecnum0)
            loadone("Anamedata.bw3", 0, custrecnum, 10, custln)


            loadStatmentARAY()

            pageNum = 1
            J = 0 : I = 0 ' set to zero

            exportPdfToEmail()
            EmailForm.emailStatDefaultDirect()
            Cursor = Cursors.Default
            emailsendlable.Visible = False
            Activate()
            BringToFront()
            Exit Sub
        End If

        ' Sends one statement per selected row. Records with an account number of 1 or less are
        ' skipped without a message.
        For Each entry_index In agelist.SelectedIndices

            custrecnum = Val(agetemp0(entry_index + 1).actrecnum0)
            loadone("Anamedata.bw3", 0, custrecnum, 10, custln)

            If custrecnum > 1 Then
                emailsendlable.Text = " Sending Email To Account " + custrecnum.ToString

                emailsendlable.Refresh()

                doctype = CInt(Val(CompSetup0.stateLayout0)) + 10

                loadStatmentARAY()
                ' The counters and running totals are cleared so amounts from the previous
                ' customer do not carry into this statement.
                J = 0
                I = 0
                pageNum = 1
                temptot = 0
                tot = 0
                subtot = 0
                Gtot = 0
                PointsTotal = 0
                TaxTotal = 0
                ivlin = 0

                ' The form is disabled while sending to block clicks part-way through a customer.
                Enabled = False

                ' Options 4 and 2 export a PDF before calling emailStatement; every other option
                ' calls emailStatement alone.
                If K = 4 Or K = 2 Then
                    exportPdfToEmail()
                    emailStatement()
                Else
                    emailStatement()
                End If

                Enabled = True
            End If
        Next

        Cursor = Cursors.Default
        emailsendlable.Visible = False
        Activate()
        BringToFront()

    End Sub

End Class
