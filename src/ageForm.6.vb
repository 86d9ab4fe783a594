' Prints one page of a customer statement body: the customer address, contact numbers, reference
' fields, column headings and dividers, then each invoice in the statement with its line items
' beneath it. The customer comes from custrec0 and each invoice from IvTopRec0 and ivlist0, all in
' invModule, and printing runs through the Printing helpers. The position counters J and ivlin,
' and the totals TaxTotal and PointsTotal, live in invModule and persist between calls. When the
' page fills, bottom is set to 0 and the sub returns with J and ivlin unchanged, so the next call
' resumes at the same invoice or line.
Partial Public Class ageForm
    Inherits System.Windows.Forms.Form

    Private Sub printItemizeStateBody(ByVal e As Object, ByVal ivname As String, ByRef bottom As Integer)

        ' Any runtime error jumps to the handler at the end, which shows a message and leaves the
        ' shared counters as they were at the error.
        On Error GoTo DbErrorHandler

        Dim customerPath As String = "Anamedata.bw3"
        Dim TargetNum As Integer = 0

        ' The customer fields printed below are read from custrec0 after this call, which is given
        ' custrecnum.
        rwmod.loadone(customerPath, TargetNum, invModule.custrecnum, 10, invModule.custln)

        Dim BPosX As Integer = 5
        Dim BPosY As Integer = 225
        ' Write out the address 
        Printing.PFontSize = 12
        Printing.PFontName = Trim(invModule.CompSetup0.printFont0)
        Printing.PFontBold = False
        Printing.PFontItalic = False
        ' The address block starts at y = 230, and each following line is 18 units lower.
        BPosY = BPosY + 5
        Printing.PrintText(e, "To: ", 65, BPosY)
        ' With no first name, only the surname prints, so there is no leading gap.
        If Trim(invModule.custrec0.first0) = "" Then
            Printing.PrintText(e, Trim(invModule.custrec0.name0), 100, BPosY)
        Else
            Printing.PrintText(e, Trim(invModule.custrec0.first0) & "  " & Trim(invModule.custrec0.name0), 100, BPosY)
        End If
        If Trim(invModule.custrec0.contact0) <> "" Then
            BPosY = BPosY + 18
            Printing.PrintText(e, Trim(invModule.custrec0.contact0), 100, BPosY)
        End If
        BPosY = BPosY + 18
        ' A zero add2Tag0 selects the main address fields; any other value prints the D-prefixed
        ' address fields instead.
        If Val(invModule.custrec0.add2Tag0) = 0 Then
            Printing.PrintText(e, Trim(invModule.custrec0.add0), 100, BPosY)
            BPosY = BPosY + 18
            ' A city wider than 300 units gets its own line, with the postcode on the next line at
            ' x = 350; a narrower city shares one line with the postcode.
            If Printing.TextWidth(e, Trim(invModule.custrec0.city0)) > 300 Then
                Printing.PrintText(e, Trim(invModule.custrec0.city0), 100, BPosY)
                BPosY = BPosY + 18
                Printing.PrintText(e, Trim(invModule.custrec0.post0), 350, BPosY)
            Else
                Printing.PrintText(e, Trim(invModule.custrec0.city0) & "  " & Trim(invModule.custrec0.post0), 100, BPosY)
            End If
        Else
            Printing.PrintText(e, Trim(invModule.custrec0.Dadd0), 100, BPosY)
            BPosY = BPosY + 18
            If Printing.TextWidth(e, Trim(invModule.custrec0.Dcity0)) > 300 Then
                Printing.PrintText(e, Trim(invModule.custrec0.Dcity0), 100, BPosY)
                BPosY = BPosY + 18
                Printing.PrintText(e, Trim(invModule.custrec0.Dpost0), 350, BPosY)
            Else
                Printing.PrintText(e, Trim(invModule.custrec0.Dcity0) & "  " & Trim(invModule.custrec0.Dpost0), 100, BPosY)
            End If
        End If

        ' The contact row is fixed at y = 337, however many address lines were printed.
        BPosY = 337
        BPosX = 25
        Printing.PFontSize = 10
        ' Each number that is present moves x along for the next one, and blank ones take no
        ' space; with no phone, for example, the fax prints at x = 25.
        If Trim(invModule.custrec0.ph0) <> "" Then
            Printing.PrintText(e, "Client Ph " & Trim(invModule.custrec0.ph0), BPosX + 6, BPosY)
            BPosX = BPosX + 180
        End If


        If Trim(invModule.custrec0.fax0) <> "" Then
            Printing.PrintText(e, "Fax " & Trim(invModule.custrec0.fax0), BPosX, BPosY)
            BPosX = BPosX + 150
        End If

        If Trim(invModule.custrec0.MOB0) <> "" Then
            Printing.PrintText(e, "Mob " & Trim(invModule.custrec0.MOB0), BPosX, BPosY)
        End If

        Printing.PFontSize = 11
        Printing.PrintText(e, "Page" & Str(invModule.pageNum), 15, 205)
        Printing.PrintText(e, ivname & " No.", 500, 204)
        ' The document number joins the account number, the dash, the third and fourth characters
        ' of the year, then the month and day.
        Printing.PrintText(e, CStr(invModule.custrecnum) & invModule.datedash0 _
        & Mid(invModule.dateyear0, 3, 2) & invModule.datemonth0 & invModule.dateday0, 645, 204)
        Printing.PrintText(e, ivname & " Date", 500, 229)
        Printing.PrintText(e, invModule.dateday0 & invModule.datedash0 & invModule.datemonth0 _
        & invModule.datedash0 & invModule.dateyear0, 645, 229)
        Printing.PrintText(e, "Account Number", 500, 254)
        Printing.PrintText(e, CStr(invModule.custrecnum), 645, 254)
        Printing.PrintText(e, "ABN / Tax Number", 500, 329)
        Printing.PrintText(e, Trim(invModule.custrec0.taxnum0), 645, 329)

        Printing.PFontSize = 10
        Printing.PrintText(e, "No.", 35, 360)
        Printing.PrintText(e, "Reference", 190, 360)

        ' A blueBox0 of 1 colours only the two dividers below; the colour goes back to black
        ' before the headings.
        If Val(invModule.CompSetup0.blueBox0) = 1 Then
            Printing.PForeColor = Drawing.Color.RoyalBlue
        End If
        ' doctype 10 to 13 sets how far down the column dividers run; any other doctype leaves
        ' BPosY at 337.
        If invModule.doctype = 10 Then
            BPosY = 845
        End If
        If invModule.doctype = 11 Then
            BPosY = 720
        End If

        If invModule.doctype = 12 Then
            BPosY = 700
        End If

        If invModule.doctype = 13 Then
            BPosY = 1000
        End If

        Printing.PrintLine(e, 460, 380, 460, BPosY)
        Printing.PrintLine(e, 365, 380, 365, BPosY)
        '' print the column names on the Invoice 
        Printing.PForeColor = Drawing.Color.Black
        ' The job column heading comes from setup, so its wording follows AllSetup0.
        Printing.PrintText(e, Trim(invModule.AllSetup0.InvjobName0), 460, 360, False)
        Printing.PrintText(e, "Paid", 500, 360)
        Printing.PrintText(e, "Date / Prices", 550, 360)
        Printing.PrintText(e, "Status", 633, 360)
        Printing.PrintText(e, "Amount", 700, 360)
        ' Invoice rows start at y = 385.
        BPosY = 385
        '' ' Loop through the array to print each Invoice in the statement
        Do Until (invModule.J = invModule.stateEndi)
            ' Before starting a new invoice, being within 20 units of bottom ends the page; J is
            ' not advanced, so that invoice prints first on the next call.
            If BPosY > bottom - 20 Then
                bottom = 0
                Exit Sub
            End If
            ' An ivlin of zero or less means no invoice is part-printed, so the next entry is
            ' loaded; otherwise the header is skipped and its remaining lines continue.
            If invModule.ivlin <= 0 Then
                ' J is raised before it is used, so the first entry printed is one past the
                ' starting J, and the outer loop stops after printing entry stateEndi.
                invModule.J = invModule.J + 1
                rwmod.loadInvoice(invModule.invStatementAray0(invModule.J).SPre0, CInt(Val(invModule.invStatementAray0(invModule.J).SIvNum0)))
                ' Paid entries ("P") add nothing to the tax or points totals.
                If invModule.invStatementAray0(invModule.J).SIvAge0 <> "P" Then
                    If Val(invModule.IvTopRec0.PartPaid0) <> 0 Then
                        ' For a part-paid invoice only the tax on the unpaid share is counted:
                        ' total 110, paid 55 and tax 10 give a ratio of 2, and temptot = 10 - 10/2
                        ' = 5.
                        invModule.subtot = Format((Val(invModule.IvTopRec0.invTotal0) / Val(invModule.IvTopRec0.PartPaid0)), "0.0000")
                        invModule.temptot = Val(invModule.IvTopRec0.invtaxtot0) - Format(Val(invModule.IvTopRec0.invtaxtot0) / invModule.subtot, "0.0000")
                    Else
                        invModule.temptot = Val(invModule.IvTopRec0.invtaxtot0)
                    End If

                    invModule.TaxTotal = invModule.TaxTotal + invModule.temptot

                    invModule.PointsTotal = invModule.PointsTotal + Val(invModule.IvTopRec0.pointBAL0)

                End If
                Printing.PFontSize = 10
                Printing.PrintText(e, invModule.invStatementAray0(invModule.J).SPre0 & Val(invModule.invStatementAray0(invModule.J).SIvNum0).ToString, 17, BPosY)
                Printing.PFontSize = 8
                Printing.PrintText(e, invModule.IvTopRec0.job0, 460, (BPosY + 2), False)
                Printing.PFontSize = 10
                Printing.PrintText(e, invModule.IvTopRec0.IDay0 & "-" &
                Trim(invModule.IvTopRec0.IMonth0) & "-" &
                Trim(invModule.IvTopRec0.IYear0), 627, BPosY)

                ' On unpaid entries, any part payment shows in the Date / Prices column.
                If Not (Val(invModule.IvTopRec0.PartPaid0) = 0) And (invModule.invStatementAray0(invModule.J).SIvAge0 <> "P") Then
                    Printing.PrintText(e, Format(Val(invModule.IvTopRec0.PartPaid0), "c"), 550, BPosY)
                End If

                'examine the record to see what statis it should have

                If invModule.invStatementAray0(invModule.J).SIvAge0 = "C" Then
                    invModule.Rub = "Curr."
                End If

                If invModule.invStatementAray0(invModule.J).SIvAge0 = "D" Then
                    invModule.Rub = "Due"
                End If

                If invModule.invStatementAray0(invModule.J).SIvAge0 = "O" Then
                    invModule.Rub = "O.Due"
                End If

                ' A balance below -0.05 means the invoice is overpaid, so its status becomes a
                ' credit label.
                If (Val(invModule.IvTopRec0.invTotal0) - Val(invModule.IvTopRec0.PartPaid0)) < -0.05 And invModule.invStatementAray0(invModule.J).SIvAge0 = "O" Then
                    invModule.Rub = "O.Cred"
                End If

                If (Val(invModule.IvTopRec0.invTotal0) - Val(invModule.IvTopRec0.PartPaid0)) < -0.05 And invModule.invStatementAray0(invModule.J).SIvAge0 = "D" Then
                    invModule.Rub = "D.Cred"
                End If

                If (Val(invModule.IvTopRec0.invTotal0) - Val(invModule.IvTopRec0.PartPaid0)) < -0.05 And invModule.invStatementAray0(invModule.J).SIvAge0 = "C" Then
                    invModule.Rub = "C.Cred"
                End If

                If invModule.invStatementAray0(invModule.J).SIvAge0 = "P" Then
                    invModule.Rub = "Paid"
                End If

                Printing.PrintText(e, invModule.Rub, 675, BPosY)
                If invModule.invStatementAray0(invModule.J).SIvAge0 <> "P" Then
                    ' Unpaid entries show the outstanding balance in the Amount column, while paid
                    ' entries show the full total at x = 550.
                    Printing.PrintText(e, Format(Val(invModule.IvTopRec0.invTotal0) - Val(invModule.IvTopRec0.PartPaid0), "c"), 768, BPosY)
                Else
                    Printing.PrintText(e, Format(Val(invModule.IvTopRec0.invTotal0), "c"), 550, BPosY)
                End If

                Printing.PFontBold = False
                Printing.PFontSize = 10

                ' When the invoice name matches the customer, ignoring case and spaces, the order
                ' reference is shown if there is one; otherwise the invoice's own name is shown.
                If Trim(UCase(invModule.custrec0.name0)) = Trim(UCase(invModule.IvTopRec0.name0)) Then
                    If Trim(invModule.IvTopRec0.order0) <> "" Then
                        invModule.Rub = Trim(invModule.AllSetup0.InvOrderName0) & " = " & Trim(invModule.IvTopRec0.order0)
                    Else
                        invModule.Rub = Trim(invModule.IvTopRec0.name0)
                    End If
                Else
                    invModule.Rub = Trim(invModule.IvTopRec0.name0)
                End If
                Printing.TextLongprint(e, invModule.Rub, 285, 80, BPosY, 2, 12, 0)
                BPosY = BPosY + 4
            End If
            ' Line items print until ivlin reaches the invoice's PageLen0.
            Do Until invModule.ivlin = Val(invModule.IvTopRec0.PageLen0)
                ' Overrunning bottom by more than 5 units in the middle of an invoice ends the
                ' page and keeps ivlin, so the next call carries on with the following line and no
                ' header.
                If BPosY > bottom + 5 And invModule.ivlin < Val(invModule.IvTopRec0.PageLen0) Then
                    bottom = 0
                    Exit Sub
                End If
                Printing.PFontSize = 8
                ' ivlin is raised before indexing, so item lines are numbered from 1.
                invModule.ivlin = invModule.ivlin + 1
                ' TOTAL and SUB-TOTAL marker rows are skipped unless their sell is zero and they
                ' are past the first line; rows with no number, no name and zero sell are skipped
                ' too.
                If (UCase(Mid(invModule.ivlist0(invModule.ivlin).partnum0, 1, 9)) = "- TOTAL -" Or UCase(Mid(invModule.ivlist0(invModule.ivlin).partnum0, 1, 13)) = "- SUB-TOTAL -") And Not (Val(invModule.ivlist0(invModule.ivlin).Sell0) = 0 And invModule.ivlin > 1) Then
                    'done nothing
                ElseIf Not (Trim(invModule.ivlist0(invModule.ivlin).partnum0) = "" And Trim(invModule.ivlist0(invModule.ivlin).partname0) = "" And Val(invModule.ivlist0(invModule.ivlin).Sell0) = 0) Then
                    '' Print a line into the invoice to itemise what's going on
                    Printing.PrintText(e, invModule.ivlist0(invModule.ivlin).Qty0, 73, BPosY)
                    invModule.sell = Val(invModule.ivlist0(invModule.ivlin).Sell0)
                    invModule.qty = Val(invModule.ivlist0(invModule.ivlin).Qty0)
                    ' A zero quantity counts as 1, so sell 12.5 with qty 0 prints as 12.5
                    ' formatted as currency.
                    If invModule.qty = 0 Then invModule.qty = 1
                    invModule.D = Format((invModule.sell * invModule.qty), "c")
                    Printing.PrintText(e, invModule.D, 630, BPosY)
                    ' When printNoPart0 is "1", rows with a file name or a ">" part number show
                    ' only the part name; otherwise those rows show the number, " - " and the
                    ' name.
                    If invModule.CompSetup0.printNoPart0 = "1" Then
                        If Trim(invModule.ivlist0(invModule.ivlin).FileName0) <> "" Or Mid(invModule.ivlist0(invModule.ivlin).partnum0, 1, 1) = ">" Then
                            invModule.Rub = RTrim(invModule.ivlist0(invModule.ivlin).partname0)
                            Printing.TextLongprint(e, invModule.Rub, 290, 80, BPosY, 2, 10, 0)
                        Else
                            invModule.Rub = RTrim(invModule.ivlist0(invModule.ivlin).partnum0 & invModule.ivlist0(invModule.ivlin).partname0)
                            Printing.TextLongprint(e, invModule.Rub, 290, 80, BPosY, 2, 10, 0)
                        End If
                    Else
                        If Trim(invModule.ivlist0(invModule.ivlin).FileName0) <> "" Or Mid(invModule.ivlist0(invModule.ivlin).partnum0, 1, 1) = ">" Then
                            invModule.Rub = RTrim(Trim(invModule.ivlist0(invModule.ivlin).partnum0) & " - " & invModule.ivlist0(invModule.ivlin).partname0)
                            Printing.TextLongprint(e, invModule.Rub, 290, 80, BPosY, 2, 10, 0)
                        Else
                            invModule.Rub = RTrim(invModule.ivlist0(invModule.ivlin).partnum0 & invModule.ivlist0(invModule.ivlin).partname0)
                            Printing.TextLongprint(e, invModule.Rub, 290, 80, BPosY, 2, 10, 0)
                        End If
                    End If
                End If
            Loop
            ' Zeroing ivlin makes the next pass of the outer loop load the next statement entry.
            BPosY = BPosY + 10 'Space a litlle beyween itmes
            invModule.ivlin = 0
        Loop
        ' ivlin is reset once every entry is printed, so a later statement starts with a fresh
        ' invoice.
        invModule.ivlin = 0
        Exit Sub
DbErrorHandler:
        ' On error bottom is left unchanged, and J and ivlin keep their values from the point of
        ' failure.
        MsgBox("An error Printing was made")
    End Sub

End Class
