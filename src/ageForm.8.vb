Imports System.Drawing.Printing
Imports System.ComponentModel
Imports System.IO
Imports RareFind.DigitalDocumentCreation
Partial Public Class ageForm
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

#End Region
    ''' <summary>
    ''' Prints one page of a small-form statement. If the body reports that it continues (Q = 0),
    ''' this page gets only a "TOTAL ON NEXT PAGE" line. Otherwise this is the last page, and it
    ''' gets the totals, terms, notes, payment blocks and the optional conditions box.
    ''' </summary>
    Sub printStatmentSMALL(ByVal e As Object)
        Dim y, wid As Integer
        Dim rubric2 As String = " "
        Dim Line1 As String

        ' Either the setup flag or exportboxs = 1 is enough to print the letterhead; the form
        ' boxes below use the same rule.
        If (Val(CompSetup0.printLhead0) = 1) Or (exportboxs = 1) Then
            Call listForm.PrintLetterhead(e)
        End If
        rubric2 = "Statement"
        If (Val(CompSetup0.printBox0) = 1) Or (exportboxs = 1) Then
            Call listForm.PrintsmallformBoxs(e, rubric2)
        End If

        PFontName = Trim(CompSetup0.PrintFont0)
        PFontSize = 16
        PFontBold = True
        PFontItalic = False
        PFontUnderline = False
        PForeColor = Color.Black
        rubric2 = "Statement"
        ' Heading choice: StatementTaxInv0 "1" with TaxBeforMarkup0 = 0 gives "Tax Invoice
        ' Statement", "1" with any other value gives "Invoice / Statement", and anything else
        ' gives "STATEMENT".
        If (CompSetup0.StatementTaxInv0) = "1" Then
            If Val(AllSetup0.TaxBeforMarkup0) = 0 Then
                Rub = "Tax Invoice Statement"
            Else : Rub = "Invoice / Statement"
            End If
        Else
            Rub = "STATEMENT"
        End If
        ' Centres the heading in a 250-unit span starting at HEAD0(1).width0. For example, width0
        ' 100 and text width 150 give x = 100 + (250 - 150) / 2 = 150.
        wid = TextWidth(e, Rub)
        PrintText(e, Rub, Val(HEAD0(1).width0) + (250 - wid) / 2, CInt(Val(HEAD0(1).height0)) + 5, True)

        ' Q must be set before the body call. The check below treats a Q of 0 after the call as a
        ' statement that goes on to another page.
        Q = 660
        printStatementBody(e, rubric2, Q)

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''   Needs to show total Due on second page
        If Q = 0 Then
            ' On a continued page the totals are deferred: pageNum advances and only the
            ' continuation text is printed.
            pageNum = pageNum + 1
            Line1 = "TOTAL ON NEXT PAGE"
            PrintText(e, Line1, 470, 790, True)
        Else
            'need to go out and get  totals for this custr
            Dim record As Integer
            record = 0
            ' Reloads the customer record for custrecnum from Anamedata.bw3 before the footer,
            ' which reads custrec0 for points and terms.
            Call rwmod.loadone("Anamedata.bw3", record, custrecnum, 10, custln)

            PFontSize = 10
            y = 680
            PFontBold = True
            Line1 = "TOTAL  TAX"
            Call PrintText(e, Line1, 670, y + 3, False)
            ' TaxTotal is a shared running total; the email loop zeroes it before each customer.
            Line1 = Format$(TaxTotal, "currency")
            Call PrintText(e, Line1, 768, y + 3, False)
            PFontBold = False
            PFontSize = 11
            y = y + 25
            Line1 = "CURRENT"
            Call PrintText(e, Line1, 625, y, False)
            ' Aging amounts are held as strings in age0, indexed by custrecnum, and converted with
            ' Val before currency formatting.
            Line1 = Format$(Val(age0(custrecnum).currAge), "currency")
            Call PrintText(e, Line1, 768, y, False)

            y = y + 19
            ' A negative dueAge changes only the label to CREDIT. The amount still prints with its
            ' sign through the currency format.
            If Val(age0(custrecnum).dueAge) >= 0 Then
                Line1 = "DUE"
                Call PrintText(e, Line1, 625, y, False)
            Else
                Line1 = "CREDIT"
                Call PrintText(e, Line1, 625, y, False)
            End If
            Line1 = Format$(Val(age0(custrecnum).dueAge), "currency")
            Call PrintText(e, Line1, 768, y, False)
            y = y + 19
            ' A non-zero overdue amount makes its line bold. Bold is then forced on for TOTAL DUE
            ' and switched off before STATEMENT TOTAL.
            If Val(age0(custrecnum).OdueAge) <> 0 Then PFontBold = True
            If Val(age0(custrecnum).OdueAge) >= 0 Then
                Line1 = "OVER DUE"
                Call PrintText(e, Line1, 625, y, False)
            Else
                Line1 = "CREDIT"
                Call PrintText(e, Line1, 625, y, False)
            End If
            Line1 = Format$(Val(age0(custrecnum).OdueAge), "currency")
            Call PrintText(e, Line1, 768, y, False)
            PFontBold = True
            y = y + 19
            Line1 = "TOTAL DUE"
            Call PrintText(e, Line1, 625, y, False)
            ' TOTAL DUE adds only overdue and due, not current. For example, current 50, due 100
            ' and overdue 20 print 120. STATEMENT TOTAL comes separately from totAge.
            Line1 = Format$(Val(age0(custrecnum).OdueAge) + Val(age0(custrecnum).dueAge), "currency")
            Call PrintText(e, Line1, 768, y, False)
            PFontBold = False
            y = y + 27
            Line1 = "STATEMENT TOTAL"
            Call PrintText(e, Line1, 625, y, False)
            Line1 = Format$(Val(age0(custrecnum).totAge), "currency")
            Call PrintText(e, Line1, 768, y, False)

            'starts from' box with terms
            PFontSize = 10
            ' Terms block baseline; the loyalty line sits 21 units above it.
            y = 705
            If custrec0.pointYN0 = "1" Then
                PFontSize = 10
                PFontBold = True
                ' The stored balance and this statement's points are joined as text, not added,
                ' e.g. "Loyalty  Points Available = 40 + 12 This Statement When Paid".
                Line1 = "Loyalty  Points Available = " & Trim(custrec0.pointBAL0) & " + " & PointsTotal.ToString & " This " & rubric2 & " When Paid"
                PrintText(e, Line1, 24, y - 21, True)
            End If
            PFontBold = False
            ' The PLEASE PAY warning appears only when the overdue amount is strictly positive;
            ' zero or credit prints nothing here.
            If Val(age0(custrecnum).OdueAge) > 0 Then
                PFontBold = True
                Line1 = "PLEASE PAY"
                PrintText(e, Line1, 340, y, True)
                Line1 = "OVER-DUE NOW"
                PrintText(e, Line1, 325, y + 16, True)
            End If
            PFontBold = False
            Line1 = "Due Status Terms"
            PrintText(e, Line1, 180, y, True)
            ' For md0 = "M" the printed term is capped at 30: term0 45 prints "30 DAYS", 14 prints
            ' "14 DAYS", and blank prints "0 DAYS". Any other md0 prints a bold "DUE NOW".
            If custrec0.md0 = "M" Then                                'set info
                If Val(custrec0.term0) > 30 Then                   'and term are valid or 30 day is printed
                    Rub = "30"
                Else
                    Rub = Val(custrec0.term0).ToString             'sets aging terms by terms in customer file data
                End If
                Line1 = Rub & " DAYS"
                PrintText(e, Line1, 195, y + 16, True)
            Else
                PFontBold = True
                Line1 = "DUE NOW"
                PrintText(e, Line1, 195, y + 16, True)
            End If
            PFontBold = False
            Line1 = "All aging starts from"
            PrintText(e, Line1, 23, y, True)
            ' The aging start wording uses the same md0 test as the terms above, so the two always
            ' agree.
            If custrec0.md0 = "M" Then
                Line1 = "the 1st of the Month."
                PrintText(e, Line1, 22, y + 16, True)
            Else
                Line1 = "the Date of Invoice."
                PrintText(e, Line1, 22, y + 16, True)
            End If

            y = 741                                                    ' invoice notes
            PFontSize = 10
            ' The two invoice notes and the statement note print at fixed heights 25 to 26 units
            ' apart; only the statement note is bold.
            TextLongprint(e, CompSetup0.invnote10, 425, 18, y, 2, 12, 0)

            y = 766                                                    ' invoice notes
            PFontSize = 10
            TextLongprint(e, CompSetup0.invnote20, 425, 18, y, 2, 12, 0)
            PFontBold = True
            y = 792                                                    ' state values
            PFontSize = 10
            TextLongprint(e, CompSetup0.StateNote0, 425, 18, y, 1, 12, 0)
            PFontBold = False


            y = 820
            ' HEAD0 entries 13 to 16 switch on up to four payment blocks in a two-by-two grid (x
            ' 30 or 420, y or y + 50). Each block pairs payImage1 to payImage4 with payment text
            ' index 9 to 12.
            If Trim(HEAD0(13).boldtype0) = "1" Then
                listForm.PrintImage(e, payImage1, 30, y, 50, 40)
                listForm.PrintPaymenttext(e, 9, 30, y)
            End If
            If Trim(HEAD0(14).boldtype0) = "1" Then
                listForm.PrintImage(e, payImage2, 30, y + 50, 50, 40)
                listForm.PrintPaymenttext(e, 10, 30, y + 50)
            End If
            If Trim(HEAD0(15).boldtype0) = "1" Then
                listForm.PrintImage(e, payImage3, 420, y, 50, 40)
                listForm.PrintPaymenttext(e, 11, 420, y)
            End If
            If Trim(HEAD0(16).boldtype0) = "1" Then
                listForm.PrintImage(e, payImage4, 420, y + 50, 50, 40)
                listForm.PrintPaymenttext(e, 12, 420, y + 50)
            End If

            y = 925                                                    ' conditions
            ' The conditions box prints only when conditionsF20 is 1. blueBox0 colours only the
            ' rectangle, because PForeColor is reset to black straight after it is drawn.
            If Val(CompSetup0.conditionsF20) = 1 Then
                If Val(CompSetup0.blueBox0) = 1 Then
                    PForeColor = Color.RoyalBlue
                End If
                PDrawWidth = 0.8
                PrintRectangle(e, 15, y - 5, 755, 172, 0, 0)
                PFontName = Trim(CompSetup0.PrintFont0)
                PFontUnderline = False
                PForeColor = Color.Black
                PFontItalic = False
                PFontSize = 12
                PFontBold = True
                Line1 = Trim(CompSetup0.condition0) & "  "
                ' The width is measured with two trailing spaces but the text prints without them,
                ' centred on x 390. For example, a measured width of 200 gives x = 290.
                wid = TextWidth(e, Line1)
                Line1 = Trim(CompSetup0.condition0)
                PrintText(e, Line1, 390 - (wid / 2), y - 3, True)
                PFontSize = 8
                PFontBold = False
                y = y + 18
                ' The conditions body text is read from condition.fil into Rub, replacing the
                ' heading text, and is wrapped in 8-point type.
                rwmod.loadfiletext("condition.fil", Rub, 0)
                PFontName = Trim(CompSetup0.PrintFont0)
                TextLongprint(e, Rub, 735, 30, y, 12, 12, 0)
            End If

            ' Resets font state and sets pageNum to 0 only after a final page, so the next
            ' statement starts from clean shared settings.
            PFontName = Trim(CompSetup0.PrintFont0)
            PFontSize = 10
            PFontBold = False
            PFontItalic = False
            pageNum = 0
        End If
    End Sub
    Sub printStatmentLONG(ByVal e As Object)
        Dim y, wid As Integer
        Dim rubric2 As String = " "
        Dim Line1 As String

        If (Val(CompSetup0.printLhead0) = 1) Or (exportboxs = 1) Then
            Call listForm.PrintLetterhead(e)
        End If
        rubric2 = "Statement"
        If (Val(CompSetup0.printBox0) = 1) Or (exportboxs = 1) Then
            Call listForm.PrintlongformBoxs(e, rubric2)
        End If

        PFontName = Trim(CompSetup0.PrintFont0)
        PFontSize = 16
        PFontBold = True
        PFontItalic = False
        PFontUnderline = False
        PForeColor = Color.Black
        rubric2 = "Statement"
        If (CompSetup0.StatementTaxInv0) = "1" Then
            If Val(AllSetup0.TaxBeforMarkup0) = 0 Then
                Rub = "Tax Invoice Statement"
            Else : Rub = "Invoice / Statement"
            End If
        Else
            Rub = "STATEMENT"
        End If
        wid = TextWidth(e, Rub)
        PrintText(e, Rub, Val(HEAD0(1).width0) + (250 - wid) / 2, CInt(Val(HEAD0(1).height0)) + 5, True)

        Q = 960
        ' ItemizeState0 "1" selects the itemized body; both body routines take the same Q.
        If CompSetup0.ItemizeState0 = "1" Then
            printItemizeStateBody(e, rubric2, Q)
        Else
            printStatementBody(e, rubric2, Q)
        End If

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''   Needs to show total Due on second page
        If Q = 0 Then
            pageNum = pageNum + 1
            Line1 = "TOTAL ON NEXT PAGE"
            PrintText(e, Line1, 470, 1090, True)
        Else
            'need to go out and get  totals for this custr
            Dim record As Integer
            record = 0
            ' Reloads the customer record so custrec0 reflects custrecnum before the points and
            ' terms are printed.
            Call rwmod.loadone("Anamedata.bw3", record, custrecnum, 10, custln)

            PFontSize = 10
            y = 980
            PFontBold = True
            Line1 = "TOTAL  TAX"
            Call PrintText(e, Line1, 670, y + 3, False)
            Line1 = Format$(TaxTotal, "currency")
            Call PrintText(e, Line1, 768, y + 3, False)
            PFontBold = False
            PFontSize = 11
            y = y + 25
            Line1 = "CURRENT"
            Call PrintText(e, Line1, 625, y, False)
            Line1 = Format$(Val(age0(custrecnum).currAge), "currency")
            Call PrintText(e, Line1, 768, y, False)

            y = y + 19
            If Val(age0(custrecnum).dueAge) >= 0 Then
                Line1 = "DUE"
                Call PrintText(e, Line1, 625, y, False)
            Else
                Line1 = "CREDIT"
                Call PrintText(e, Line1, 625, y, False)
            End If
            Line1 = Format$(Val(age0(custrecnum).dueAge), "currency")
            Call PrintText(e, Line1, 768, y, False)
            y = y + 19
            ' Same sign rules as the small form: CREDIT labels for negative amounts, and bold for
            ' any non-zero overdue amount.
            If Val(age0(custrecnum).OdueAge) <> 0 Then PFontBold = True
            If Val(age0(custrecnum).OdueAge) >= 0 Then
                Line1 = "OVER DUE"
                Call PrintText(e, Line1, 625, y, False)
            Else
                Line1 = "CREDIT"
                Call PrintText(e, Line1, 625, y, False)
            End If
            Line1 = Format$(Val(age0(custrecnum).OdueAge), "currency")
            Call PrintText(e, Line1, 768, y, False)
            PFontBold = True
            y = y + 19
            Line1 = "TOTAL DUE"
            Call PrintText(e, Line1, 625, y, False)
            Line1 = Format$(Val(age0(custrecnum).OdueAge) + Val(age0(custrecnum).dueAge), "currency")
            Call PrintText(e, Line1, 768, y, False)
            PFontBold = False
            y = y + 27
            Line1 = "STATEMENT TOTAL"
            Call PrintText(e, Line1, 625, y, False)
            Line1 = Format$(Val(age0(custrecnum).totAge), "currency")
            Call PrintText(e, Line1, 768, y, False)

            'starts from' box with terms
            PFontSize = 10
            y = 1005
            If custrec0.pointYN0 = "1" Then
                PFontSize = 10
                PFontBold = True
                Line1 = "Loyalty  Points Available = " & Trim(custrec0.pointBAL0) & " + " & PointsTotal.ToString & " This " & rubric2 & " When Paid"
                PrintText(e, Line1, 24, y - 21, True)
            End If
            PFontBold = False
            If Val(age0(custrecnum).OdueAge) > 0 Then
                PFontBold = True
                Line1 = "PLEASE PAY"
                PrintText(e, Line1, 340, y, True)
                Line1 = "OVER-DUE NOW"
                PrintText(e, Line1, 325, y + 16, True)
            End If
            PFontBold = False
            Line1 = "Due Status Terms"
            PrintText(e, Line1, 180, y, True)
            If custrec0.md0 = "M" Then                                'set info
                ' Same 30-day cap as the small form: for example, term0 60 prints "30 DAYS".
                If Val(custrec0.term0) > 30 Then                   'and term are valid or 30 day is printed
                    Rub = "30"
                Else
                    Rub = Val(custrec0.term0).ToString             'sets aging terms by terms in customer file data
                End If
                Line1 = Rub & " DAYS"
                PrintText(e, Line1, 195, y + 16, True)
            Else
                PFontBold = True
                Line1 = "DUE NOW"
                PrintText(e, Line1, 195, y + 16, True)
            End If
            PFontBold = False
            Line1 = "All aging starts from"
            PrintText(e, Line1, 23, y, True)
            If custrec0.md0 = "M" Then
                Line1 = "the 1st of the Month."
                PrintText(e, Line1, 22, y + 16, True)
            Else
                Line1 = "the Date of Invoice."
                PrintText(e, Line1, 22, y + 16, True)
            End If

            y = 1041                                                    ' invoice notes
            PFontSize = 10
            TextLongprint(e, CompSetup0.invnote10, 425, 18, y, 2, 12, 0)

            y = 1066                                                    ' invoice notes
            PFontSize = 10
            TextLongprint(e, CompSetup0.invnote20, 425, 18, y, 2, 12, 0)
            PFontBold = True
            y = 1092                                                    ' state values
            PFontSize = 10
            TextLongprint(e, CompSetup0.StateNote0, 425, 18, y, 1, 12, 0)
            PFontBold = False

            PFontName = Trim(CompSetup0.PrintFont0)
            PFontSize = 10
            PFontItalic = False
            ' Clearing pageNum here lets the next customer's statement start numbering afresh.
            pageNum = 0
        End If
    End Sub


    ''' <summary>
    ''' Emails statements for the selected customers, using the mode picked in utilform and returned
    ''' through K.
    ''' </summary>
    Private Sub EMailBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EMailBut.Click
        Dim idx As Integer
        agelist.Select()
        ' Checks in order: empty list, no selection, then every selected customer's email flag.
        ' One customer without a flag stops the whole send. agetemp0 is 1-based, hence I + 1.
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
                MsgBox("One of the Selected Customers Does not have an Email Address" & Chr(13) &
                 "Check for an 'E' in the 'Eml' column.", MsgBoxStyle.Critical, "Emailing Stopped")
                Exit Sub
            End If
        Next
        'make sure one clicked iteam is highlighted
        If agelist.FocusedItem.Selected = False Then
            ' The single-send path below picks its customer from FocusedItem, so the focused row
            ' must also be one of the selected rows.
            MsgBox("The Select Statement with focus is not one of the Highlighted statements." & Chr(13) &
              "Please Click and re-Highlight Even if it looks ok.", MsgBoxStyle.Critical, "Statement list ")
            Exit Sub
        End If

        ' sec defaults to 1 and is overwritten only when several customers are selected.
        sec = 1
        utilform.PickPanel.Visible = True
        ' With several customers selected, the default buttons and ShowCk are hidden in utilform.
        ' ShowCk and OPTpanel are restored once the dialog closes.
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
        utilform.ShowDialog()
        utilform.ShowCk.Visible = True
        utilform.OPTpanel.Visible = True
        Activate()
        Me.BringToFront()

        ' K = 0 after the modal dialog means nothing was chosen, so the handler leaves without
        ' sending.
        If K = 0 Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        If agelist.SelectedIndices.Count > 1 Then
            ' Val turns blank, cancelled or non-numeric input into 0. That value, like any value
            ' outside 1 to 60 (for example "90"), falls back to 3.
            sec = Val(InputBox("Set time delay between emails default is 3 sec." & Chr(13) & "( 1 to 60 )", "Send Timer", "3"))
            If sec < 1 Or sec > 60 Then
                sec = 3
            End If
            ' The read-receipt and copy options on EmailForm are asked and set only for
            ' multi-customer sends.
            If MsgBox("Do you wish to have a Email 'Read Receipt' Returned for emailed Statements?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, " Read Receipt ") = MsgBoxResult.No Then
                EmailForm.ReadreceiptCk.Checked = False
            Else : EmailForm.ReadreceiptCk.Checked = True
            End If

            If MsgBox("Do you wish to have a Email COPY Sent to Your Default Email Program?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, " COPY TO YOU ") = MsgBoxResult.No Then
                EmailForm.copyCk.Checked = False
            Else : EmailForm.copyCk.Checked = True
            End If
        End If
        emailType = K
        emailsendlable.Visible = True
        ' For K = 9 a PDF is exported first with doctype 6, then control falls into the K 8/9
        ' block, which exports again using the layout doctype.
        If K = 9 Then
            doctype = 6                         'lock for statement write to pdf
            pageNum = 1
            J = 0
            I = 0
            exportPdfToEmail()
        End If
        If K = 8 Or K = 9 Then
            ' The layout setting is offset by 10, e.g. stateLayout0 2 gives doctype 12.
            doctype = Val(CompSetup0.stateLayout0) + 10
            ' Single send: the focused row's customer is loaded, its statement array built,
            ' exported and handed to emailStatDefaultDirect; the handler then exits without
            ' running the loop.
            custrecnum = Val(agetemp0(agelist.FocusedItem.Index + 1).actrecnum0)
            Dim record As Integer = 0
            Call rwmod.loadone("Anamedata.bw3", record, custrecnum, 10, custln)
            Call loadStatmentARAY()
            pageNum = 1
            J = 0
            I = 0
            Call exportPdfToEmail()
            EmailForm.emailStatDefaultDirect()
            Me.Cursor = Cursors.Default
            emailsendlable.Visible = False
            Activate()
            Me.BringToFront()
            Exit Sub
        End If
        ' Sends one statement per selected row. Record numbers of 1 or less are skipped, though
        ' their record is still loaded.
        For Each idx In agelist.SelectedIndices
            custrecnum = Val(agetemp0(idx + 1).actrecnum0)
            Dim record As Integer = 0
            Call rwmod.loadone("Anamedata.bw3", record, custrecnum, 10, custln)
            If custrecnum > 1 Then
                emailsendlable.Text = " Sending Email To Account " & CStr(custrecnum)
                emailsendlable.Refresh()
                doctype = Val(CompSetup0.stateLayout0) + 10
                loadStatmentARAY()
                J = 0
                I = 0
                pageNum = 1
                ' Running totals, counters and page number are zeroed per customer so one
                ' statement's figures never carry into the next.
                temptot = 0
                tot = 0
                subtot = 0
                Gtot = 0
                PointsTotal = 0
                TaxTotal = 0
                ivlin = 0
                ' The form is disabled while each statement is sent and re-enabled afterwards,
                ' blocking clicks during the send.
                Me.Enabled = False
                ' Modes 2 and 4 export a PDF before emailStatement; every other mode calls
                ' emailStatement directly.
                If K = 4 Or K = 2 Then
                    exportPdfToEmail()
                    Call emailStatement()
                Else
                    Call emailStatement()
                End If

                Me.Enabled = True
            End If

        Next
        ' Restores the cursor, hides the progress label and brings this form back to the front
        ' after all sends.
        Me.Cursor = Cursors.Default
        emailsendlable.Visible = False
        Activate()
        Me.BringToFront()

    End Sub

End Class
