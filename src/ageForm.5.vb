' Prints the body of one account statement page: the addressee block, contact numbers, statement
' header fields, the column frame and then one row per statement entry. Rows come from
' invStatementAray0 through J, which is not local and is not reset here, so a following call
' resumes after the last printed entry. Each unpaid entry adds its outstanding tax and points
' balance to TaxTotal and PointsTotal. When rows pass bottom with entries still left, bottom is
' set to 0 through the ByRef parameter and the method returns early.
Imports RareFind.DigitalDocumentCreation
Partial Public Class ageForm

    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' e is handed unchanged to every Printing call, ivname labels the number and date header
    ''' fields, and bottom is the lowest row position allowed on this page.
    ''' </summary>
    Private Sub printStatementBody(ByVal e As Object, ByVal ivname As String, ByRef bottom As Integer)
        ' Any runtime error jumps to DiaErr1, which shows a message and abandons the rest of the
        ' page.
        On Error GoTo DiaErr1

        Dim NameB As String
        Dim bnum As Integer = 0
        Dim pos As Integer
        Dim top As Integer

        NameB = "Anamedata.bw3"

 
        rwmod.loadone(NameB, bnum, custrecnum, 10, custln)

        top = 5
        ' pos is the vertical print position; the address block starts at 230 after the first
        ' step.
        pos = 225
        '******************

        Printing.PFontSize = 12
        Printing.PFontName = Trim(CompSetup0.PrintFont0)
        Printing.PFontBold = False
        Printing.PFontItalic = False


        pos += 5
        Printing.PrintText(e, "To: ", 65, pos, True)

        ' With no first name only Name0 is printed; otherwise the first name and Name0 are joined
        ' by two spaces.
        If Trim(custrec0.first0) = "" Then
            Printing.PrintText(e, Trim(custrec0.Name0), 100, pos, True)
        Else
            Printing.PrintText(e, Trim(custrec0.first0) & "  " & Trim(custrec0.Name0), 100, pos, True)
        End If

        ' The contact line takes up vertical space only when present, pushing every later address
        ' line down by 18.
        If Trim(custrec0.contact0) <> "" Then
            pos += 18
            Printing.PrintText(e, Trim(custrec0.contact0), 100, pos, True)


        End If
        pos += 18

        ' An add2Tag0 of 0 selects the main address fields; any other numeric value selects the
        ' D-prefixed address fields.
        If Val(custrec0.add2Tag0) = 0 Then


            Printing.PrintText(e, Trim(custrec0.Add0), 100, pos, True)
            pos += 18


            ' A city wider than 300 units pushes the postcode onto its own line at x 350;
            ' otherwise city and postcode share one line.
            If Printing.TextWidth(e, Trim(custrec0.city0)) > 300 Then
                Printing.PrintText(e, Trim(custrec0.city0), 100, pos, True)
                pos += 18
                '                                                             **** changed 22/11/10
                Printing.PrintText(e, Trim(custrec0.post0), 350, pos, True)
            Else '                                                             **** changed 22/11/10

                Printing.PrintText(e, Trim(custrec0.city0) & "  " & Trim(custrec0.post0), 100, pos, True)
            End If
        Else
            Printing.PrintText(e, Trim(custrec0.Dadd0), 100, pos, True)
            pos += 18
            If Printing.TextWidth(e, Trim(custrec0.Dcity0)) > 300 Then
                Printing.PrintText(e, Trim(custrec0.Dcity0), 100, pos, True)
                pos += 18
                '                                                             **** changed 22/11/10
                Printing.PrintText(e, Trim(custrec0.Dpost0), 350, pos, True)
            Else '                                                             **** changed 22/11/10

                Printing.PrintText(e, Trim(custrec0.Dcity0) & "  " & Trim(custrec0.Dpost0), 100, pos, True)
            End If
        End If

        ' The phone row sits at a fixed y of 337 however many address lines were printed, and top
        ' is reused as its x position.
        pos = 337
        top = 25


        Printing.PFontSize = 10
        If Trim(custrec0.ph0) <> "" Then
            ' Each number present shifts the next one right, so phone and fax put fax at 205 and
            ' mobile at 355, while phone alone puts mobile at 205.
            Printing.PrintText(e, "Client Ph " & Trim(custrec0.ph0), top + 6, pos, True)
            top += 180
        End If
        If Trim(custrec0.fax0) <> "" Then
            Printing.PrintText(e, "Fax " & Trim(custrec0.fax0), top, pos, True)
            top += 150
        End If
        If Trim(custrec0.MOB0) <> "" Then
            Printing.PrintText(e, "Mob " & Trim(custrec0.MOB0), top, pos, True)
        End If

        Printing.PFontSize = 11
        Printing.PrintText(e, "Page" & Str(pageNum), 15, 205, True)

        Printing.PrintText(e, ivname & " No.", 500, 204, True)

        ' Str gives the year a leading space, so it is trimmed before Mid takes characters 3 and
        ' 4, the last two digits of a four-digit year.
        Printing.PrintText(e, custrecnum.ToString & datedash0 & Mid(Trim(Str(sYear)), 3, 2) & Format(sMon, "00") & Format(sDay, "00"), 645, 204, True)

        Printing.PrintText(e, ivname & " Date", 500, 229, True)

        Printing.PrintText(e, Format(sDay, "00") & datedash0 & Format(sMon, "00") & datedash0 & Format(sYear, "0000"), 645, 229, True)

        Printing.PrintText(e, "Account Number", 500, 254, True)

        Printing.PrintText(e, custrecnum.ToString, 645, 254, True)

        Printing.PrintText(e, "ABN / Tax Number", 500, 329, True)

        Printing.PrintText(e, Trim(custrec0.taxnum0), 645, 329, True)

        Printing.PFontSize = 10

        Printing.PrintText(e, "No.", 35, 360, True)
        Printing.PrintText(e, "Reference", 190, 360, True)

        ' A blueBox0 of 1 draws the two column lines in royal blue; the colour is reset to black
        ' straight after.
        If Val(CompSetup0.blueBox0) = 1 Then Printing.PForeColor = Color.RoyalBlue
        ' doctype sets how far down the column lines reach; other values leave pos at 337.
        If doctype = 10 Then pos = 845
        If doctype = 11 Then pos = 720
        If doctype = 12 Then pos = 700
        If doctype = 13 Then pos = 1000


        Printing.PrintLine(e, 460, 380, 460, pos)
        Printing.PrintLine(e, 365, 380, 365, pos)
        Printing.PForeColor = Color.Black

        Printing.PrintText(e, Trim(AllSetup0.InvjobName0), 460, 360, False)
        Printing.PrintText(e, "Paid", 500, 360, True)
        Printing.PrintText(e, "Date", 570, 360, True)

        Printing.PrintText(e, "Status", 633, 360, True)

        Printing.PrintText(e, "Amount", 700, 360, True)
        Printing.PFontSize = 10
        pos = 385

        ' J is increased before use, so it always holds the index of the last entry already
        ' printed.
        Do While J <> stateEndi
            J = J + 1
            rwmod.loadInvoice(invStatementAray0(J).SPre0, CInt(Val(invStatementAray0(J).SIvNum0)))
            '*************************
            If invStatementAray0(J).SIvAge0 <> "P" Then
                If Val(IvTopRec0.PartPaid0) <> 0 Then
                    ' subtot is total divided by part paid, so the outstanding tax is tax minus
                    ' tax/subtot: a total of 110, 55 paid and tax of 10 give subtot 2 and temptot
                    ' 5.
                    subtot = Format(Val(IvTopRec0.invTotal0) / Val(IvTopRec0.PartPaid0), "0.0000")
                    If subtot <> 0 Then
                        temptot = CDec(Val(IvTopRec0.invtaxtot0)) - CDec(Format(Val(IvTopRec0.invtaxtot0) / subtot, "0.0000"))
                    Else
                        temptot = Val(IvTopRec0.invtaxtot0)
                    End If
                Else
                    temptot = Val(IvTopRec0.invtaxtot0)
                End If

                TaxTotal += temptot
                PointsTotal += CDec(Val(IvTopRec0.pointBAL0))

            End If
            ' Val drops leading zeros from the stored invoice number, so "0012" prints as 12 after
            ' the prefix.
            Printing.PrintText(e, invStatementAray0(J).SPre0 & Val(invStatementAray0(J).SIvNum0).ToString, 73, pos, False)

            Printing.PFontSize = 8
            Printing.PrintText(e, IvTopRec0.job0, 460, pos + 2, False) '****** job name
            Printing.PFontSize = 10

            Printing.PrintText(e, IvTopRec0.IDay0 & "-" & IvTopRec0.IMonth0 & "-" & IvTopRec0.IYear0, 627, pos, False)
            If Val(IvTopRec0.PartPaid0) <> 0 And invStatementAray0(J).SIvAge0 <> "P" Then
                Printing.PrintText(e, Format(Val(IvTopRec0.PartPaid0), "c"), 550, pos, False)
            End If

            ' A balance below -0.05 turns the age code into a credit label, and "P" overrides
            ' every other label; an unknown code keeps the previous row's Rub.
            If invStatementAray0(J).SIvAge0 = "C" Then Rub = "Curr."
            If invStatementAray0(J).SIvAge0 = "D" Then Rub = "Due"
            If invStatementAray0(J).SIvAge0 = "O" Then Rub = "O.Due"
            If Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0) < -0.05 And invStatementAray0(J).SIvAge0 = "O" Then Rub = "O.Cred"
            If Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0) < -0.05 And invStatementAray0(J).SIvAge0 = "D" Then Rub = "D.Cred"
            If Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0) < -0.05 And invStatementAray0(J).SIvAge0 = "C" Then Rub = "C.Cred"

            If invStatementAray0(J).SIvAge0 = "P" Then Rub = "Paid"
            Printing.PrintText(e, Rub, 675, pos, False)

            If invStatementAray0(J).SIvAge0 <> "P" Then

                ' Unpaid entries show the outstanding balance in the amount column, while paid
                ' entries show their full total under Paid at x 550.
                Printing.PrintText(e, Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "c"), 768, pos, False)
            Else


                Printing.PrintText(e, Format(Val(IvTopRec0.invTotal0), "c"), 550, pos, False)
            End If


            '****************
            Printing.PFontBold = False
            Printing.PFontSize = 10
            ' Only when the invoice name matches the customer name, ignoring case, does the
            ' reference prefer a starred first line item, then the order reference.
            If Trim(UCase(custrec0.Name0)) = Trim(UCase(IvTopRec0.Name0)) Then                  ' add on spacific clients name
                If Mid(ivlist0(1).partnum0, 1, 1) = "*" Then
                    Rub = RTrim(ivlist0(1).partnum0 & ivlist0(1).partname0)

                ElseIf Trim(IvTopRec0.order0) <> "" Then

                    Rub = Trim(AllSetup0.InvOrderName0) & " = " & Trim(IvTopRec0.order0)
                Else
                    Rub = Trim(IvTopRec0.Name0)
                End If
            Else
                Rub = Trim(IvTopRec0.Name0)
            End If
            Printing.TextLongprint(e, Rub, 285, 80, pos, 2, 12, 0)



            pos = pos + 4

            ' The page breaks only if entries remain, so the last entry returns normally with
            ' bottom unchanged.
            If pos > bottom And J < stateEndi Then
                bottom = 0
                Exit Sub
            End If
        Loop
        ' Leaving here keeps a normal finish from falling into the error message.
        Exit Sub
DiaErr1:
        MsgBox("An error Printing was made")
    End Sub
#End Region
End Class
