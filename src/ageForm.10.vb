' Builds the HTML email bodies for a customer's statement and handles this form's shortcut keys,
' side-panel toggle and list-scrolling buttons. GetHTMLStatMessage renders the whole statement:
' letterhead, title, customer block, one row per entry in invStatementAray0 from 1 to stateEndi,
' aged totals from age0(custrecnum), payment text blocks and optional conditions.
' GetPdfStatMessage renders only the letterhead, a notice that the statement is attached as a PDF,
' and the conditions. Both read shared state (custrecnum, custrec0, CompSetup0, HEAD0, NetPath,
' emailType) that must be set before the call, and both overwrite HEAD0(0) and the shared scratch
' string Rub. The scroll buttons drive agelist through keyRepeat, and releasing or leaving any of
' them clears keyrept.
Partial Public Class ageForm
    Inherits System.Windows.Forms.Form

#Region "email statement"

    Function GetHTMLStatMessage() As String
        Dim invhtml As New HTMLProducer.HTMLMake
        ' Any runtime error from here on goes straight to the next statement, so a missing record
        ' or file gives a partial page rather than an exception.
        On Error Resume Next
        Dim fnm As String = "Anamedata.bw3"
        Dim RepHEad0 As String
        Dim amt1, amt2 As String
        Dim refName As String

        ' endS is 0 for this load call and is set to stateEndi before the invoice loop.
        J = 0
        Dim endS As Integer = 0
        loadone(fnm, endS, custrecnum, 10, custln)
        '********* head line
        invhtml.StartTable(HTMLProducer.HTMLTableBorderStyle.None)
        invhtml.ColumnHeaderWidths(New Integer() {100, 0})
        invhtml.ColumnHeaderAlignments( _
            New HTMLProducer.HTMLColumnAlignment() {HTMLProducer.HTMLColumnAlignment.Center, HTMLProducer.HTMLColumnAlignment.Center})
        ' The letterhead is looked up per computer. If that file is not under NetPath, a small 360
        ' by 10 white.jpg is used in its place.
        HEAD0(0).textdata0 = "lheadpic-" & computer & ".jpg"
        HEAD0(0).width0 = 650
        HEAD0(0).height0 = 165
        If IO.File.Exists(NetPath & Trim(HEAD0(0).textdata0)) Then
        Else
            HEAD0(0).textdata0 = "white.jpg"
            HEAD0(0).width0 = 360
            HEAD0(0).height0 = 10
        End If

        ' When NetPath is empty, the existence check above resolves against the current directory,
        ' so the image link is made absolute with CurDir.
        If NetPath = "" Then
            invhtml.TableHeaderCaptions( _
            New String() {invhtml.HTMLImageLink(CurDir() & "\" & Trim(HEAD0(0).textdata0)), ""})
        Else
            invhtml.TableHeaderCaptions( _
                            New String() {invhtml.HTMLImageLink(NetPath & Trim(HEAD0(0).textdata0)), ""})
        End If
        invhtml.EndTable()
        invhtml.StartTable(HTMLProducer.HTMLTableBorderStyle.Solid)
        invhtml.ColumnHeaderWidths(New Integer() {25, 50, 25})
        invhtml.ColumnHeaderAlignments(New HTMLProducer.HTMLColumnAlignment() _
        {HTMLProducer.HTMLColumnAlignment.Center, HTMLProducer.HTMLColumnAlignment.Center, HTMLProducer.HTMLColumnAlignment.Center})
        RepHEad0 = "Statement"
        ' The title is "Tax Invoice Statement" when StatementTaxInv0 is "1" and TaxBeforMarkup0 is
        ' numerically zero. It is "Invoice / Statement" when that flag is set and the value is
        ' nonzero, and "STATEMENT" otherwise.
        If CompSetup0.StatementTaxInv0 = "1" Then
            If Val(AllSetup0.TaxBeforMarkup0) = 0 Then
                Rub = "Tax Invoice Statement"
            Else
                Rub = "Invoice / Statement"
            End If
        Else
            Rub = "STATEMENT"
        End If
        invhtml.TableHeaderCaptions( _
New String() {" ", invhtml.HTMLSpecialFontString(Rub, "Arial", 4, HTMLProducer.HTMLFontStyle.Strong), " "})
        invhtml.EndTable()

        invhtml.FontSize = 1
        invhtml.WriteSpace()
        invhtml.FontSize = 2
        invhtml.FontName = "Arial"
        invhtml.StartTable(HTMLProducer.HTMLTableBorderStyle.None)
        invhtml.ColumnHeaderWidths(New Integer() {5, 50, 25, 20})
        invhtml.ColumnHeaderAlignments(New HTMLProducer.HTMLColumnAlignment() _
            {HTMLProducer.HTMLColumnAlignment.Left, HTMLProducer.HTMLColumnAlignment.Left, HTMLProducer.HTMLColumnAlignment.Right, _
             HTMLProducer.HTMLColumnAlignment.Left})
        ' The statement number joins the account number, datedash0, the last two digits of the
        ' year, and the month and day as two digits each. Account 57 with datedash0 "-", a year
        ' ending in 30, month 4 and day 9 gives "57-300409".
        invhtml.TableAddInlineRow( _
                   New String() {"To:", "  ", RepHEad0 & " No.= ", custrecnum.ToString & datedash0 & Mid(Trim(Str(sYear)), 3, 2) & Format(sMon, "00") & Format(sDay, "00")})
        ' When there is no first name, only the surname is shown. Otherwise the two are joined by
        ' two spaces.
        If Trim(custrec0.first0) = "" Then
            Rub = Trim(custrec0.name0)
        Else
            Rub = Trim(custrec0.first0) & "  " & Trim(custrec0.name0)
        End If
        invhtml.TableAddInlineRow( _
                   New String() {" ", Rub, RepHEad0 & " Date = ", Format(sDay, "00") & datedash0 & Format(sMon, "00") & datedash0 & Format(sYear, "0000")})
        invhtml.TableAddInlineRow( _
                   New String() {" ", Trim(custrec0.contact0), "Account Number = ", custrecnum.ToString})
        ' A numerically zero add2Tag0 selects the main address fields, and any other value selects
        ' the D-prefixed alternate address. The same test picks city and postcode below.
        If Val(custrec0.add2Tag0) = 0 Then
            Rub = Trim(custrec0.add0)
        Else
            Rub = Trim(custrec0.Dadd0)
        End If
        invhtml.TableAddInlineRow( _
                   New String() {" ", Rub, "Client Phone = ", IvTopRec0.ph0})
        If Val(custrec0.add2Tag0) = 0 Then
            Rub = Trim(custrec0.city0) & "  " & Trim(custrec0.post0)
        Else
            Rub = Trim(custrec0.Dcity0) & "  " & Trim(custrec0.Dpost0)
        End If
        invhtml.TableAddInlineRow( _
                   New String() {" ", Rub, "Client Mobile = ", custrec0.MOB0})
        invhtml.TableAddInlineRow( _
                   New String() {" ", Trim(custrec0.email0), "ABN / Tax No. = ", custrec0.taxnum0})
        invhtml.EndTable()

        invhtml.FontSize = 1
        invhtml.WriteSpace()
        invhtml.FontSize = 2
        invhtml.FontName = "Times New Roman"
        invhtml.StartTable(HTMLProducer.HTMLTableBorderStyle.Solid)
        invhtml.ColumnHeaderWidths(New Integer() {10, 50, 10, 10, 6, 14})
        invhtml.TableHeaderCaptions( _
        New String() {invhtml.HTMLSpecialFontString(" No. ", "Arial", 2, HTMLProducer.HTMLFontStyle.Strong), invhtml.HTMLSpecialFontString(" Reference", "Arial", 2, HTMLProducer.HTMLFontStyle.Strong), invhtml.HTMLSpecialFontString("Job No. ", "Arial", 2, HTMLProducer.HTMLFontStyle.Strong), invhtml.HTMLSpecialFontString("Paid ", "Arial", 2, HTMLProducer.HTMLFontStyle.Strong), invhtml.HTMLSpecialFontString("Date ", "Arial", 2, HTMLProducer.HTMLFontStyle.Strong), invhtml.HTMLSpecialFontString("Status", "Arial", 2, HTMLProducer.HTMLFontStyle.Strong), invhtml.HTMLSpecialFontString("Amount ", "Arial", 2, HTMLProducer.HTMLFontStyle.Strong)})

        invhtml.ColumnHeaderAlignments(New HTMLProducer.HTMLColumnAlignment() _
          {HTMLProducer.HTMLColumnAlignment.Left, HTMLProducer.HTMLColumnAlignment.Left, HTMLProducer.HTMLColumnAlignment.Right, _
           HTMLProducer.HTMLColumnAlignment.Right, HTMLProducer.HTMLColumnAlignment.Right, HTMLProducer.HTMLColumnAlignment.Right, _
           HTMLProducer.HTMLColumnAlignment.Right})
        J = 0
        endS = stateEndi
        ' Each pass loads one invoice by prefix and number. The row then reads IvTopRec0 and
        ' ivlist0, which that load leaves in place.
        For J = 1 To endS
            loadInvoice(invStatementAray0(J).SPre0, Val(invStatementAray0(J).SIvNum0))
            amt1 = " "
            amt2 = " "
            ' Only invoices not marked "P" (paid) add to TaxTotal and PointsTotal. These running
            ' totals feed the loyalty line and the Tax Total row after the loop.
            If invStatementAray0(J).SIvAge0 <> "P" Then
                ' After a part payment, only the unpaid share of the tax is counted. With total
                ' 110, paid 55 and tax 10: subtot is 2.0000 and temptot is 10 - 10/2 = 5.
                If Val(IvTopRec0.PartPaid0) <> 0 Then
                    subtot = Format(Val(IvTopRec0.invTotal0) / Val(IvTopRec0.PartPaid0), "0.0000")
                    If subtot <> 0 Then temptot = Val(IvTopRec0.invtaxtot0) - Format(Val(IvTopRec0.invtaxtot0) / subtot, "0.0000") Else temptot = Val(IvTopRec0.invtaxtot0)
                Else
                    temptot = Val(IvTopRec0.invtaxtot0)
                End If
                TaxTotal = TaxTotal + temptot
                PointsTotal = PointsTotal + Val(IvTopRec0.pointBAL0)
            End If

            ' For an unpaid invoice, the Paid column shows the part payment, if any. The Amount
            ' column shows what is left: total 110 with 55 part-paid shows 55 in each.
            If Val(IvTopRec0.PartPaid0) <> 0 And invStatementAray0(J).SIvAge0 <> "P" Then
                amt1 = Format(Val(IvTopRec0.PartPaid0), "c")
            End If
            ' Maps the age code to the Status column. A code other than C, P, D or O leaves Rub
            ' holding its previous value, which is the prior row's status or the last address
            ' line.
            If invStatementAray0(J).SIvAge0 = "C" Then Rub = "Curr."
            If invStatementAray0(J).SIvAge0 = "P" Then Rub = "Paid"
            If invStatementAray0(J).SIvAge0 = "D" Then Rub = "Due"
            If invStatementAray0(J).SIvAge0 = "O" Then Rub = "O.Due"
            If invStatementAray0(J).SIvAge0 <> "P" Then
                amt2 = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "c")
            Else
                ' A fully paid invoice shows its whole total under Paid and leaves Amount blank.
                amt1 = Format(Val(IvTopRec0.invTotal0), "c")
            End If
            ' Chooses the Reference column, matching names trimmed and case-insensitively. When
            ' the invoice is in the customer's own name, the first line item is used if its part
            ' number starts with "*". Failing that, the order label and order number are used, and
            ' failing that, the name itself. A different name on the invoice is always shown as
            ' is.
            If Trim(UCase(custrec0.name0)) = Trim(UCase(IvTopRec0.name0)) Then
                If Mid(ivlist0(1).partnum0, 1, 1) = "*" Then
                    refName = RTrim(ivlist0(1).partnum0 & ivlist0(1).partname0)
                Else
                    If Trim(IvTopRec0.order0) <> "" Then
                        refName = Trim(AllSetup0.InvOrderName0) & " = " & Trim(IvTopRec0.order0)
                    Else
                        refName = Trim(IvTopRec0.name0)
                    End If
                End If
            Else
                refName = Trim(IvTopRec0.name0)
            End If

            ' The reference is padded or cut to exactly 40 characters. The date is built as
            ' day-month and the last two characters of IYear0.
            invhtml.TableAddInlineRow( _
              New String() {invStatementAray0(J).SPre0 & Val(invStatementAray0(J).SIvNum0).ToString, _
               Mid(refName & Space(40), 1, 40), IvTopRec0.job0, amt1, IvTopRec0.IDay0 & "-" & IvTopRec0.IMonth0 & "-" & Mid(IvTopRec0.IYear0, 3, 2), Rub, amt2})

        Next

        invhtml.EndTable()
        ' Shown only when pointYN0 is "1". It gives the stored points balance and, separately, the
        ' points the unpaid invoices on this statement will add.
        If custrec0.pointYN0 = "1" Then
            invhtml.WriteLine("Loyalty  Points Available = " & Trim(custrec0.pointBAL0) & " + " & PointsTotal.ToString & " This " & RepHEad0 & " When Paid")
        End If
        invhtml.WriteSpace()
        invhtml.FontSize = 2
        invhtml.StartTable(HTMLProducer.HTMLTableBorderStyle.Solid)
        invhtml.ColumnHeaderWidths(New Integer() {60, 20, 20})
        invhtml.ColumnHeaderAlignments(New HTMLProducer.HTMLColumnAlignment() _
              {HTMLProducer.HTMLColumnAlignment.Left, HTMLProducer.HTMLColumnAlignment.Right, HTMLProducer.HTMLColumnAlignment.Right})
        Rub = " "
        Rub = Format(TaxTotal, "currency")
        invhtml.TableAddInlineRow( _
                   New String() {invhtml.HTMLSpecialFontString("NOTES:", "Arial", 2, HTMLProducer.HTMLFontStyle.Strong), "Tax Total =", Rub})
        ' Capitalises the note: the first character is upper-cased and the next 60 are
        ' lower-cased, padded with spaces that Trim later removes. "PAY WITHIN TERMS" becomes "Pay
        ' within terms".
        B = UCase(Mid(CompSetup0.invnote10 & " ", 1, 1)) & LCase(Mid((CompSetup0.invnote10 & Space(60)), 2, 60))
        invhtml.TableAddInlineRow( _
                 New String() {Trim(B), "Current =", Format(Val(age0(custrecnum).currAge), "currency") & " "})
        B = UCase(Mid(CompSetup0.invnote20 & " ", 1, 1)) & LCase(Mid((CompSetup0.invnote20 & Space(60)), 2, 60))
        ' A negative due amount is the same figure labelled "Credit".
        If Val(age0(custrecnum).dueAge) >= 0 Then
            invhtml.TableAddInlineRow( _
                   New String() {Trim(B), "Due =", Format(Val(age0(custrecnum).dueAge), "currency") & " "})
        Else
            invhtml.TableAddInlineRow( _
                  New String() {Trim(B), "Credit =", Format(Val(age0(custrecnum).dueAge), "currency") & " "})
        End If
        Rub = Format(Val(age0(custrecnum).OdueAge), "currency")
        ' A positive overdue amount gets a bold "PLEASE PAY OVER-DUE NOW" row. Zero shows plainly,
        ' and a negative value is labelled "Credit".
        If Val(age0(custrecnum).OdueAge) > 0 Then
            C = "PLEASE PAY OVER-DUE NOW"
            invhtml.TableAddInlineRow( _
                      New String() {invhtml.HTMLSpecialFontString(C, "", 2, HTMLProducer.HTMLFontStyle.Strong), invhtml.HTMLSpecialFontString("Over Due =", "", 2, HTMLProducer.HTMLFontStyle.Strong), invhtml.HTMLSpecialFontString(Rub, "", 2, HTMLProducer.HTMLFontStyle.Strong)})
        ElseIf Val(age0(custrecnum).OdueAge) >= 0 Then
            invhtml.TableAddInlineRow( _
                   New String() {" ", "Over Due =", Rub & " "})
        Else
            invhtml.TableAddInlineRow( _
                 New String() {" ", "Credit =", Rub & " "})
        End If
        ' The extra note row is skipped only when StateNote0 equals exactly 60 spaces.
        If CompSetup0.StateNote0 <> Space(60) Then
            invhtml.TableAddInlineRow( _
                 New String() {CompSetup0.StateNote0, " ", " "})
        End If
        C = "Due Status Terms = "
        ' Monthly ("M") accounts show their term in days, capped at 30: a term of 45 shows "30
        ' DAYS" and 14 shows "14 DAYS". Any other account shows "DUE NOW".
        If custrec0.md0 = "M" Then
            If Val(custrec0.term0) > 30 Then
                Rub = "30"
            Else
                Rub = Val(custrec0.term0).ToString
            End If
            C = C & Rub & " DAYS"
        Else
            C = C & "DUE NOW"
        End If
        Rub = Format(Val(age0(custrecnum).totAge), "currency")
        invhtml.TableAddInlineRow( _
                   New String() {invhtml.HTMLSpecialFontString(C, "", 2, HTMLProducer.HTMLFontStyle.Strong), "Statement Total =", Rub & " "})

        invhtml.EndTable()
        invhtml.WriteSpace()
        invhtml.StartTable(HTMLProducer.HTMLTableBorderStyle.None)
        invhtml.ColumnHeaderWidths(New Integer() {50, 50})
        invhtml.ColumnHeaderAlignments(New HTMLProducer.HTMLColumnAlignment() _
              {HTMLProducer.HTMLColumnAlignment.Left, HTMLProducer.HTMLColumnAlignment.Left})
        '************************************
        Dim bank1() As String
        Dim bank2() As String
        Dim phone() As String
        Dim phone1() As String
        ' These allocate four slots each. Only indices 1 to 3 are printed, so a text block that is
        ' turned off still fills its three cells with spaces.
        ReDim Preserve bank1(0 To 3)
        ReDim Preserve bank2(0 To 3)
        ReDim Preserve phone(0 To 3)
        ReDim Preserve phone1(0 To 3)
        ' HEAD0 entries 13 to 16 switch on payment text blocks 9 to 12. Blocks 9 and 11 fill the
        ' first three rows side by side, and blocks 10 and 12 the next three. If SplitPayText
        ' returns fewer than four elements, the out-of-range index error is skipped and that row
        ' is not added.
        If Trim(HEAD0(13).boldtype0) = "1" Then
            bank1 = listForm.SplitPayText(9)
        Else
            bank1(1) = " "
            bank1(2) = " "
            bank1(3) = " "
        End If

        If Trim(HEAD0(15).boldtype0) = "1" Then
            bank2 = listForm.SplitPayText(11)
        Else
            bank2(1) = " "
            bank2(2) = " "
            bank2(3) = " "
        End If

        invhtml.TableAddInlineRow(New String() {bank1(1), bank2(1)})
        invhtml.TableAddInlineRow(New String() {bank1(2), bank2(2)})
        invhtml.TableAddInlineRow(New String() {bank1(3), bank2(3)})
        invhtml.TableAddInlineRow(New String() {" ", " "})

        If Trim(HEAD0(14).boldtype0) = "1" Then
            phone = listForm.SplitPayText(10)
        Else
            phone(1) = " "
            phone(2) = " "
            phone(3) = " "
        End If

        If Trim(HEAD0(16).boldtype0) = "1" Then
            phone1 = listForm.SplitPayText(12)
        Else
            phone1(1) = " "
            phone1(2) = " "
            phone1(3) = " "
        End If


        invhtml.TableAddInlineRow(New String() {phone(1), phone1(1)})
        invhtml.TableAddInlineRow(New String() {phone(2), phone1(2)})
        invhtml.TableAddInlineRow(New String() {phone(3), phone1(3)})
        invhtml.TableAddInlineRow(New String() {" ", " "})
        invhtml.EndTable()

        ' Email type 3 appends the conditions heading and the text of condition.fil to this full
        ' statement.
        If emailType = 3 Then
            invhtml.StartTable(HTMLProducer.HTMLTableBorderStyle.Solid)
            invhtml.ColumnHeaderWidths(New Integer() {25, 50, 25})
            invhtml.ColumnHeaderAlignments(New HTMLProducer.HTMLColumnAlignment() _
               {HTMLProducer.HTMLColumnAlignment.Center, HTMLProducer.HTMLColumnAlignment.Center, HTMLProducer.HTMLColumnAlignment.Center})
            invhtml.TableHeaderCaptions( _
       New String() {" ", invhtml.HTMLSpecialFontString(Trim(CompSetup0.condition0), "Arial", 4, HTMLProducer.HTMLFontStyle.Strong), " "})
            invhtml.EndTable()
            '*********************************************
            loadfiletext("condition.fil", Rub, 0)
            A = ""
            p2 = Len(Rub)
            ' Writes one line per carriage return. The CR itself becomes the first character of
            ' the next accumulated line, so "a" CR LF "b" writes "a" and then CR LF "b". The
            ' remainder is written only if something other than CR and LF is left in it.
            For I = 1 To p2
                If Mid(Rub, I, 1) = vbCr Then
                    invhtml.WriteLine(A)
                    A = ""
                End If
                A = A & Mid(Rub, I, 1)
            Next
            If Replace(Replace(A, vbCr, ""), vbLf, "") <> "" Then invhtml.WriteLine(A)
            invhtml.WriteLine(" ")
        End If
        invhtml.FontSize = 1
        invhtml.WriteSpace()
        ' The footer is set in grey at font size 0.
        invhtml.WriteLine(invhtml.HTMLSpecialFontString("<font color=#c0c0c0> Software Copyright www.vendor.example", "Times New Roman", 0, HTMLProducer.HTMLFontStyle.Normal))

        Return invhtml.HTML

    End Function
    ''' <summary>
    ''' Builds the short body used when the statement is sent as a PDF attachment. It uses the same
    ''' letterhead fallback and title choice as GetHTMLStatMessage but has no customer or invoice
    ''' data. The conditions are added only for email type 4.
    ''' </summary>
    Function GetPdfStatMessage() As String
        Dim invhtml As New HTMLProducer.HTMLMake
        On Error Resume Next
        invhtml.StartTable(HTMLProducer.HTMLTableBorderStyle.None)
        invhtml.ColumnHeaderWidths(New Integer() {100, 0})
        invhtml.ColumnHeaderAlignments( _
            New HTMLProducer.HTMLColumnAlignment() {HTMLProducer.HTMLColumnAlignment.Center, HTMLProducer.HTMLColumnAlignment.Center})
        HEAD0(0).textdata0 = "lheadpic-" & computer & ".jpg"
        HEAD0(0).width0 = 650
        HEAD0(0).height0 = 165
        If IO.File.Exists(NetPath & Trim(HEAD0(0).textdata0)) Then
        Else
            HEAD0(0).textdata0 = "white.jpg"
            HEAD0(0).width0 = 360
            HEAD0(0).height0 = 10
        End If

        If NetPath = "" Then
            invhtml.TableHeaderCaptions( _
            New String() {invhtml.HTMLImageLink(CurDir() & "\" & Trim(HEAD0(0).textdata0)), ""})
        Else
            invhtml.TableHeaderCaptions( _
                            New String() {invhtml.HTMLImageLink(NetPath & Trim(HEAD0(0).textdata0)), ""})
        End If

        invhtml.EndTable()
        '******* find the type of statement
        invhtml.StartTable(HTMLProducer.HTMLTableBorderStyle.Solid)
        ' The narrow 1/98/1 columns let the red attachment notice span almost the full width.
        invhtml.ColumnHeaderWidths(New Integer() {1, 98, 1})
        invhtml.ColumnHeaderAlignments(New HTMLProducer.HTMLColumnAlignment() _
        {HTMLProducer.HTMLColumnAlignment.Center, HTMLProducer.HTMLColumnAlignment.Center, HTMLProducer.HTMLColumnAlignment.Center})

        If CompSetup0.StatementTaxInv0 = "1" Then
            If Val(AllSetup0.TaxBeforMarkup0) = 0 Then
                Rub = "Tax Invoice Statement"
            Else
                Rub = "Invoice / Statement"
            End If
        Else
            Rub = "STATEMENT"
        End If

        invhtml.TableHeaderCaptions( _
                 New String() {"", invhtml.HTMLSpecialFontString("<font color=#ff0000 > NOTE: Your " & Rub & " is Attached as a PDF File", "Arial", 3, HTMLProducer.HTMLFontStyle.Strong), ""})
        invhtml.EndTable()

        invhtml.FontSize = 1
        invhtml.WriteSpace()
        '**********************
        If emailType = 4 Then
            invhtml.StartTable(HTMLProducer.HTMLTableBorderStyle.Solid)
            invhtml.ColumnHeaderWidths(New Integer() {25, 50, 25})
            invhtml.ColumnHeaderAlignments(New HTMLProducer.HTMLColumnAlignment() _
               {HTMLProducer.HTMLColumnAlignment.Center, HTMLProducer.HTMLColumnAlignment.Center, HTMLProducer.HTMLColumnAlignment.Center})
            invhtml.TableHeaderCaptions( _
       New String() {" ", invhtml.HTMLSpecialFontString(Trim(CompSetup0.condition0), "Arial", 4, HTMLProducer.HTMLFontStyle.Strong), " "})
            invhtml.EndTable()
            '*********************************************
            loadfiletext("condition.fil", Rub, 0)
            A = ""
            p2 = Len(Rub)
            For I = 1 To p2
                If Mid(Rub, I, 1) = vbCr Then
                    invhtml.WriteLine(A)
                    A = ""
                End If
                A = A & Mid(Rub, I, 1)
            Next
            If Replace(Replace(A, vbCr, ""), vbLf, "") <> "" Then invhtml.WriteLine(A)
        End If
        invhtml.FontSize = 1
        invhtml.WriteSpace()
        invhtml.WriteLine(invhtml.HTMLSpecialFontString("<font color=#c0c0c0> Software Copyright www.vendor.example", "Times New Roman", 0, HTMLProducer.HTMLFontStyle.Normal))
        Return invhtml.HTML
    End Function
#End Region

    Private Sub ageForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Escape runs the exit button and F1 the help button. SuppressKeyPress keeps either key
        ' from also reaching the focused control.
        If e.KeyData = Keys.Escape Then texitbut_Click(0, e) : e.SuppressKeyPress = True
        If e.KeyData = Keys.F1 Then helpBut_Click(0, e) : e.SuppressKeyPress = True
    End Sub

    Private Sub openSBarBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles openBut.Click, openSBarBut.Click
        ' Hiding the scroll panel narrows the form to 1094 on screens wider than that, and to 1024
        ' otherwise. Showing it widens the form to 1148 and recentres it only when the screen is
        ' wider than 1148; otherwise the width is left unchanged.
        If scrollPanel.Visible = True Then
            scrollPanel.Visible = False
            openSBarBut.Visible = True
            If Screen.FromControl(Me).WorkingArea.Size.Width > 1094 Then
                Me.Width = 1094
            Else
                Me.Width = 1024
            End If
        Else
            scrollPanel.Visible = True
            openSBarBut.Visible = False

            If Screen.FromControl(Me).WorkingArea.Size.Width > 1148 Then
                Me.Width = 1148
                Me.CenterToScreen()
            End If
        End If
    End Sub

    Private Sub PTopBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PTopBut.Click
        ' agelist must have focus first so the sent key moves its selection. The True argument
        ' waits until the key has been processed.
        agelist.Focus()
        My.Computer.Keyboard.SendKeys("{HOME}", True)
    End Sub

    Private Sub PBotBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBotBut.Click
        agelist.Focus()
        My.Computer.Keyboard.SendKeys("{END}", True)
    End Sub

    Private Sub upBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles upBut.MouseDown
        ' Each scroll button passes its own key name to keyRepeat for agelist. keyrept is cleared
        ' by the mouse-up and mouse-leave handlers below.
        keyRepeat("{UP}", agelist, Nothing)

    End Sub

    Private Sub DnBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DnBut.MouseDown
        keyRepeat("{DOWN}", agelist, Nothing)


    End Sub

    Private Sub PUpBut_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles PUpBut.MouseDown

        keyRepeat("{PGUP}", agelist, Nothing)

    End Sub

    Private Sub PDnBut_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles PDnBut.MouseDown
        keyRepeat("{PGDN}", agelist, Nothing)

    End Sub

    ''' <summary>
    ''' This handler is shared by six buttons. Releasing any of them clears keyrept and returns
    ''' focus to agelist.
    ''' </summary>
    Private Sub upBut_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LeftBut.MouseUp, PDnBut.MouseUp, DnBut.MouseUp, RighBut.MouseUp, PUpBut.MouseUp, upBut.MouseUp
        keyrept = 0
        agelist.Focus()
    End Sub
    ''' <summary>
    ''' Moving the pointer off a button while it is held clears keyrept just as releasing it does,
    ''' so no button is left active after the pointer has gone.
    ''' </summary>
    Private Sub upBut_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LeftBut.MouseLeave, PDnBut.MouseLeave, DnBut.MouseLeave, RighBut.MouseLeave, PUpBut.MouseLeave, upBut.MouseLeave
        keyrept = 0
        agelist.Focus()
    End Sub
End Class
