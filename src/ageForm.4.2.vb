' Prints the body of one customer statement page onto the print surface e: the addressee block,
' phone row, statement header fields, the table headings with two vertical rules, and then one row
' per invoice in invStatementAray0. Customer data comes from rwmod.loadone into custrec0, and each
' invoice is loaded by rwmod.loadInvoice into IvTopRec0 and ivlist0 before its row is read. The
' row index J, stateEndi, TaxTotal and PointsTotal are shared with the caller, so a later call
' resumes from the row where this one stopped. Setting bottom to 0 tells the caller that rows
' remain for another page.
Imports C1.Win.C1BarCode
Imports RareFind.DigitalDocumentCreation
Imports RareFind.PDFDocumentCreation

Partial Public Class ageForm
    Inherits System.Windows.Forms.Form

#Region "CREDITS etc"

    Private Sub printStatementBody(ByVal e As Object, ByVal ivname As String, ByRef bottom As Integer)
        On Error GoTo statementerror

        Dim passit As String : Dim headText As String
        Dim tabfinish As Integer
        'load the customerlist
        Dim templine As String, tabi As Integer, i As Integer
        templine = "Anamedata.bw3"
        ''load the whole customer record
        i = 0
        ' custrec0 is read from here on, so this load of record custrecnum must come before any
        ' address printing.
        rwmod.loadone(templine, i, custrecnum, 10, custln)
        tabi = 5 ''starting tab
        tabfinish = 225
        Printing.PFontSize = 12
        Printing.PFontName = Trim(CompSetup0.PrintFont0)
        Printing.PFontBold = False : Printing.PFontItalic = False
        tabfinish = tabfinish + 5
        headText = "To: "
        Printing.PrintText(e, headText, 65, tabfinish, True)
        If Trim(custrec0.first0) = "" Then
            headText = Trim(custrec0.name0)
            Printing.PrintText(e, headText, 100, tabfinish, True)
        Else
            headText = Trim(custrec0.first0) & "  " & Trim(custrec0.name0)
            Printing.PrintText(e, headText, 100, tabfinish, True)
        End If
        ''print at the top new contact
        If Trim(custrec0.contact0) <> "" Then
            tabfinish = tabfinish + 18
            headText = Trim(custrec0.contact0)
            Printing.PrintText(e, headText, 100, tabfinish, True)
        End If
        tabfinish = tabfinish + 18
        ' A nonzero add2Tag0 switches the whole block to the D-prefixed address fields.
        If Val(custrec0.add2Tag0) = 0 Then
            headText = Trim(custrec0.add0)
            Printing.PrintText(e, headText, 100, tabfinish, True)
            tabfinish = tabfinish + 18
            headText = Trim(custrec0.city0)
            ' A city wider than 300 units pushes the postcode onto its own line at x 350;
            ' otherwise city and postcode share one line.
            If Printing.TextWidth(e, headText) > 300.0 Then
                passit = Trim(custrec0.city0) : Printing.PrintText(e, passit, 100, tabfinish, True)
                tabfinish = tabfinish + 18
                passit = Trim(custrec0.post0) : Printing.PrintText(e, passit, 350, tabfinish, True)
            Else
                passit = Trim(custrec0.city0) & "  " & Trim(custrec0.post0)
                Printing.PrintText(e, passit, 100, tabfinish, True)
            End If
        Else
            passit = Trim(custrec0.Dadd0) : Printing.PrintText(e, passit, 100, tabfinish, True)
            tabfinish = tabfinish + 18
            passit = Trim(custrec0.Dcity0)
            If Printing.TextWidth(e, passit) > 300.0 Then
                headText = Trim(custrec0.Dcity0) : Printing.PrintText(e, headText, 100, tabfinish, True)
                tabfinish = tabfinish + 18
                passit = Trim(custrec0.Dpost0) : Printing.PrintText(e, passit, 350, tabfinish, True)
            Else
                passit = Trim(custrec0.Dcity0) & "  " & Trim(custrec0.Dpost0)
                Printing.PrintText(e, passit, 100, tabfinish, True)
            End If
        End If
        tabfinish = 337
        tabi = 25
        Printing.PFontSize = 10
        ' tabi moves right only after a number is printed, so the fax or mobile number closes up
        ' the gap when an earlier number is blank.
        If Trim(custrec0.ph0) <> "" Then
            passit = "Client Ph " & Trim(custrec0.ph0)
            Printing.PrintText(e, passit, tabi + 6, tabfinish, True)
            tabi = tabi + 180
        End If
        If Trim(custrec0.fax0) <> "" Then
            passit = "Fax " & Trim(custrec0.fax0)
            Printing.PrintText(e, passit, tabi, tabfinish, True)
            tabi = tabi + 150
        End If
        If Trim(custrec0.MOB0) <> "" Then
            passit = "Mob " & Trim(custrec0.MOB0)
            Printing.PrintText(e, passit, tabi, tabfinish, True)
        End If
        Printing.PFontSize = 11
        passit = "Page" & Str(pageNum) : Printing.PrintText(e, passit, 15, 205, True)
        passit = ivname & " No." : Printing.PrintText(e, passit, 500, 204, True)
        ''number
        passit = custrecnum.ToString & datedash0 & Mid(Trim(Str(sYear)), 3, 2) & Format(sMon, "00") & Format(sDay, "00")

        Printing.PrintText(e, passit, 645, 204, True)

        passit = ivname & " Date" : Printing.PrintText(e, passit, 500, 229, True)
        passit = Format(sDay, "00") & datedash0 & Format(sMon, "00") & datedash0 & Format(sYear, "0000")
        Printing.PrintText(e, passit, 645, 229, True)
        passit = "Account Number" : Printing.PrintText(e, passit, 500, 254, True)
        passit = custrecnum.ToString
        Printing.PrintText(e, passit, 645, 254, True)
        passit = "ABN / Tax Number" : Printing.PrintText(e, passit, 500, 329, True)
        passit = Trim(custrec0.taxnum0)
        Printing.PrintText(e, passit, 645, 329, True)
        Printing.PFontSize = 10
        passit = "No." : Printing.PrintText(e, passit, 35, 360, True)
        passit = "Reference" : Printing.PrintText(e, passit, 190, 360, True)
        ''2 VERT.LINES
        If Val(CompSetup0.blueBox0) = 1 Then
            Printing.PForeColor = Color.RoyalBlue
        End If
        ' The doctype picks where the two vertical rules end; any other value leaves tabfinish at
        ' 337 from the phone row.
        If doctype = 10 Then
            tabfinish = 845
        End If
        If doctype = 11 Then
            tabfinish = 720
        End If
        If doctype = 12 Then
            tabfinish = 700
        End If
        If doctype = 13 Then
            tabfinish = 1000
        End If
        Printing.PrintLine(e, 460, 380, 460, tabfinish)
        Printing.PrintLine(e, 365, 380, 365, tabfinish)
        Printing.PForeColor = Color.Black
        passit = Trim(AllSetup0.InvjobName0)
        Printing.PrintText(e, passit, 460, 360, False)
        passit = "Paid" : Printing.PrintText(e, passit, 500, 360, True)
        passit = "Date" : Printing.PrintText(e, passit, 570, 360, True)
        passit = "Status" : Printing.PrintText(e, passit, 633, 360, True)
        passit = "Amount" : Printing.PrintText(e, passit, 700, 360, True)
        Printing.PFontSize = 10
        tabi = 385
        ' J is not reset here, so the loop handles entries J+1 through stateEndi and carries on
        ' from the previous page's position.
        Do Until J = stateEndi
            J = J + 1

            ' This call refreshes IvTopRec0 and ivlist0, and every field read below in this pass
            ' belongs to invoice J.
            rwmod.loadInvoice(invStatementAray0(J).SPre0, Val(invStatementAray0(J).SIvNum0))

            'PRINT IT!!!
            If invStatementAray0(J).SIvAge0 <> "P" Then
                ' Paid rows ("P") add nothing to TaxTotal or PointsTotal.
                If Val(IvTopRec0.PartPaid0) <> 0 Then

                    '' IT IS PART PAID
                    subtot = Format(Val(IvTopRec0.invTotal0) / Val(IvTopRec0.PartPaid0), "0.0000")
                    ' subtot is 0 when the invoice total is 0, and this guard avoids dividing the
                    ' tax by it.
                    If subtot <> 0 Then
                        temptot = CDec(Val(IvTopRec0.invtaxtot0)) - CDec(Format(Val(IvTopRec0.invtaxtot0) / subtot, "0.0000"))
                    Else
                        temptot = Val(IvTopRec0.invtaxtot0)
                    End If
                Else
                    temptot = Val(IvTopRec0.invtaxtot0)
                End If
                TaxTotal = TaxTotal + temptot
                PointsTotal = PointsTotal + CDec(Val(IvTopRec0.pointBAL0))
            End If
            passit = invStatementAray0(J).SPre0 & Val(invStatementAray0(J).SIvNum0).ToString
            Printing.PrintText(e, passit, 73, tabi, False)
            Printing.PFontSize = 8

            Printing.PrintText(e, IvTopRec0.job0, 460, tabi + 2, False)
            Printing.PFontSize = 10 ''restore size

            passit = IvTopRec0.IDay0 & "-" & IvTopRec0.IMonth0 & "-" & IvTopRec0.IYear0
            Printing.PrintText(e, passit, 627, tabi, False)
            ' The part-paid amount goes in the Paid column for unpaid rows only, because paid rows
            ' put their full total there instead.
            If Val(IvTopRec0.PartPaid0) <> 0 And Not invStatementAray0(J).SIvAge0 = "P" Then

                passit = Format(Val(IvTopRec0.PartPaid0), "c")
                Printing.PrintText(e, passit, 550, tabi, False)
            End If
            If invStatementAray0(J).SIvAge0 = "C" Then Rub = "Curr."
            If invStatementAray0(J).SIvAge0 = "D" Then Rub = "Due"
            If invStatementAray0(J).SIvAge0 = "O" Then Rub = "O.Due"
            ' A balance below -0.05 turns the age label into a credit label. For example, a total
            ' of 100 with 100.10 paid gives -0.10, so a "C" row shows "C.Cred".
            If Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0) < -0.05 And invStatementAray0(J).SIvAge0 = "O" Then Rub = "O.Cred"
            If Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0) < -0.05 And invStatementAray0(J).SIvAge0 = "D" Then Rub = "D.Cred"
            If Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0) < -0.05 And invStatementAray0(J).SIvAge0 = "C" Then Rub = "C.Cred"

            If invStatementAray0(J).SIvAge0 = "P" Then Rub = "Paid"
            Printing.PrintText(e, Rub, 675, tabi, False)

            ' Unpaid rows show the remaining balance in the Amount column.
            If invStatementAray0(J).SIvAge0 <> "P" Then
                passit = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "c")
                Printing.PrintText(e, passit, 768, tabi, False)
            Else
                passit = Format(Val(IvTopRec0.invTotal0), "c")
                Printing.PrintText(e, passit, 550, tabi, False)
            End If ''then show thepaid total not the remaining balance
            Printing.PFontBold = False : Printing.PFontSize = 10
            ''ADD IN COMMENTS BUT NOT IF line1=job or 'order' and cust has job
            If Trim(UCase(custrec0.name0)) = Trim(UCase(IvTopRec0.name0)) Then
                If Mid(ivlist0(1).partnum0, 1, 1) = "*" Then
                    Rub = RTrim(ivlist0(1).partnum0 & ivlist0(1).partname0)
                Else
                    If Trim(IvTopRec0.order0) <> "" Then
                        Rub = Trim(AllSetup0.InvOrderName0) + " = " & Trim(IvTopRec0.order0)
                    Else
                        Rub = Trim(IvTopRec0.name0)
                    End If
                End If
            Else
                Rub = Trim(IvTopRec0.name0) ''make it job name
            End If
            Printing.TextLongprint(e, Rub, 285, 80, tabi, 2, 12, 0)
            tabi = tabi + 4
            ' When the row position passes bottom with rows still left, bottom is set to 0 and the
            ' sub returns with J on the last row printed, so the caller can start a new page.
            If tabi > bottom And J < stateEndi Then
                bottom = 0
                Exit Sub
            End If


        Loop

        Exit Sub ''all good
' Any runtime error in the sub lands here. TaxTotal and PointsTotal keep whatever rows were added
' before the error.
statementerror:

        MsgBox("An error Printing was made")
    End Sub

#End Region

End Class
