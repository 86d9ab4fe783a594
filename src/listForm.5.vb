' Prints three list layouts for the print-page handler: an invoice journal row, a paged job list
' and a paged invoice-totals list. printJoblist and PrintTotalslist draw the header and grid, then
' walk a shared 1-based counter J through jobAray0 or the invoice totals array, calling a row
' routine for each entry. Each row routine moves the vertical position T forward by reference.
' When T passes 1050 the page routine stops with pageNum above zero and J pointing at the next
' unprinted row, so a later call carries on from there. J of 0 marks the first page, and P selects
' normal (0) or narrow output throughout.
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    Private Sub PrintListLine(ByVal e As Object, ByRef T As Integer, ByVal AC As Integer)  'print line on journal
        Dim u As Integer
        Dim A As String
        ' Val removes leading zeros and spaces from the record number, so prefix "A" with "00012"
        ' prints "A12".
        A = IvAray0(AC).IPre0 + Val(IvAray0(AC).recordnum0).ToString
        PrintText(e, A, 41, T, False)
        ' Accounts with a linked account number get a "#" before their own account number.
        If Val(IvAray0(AC).LinkedActnum0) > 0 Then
            A = "#" + Val(IvAray0(AC).Actnum0).ToString
            PrintText(e, A, 83, T, False)
        Else
            A = Val(IvAray0(AC).Actnum0).ToString
            PrintText(e, A, 83, T, False)
        End If

        ' Only the status letters tested below set listage. Any other letter leaves listage as the
        ' previous row set it.
        If IvAray0(AC).Stat0 = "N" Then
            If IvAray0(AC).hiretag0 <> "O" Then
                listage = " Inv."
            Else
                listage = " O-Inv."
            End If
        End If
        If IvAray0(AC).Stat0 = "H" Then
            If IvAray0(AC).hiretag0 <> "O" Then
                listage = " Hire"
            Else
                listage = "O-Hire"
            End If
        End If
        If IvAray0(AC).Stat0 = "L" Then
            If IvAray0(AC).hiretag0 <> "O" Then
                listage = " Lbuy"
            Else
                listage = "O-LBuy"
            End If
        End If
        If IvAray0(AC).Stat0 = "P" Then
            listage = " Paid"
        End If
        If IvAray0(AC).Stat0 = "J" Then
            listage = " Job"
        End If
        If IvAray0(AC).Stat0 = "E" Then
            listage = " Est."
        End If
        If IvAray0(AC).Stat0 = "Q" Then
            listage = "Quote"
        End If
        If IvAray0(AC).Stat0 = "B" Then
            listage = "Border"
        End If
        PrintText(e, listage, 85, T, True)    'age status
        A = IvAray0(AC).term0 + "-" + IvAray0(AC).md0 'terms
        PrintText(e, A, 129, T, True)
        ' Due date is printed as day-month-year, keeping characters 3 and 4 of the year field, so
        ' a four-digit year prints as its last two digits.
        A = IvAray0(AC).IDay0 + "-" + IvAray0(AC).IMonth0 + "-" + Mid(IvAray0(AC).IYear0, 3, 2)  'due date
        PrintText(e, A, 161, T, True)
        ' Starts from two spaces, appends P when printed and E when the email status is 2, then
        ' keeps the last two characters. The result is "  ", " P", " E" or "PE".
        invModule.A = "  "
        If Val(IvAray0(AC).printStat0) = 1 Then invModule.A += "P"
        If Val(IvAray0(AC).sentEmail0) = 2 Then invModule.A += "E"
        A = Strings.Right(invModule.A, 2)
        PrintText(e, A, 212, T, True)  'print stat
        ' H keeps the row's top position for the contact text. u is 2 for normal print and 1 for
        ' narrow print.
        H = T
        If P = 0 Then
            u = 2
        Else
            u = 1
        End If

        '''print contact
        TextLongprint(e, Trim(IvAray0(AC).name0) + "  " + Trim(IvAray0(AC).first0) + " - " + Trim(IvAray0(AC).contact0), 210, 235, H, u, 12, 0)

        ' The outstanding balance is printed only for statuses N, H, L, B and J. For example, a
        ' total of 150 less 50 part-paid prints 100 as currency with a trailing space.
        If InStr("NHLBJ", IvAray0(AC).Stat0) > 0 Then
            A = Format((Val(IvAray0(AC).invTotal0) - Val(IvAray0(AC).PartPaid0)), "c") + " "
            PrintText(e, A, 514, T, False)
        End If

        A = Trim(IvAray0(AC).job0) 'print custord
        PrintText(e, A, 517, T, True)
        A = Trim(IvAray0(AC).ph0)  'print custph
        PrintText(e, A, 685, T, False)
        A = Format(Val(IvAray0(AC).invTotal0), "c")
        PrintText(e, A, 764, T, False)

        ' Normal print adds a second row: the creation date, read from characters 7-8, 5-6 and 3-4
        ' of crdate0 as day-month-year, plus payment type, order and mobile.
        If P = 0 Then  'if normal print
            T += 12
            A = Mid(Trim(IvAray0(AC).crdate0), 7, 2) + "-" + Mid(Trim(IvAray0(AC).crdate0), 5, 2) + "-" + Mid(Trim(IvAray0(AC).crdate0), 3, 2) 'created date of inv
            PrintText(e, A, 161, T, True)

            ' Payment type is shown for paid invoices and for any invoice with a nonzero part
            ' payment.
            If IvAray0(AC).Stat0 = "P" Or Val(IvAray0(AC).PartPaid0) <> 0 Then
                PrintText(e, IvAray0(AC).PaymentType0, 514, T, False)
            End If
            A = Trim(IvAray0(AC).order0) 'print custord
            PrintText(e, A, 517, T, True)
            A = Trim(IvAray0(AC).MOB0)  'print mobile
            PrintText(e, A, 685, T, False)

            ' A normal row ends 14 below its second line, with a thin rule and 2 more of spacing.
            ' A narrow row simply advances 13.
            T += 14
            PDrawWidth = 0.25
            PrintLine(e, 0, T, 765, T)
            T += 2
        Else 'else for narrow print output
            T += 13
        End If
    End Sub


    Sub printJoblist(ByVal e)
        Dim A As String, ab, AC As Integer

        ' J persists between page calls. Zero means printing has not started, so it begins at row
        ' 1.
        If J = 0 Then J = 1 ' first time
        ' Any runtime error jumps to L4, which shows J and the error and sets pageNum to 0 so no
        ' further page is requested.
        On Error GoTo L4

        Rub = jobForm.toplabel.Text
        ' CNT of 6 switches to selection mode: the title is prefixed and only highlighted list
        ' items are printed.
        If CNT = 6 Then Rub = "Selected " + Rub

        PrintTopBox(e, Rub, 0)
        PFontSize = 10 : PFontBold = True : PFontItalic = True
        ' AC is the vertical position here, not a row index.
        AC = 70
        A = "Inv." : PrintText(e, A, 10, AC, True) 'inv. number
        A = "Iv.Type" : PrintText(e, A, 50, AC, True)  'Type
        A = "Act." : PrintText(e, A, 105, AC, True)  'account number
        A = "Name " : PrintText(e, A, 150, AC, True)
        A = "Left" : PrintText(e, A, 320, AC, True)
        A = "Start Date Time" : PrintText(e, A, 355, AC, True)
        A = "EHrs." : PrintText(e, A, 498, AC, False)
        A = "Service Man" : PrintText(e, A, 500, AC, True)
        A = "Job Status" : PrintText(e, A, 613, AC, True)
        A = "Class" : PrintText(e, A, 705, AC, True)
        ' Normal print adds two more header rows to match the extra rows PrintJobListLine writes
        ' when P is 0.
        If P = 0 Then
            AC += 12
            A = "Contact" : PrintText(e, A, 150, AC, True)
            A = "Issued" : PrintText(e, A, 355, AC, True)
            PrintText(e, AllSetup0.InvOrderName0, 500, AC, True)
            A = "Amount" : PrintText(e, A, 625, AC, True)
            A = "Phone" : PrintText(e, A, 705, AC, True)
            AC += 12
            A = "Address" : PrintText(e, A, 45, AC, True)
            A = "Mobile" : PrintText(e, A, 705, AC, True)
        End If
        AC += 20

        PDrawWidth = 1.5
        ' ab keeps the top of the grid so the vertical border lines can be drawn down to the final
        ' AC.
        ab = AC
        PrintLine(e, 0, AC, 765, AC)
        PDrawWidth = 1

        PFontName = "Arial" : PFontSize = 8 : PFontBold = False : PFontItalic = False
        AC += 5
        PFontSize = 8
        If CNT = 6 Then 'if there are any selections
            While J <= jobArayEndi
                ' List items are 0-based while J is 1-based, so row J matches item J-1.
                If jobForm.Listall.Items(J - 1).Selected = True Then
                    PrintJobListLine(e, AC, J)
                    ' J is moved past the printed row before jumping out, because the loop's own
                    ' increment below is skipped. The next page then resumes at the following row.
                    If AC > 1050 Then
                        J += 1 : pageNum += 1
                        GoTo L2
                    End If
                End If
                J += 1
            End While
            GoTo L3
        End If

        ' Every row is printed. J advances before the overflow test, so the row just printed is
        ' not repeated on the next page.
        While J <= jobArayEndi
            PrintJobListLine(e, AC, J)
            J += 1
            If AC > 1050 Then
                pageNum += 1    'does not start on the same page !!!
                GoTo L2
            End If
        End While
L3:
        ' L3 is reached only after the last row.
        If P = 0 Then AC -= 2 Else AC += 5
        PDrawWidth = 1
        PrintLine(e, 0, AC, 765, AC)
        PDrawWidth = 1

        ' pageNum of 0 means the list is finished. Jumps to L2 from the loops keep the value set
        ' there.
        pageNum = 0     'no lines left on page to print on so finish now
L2:
        'printing border
        PDrawWidth = 1
        PrintLine(e, 0, ab, 0, AC)
        PDrawWidth = 0.25
        PDrawWidth = 1
        PrintLine(e, 765, ab, 765, AC)
        ' With pageNum above zero the page ends with a rule and a continuation note, and J stays
        ' where the next call resumes.
        If pageNum > 0 Then 'if there are more inv. lines to print after printing all this page
            PDrawWidth = 0.25 : PrintLine(e, 0, AC, 765, AC) 'print bottom line
            AC += 10 : A = "*** MORE ON NEXT PAGE ***" : PrintText(e, A, 5, AC, True) 'print more pages
            Exit Sub
        Else 'if there are no more lines to print then print line end
            PrintLine(e, 0, AC, 765, AC) : PDrawWidth = 0.25 : AC += 10  'print bottom line
        End If
        PFontBold = False
        Exit Sub
L4:
        MsgBox("line" + Str(J) + " Error in document " + Str(Err.Number) + Err.Description)
        pageNum = 0
    End Sub

    ''' <summary>
    ''' AC is the row index into jobAray0. T is the vertical position and is advanced for the
    ''' caller.
    ''' </summary>
    Private Sub PrintJobListLine(ByVal e As Object, ByRef T As Integer, ByVal AC As Integer)  'print line on journal
        Dim A As String
        Dim todayDate As Date = Nothing, jobOpenDate As Date, elapseDays As TimeSpan
        A = jobAray0(AC).IPre0 + Val(jobAray0(AC).recordnum0).ToString
        PrintText(e, A, 38, T, False)
        ' Only J, E, Q and B set listage. Any other status leaves the previous row's text.
        If jobAray0(AC).Stat0 = "J" Then
            listage = " Job"
        End If
        If jobAray0(AC).Stat0 = "E" Then
            listage = " Est."
        End If
        If jobAray0(AC).Stat0 = "Q" Then
            listage = "Quote"
        End If
        If jobAray0(AC).Stat0 = "B" Then
            listage = "Border"
        End If
        PrintText(e, listage, 45, T, True)    'age status
        If Val(jobAray0(AC).LinkedActnum0) > 0 Then
            A = "#" + Val(jobAray0(AC).Actnum0).ToString
            PrintText(e, A, 120, T, False)
        Else
            A = Val(jobAray0(AC).Actnum0).ToString
            PrintText(e, A, 120, T, False)
        End If
        'calculate elapsed days
        Try
            ' The date is built from the yyyymmdd parts; if they do not make a date, today is
            ' used, which gives 0 elapsed days.
            todayDate = New Date(CInt(Mid(jobAray0(AC).crdate0, 1, 4)), CInt(Mid(jobAray0(AC).crdate0, 5, 2)), CInt(Mid(jobAray0(AC).crdate0, 7, 2)))
        Catch ex As Exception
            todayDate = Date.Today
        End Try
        ' elapseDays is the creation date minus today, so a job created three days ago gives -3,
        ' and an unreadable date gives 0.
        jobOpenDate = Date.Today
        elapseDays = todayDate - jobOpenDate

        A = elapseDays.Days.ToString() : PrintText(e, A, 345, T, False) 'time elapsed.
        A = Mid(Trim(jobAray0(AC).crdate0), 7, 2) + "-" + Mid(Trim(jobAray0(AC).crdate0), 5, 2) + "-" + Mid(Trim(jobAray0(AC).crdate0), 3, 2) 'created date of inv
        PrintText(e, A, 355, T, True)
        A = Trim(jobAray0(AC).time0) : PrintText(e, A, 410, T, True)
        A = Trim(jobAray0(AC).JobHours0) : PrintText(e, A, 483, T, False)

        ' ServiceMan0, JobStat0 and Jobclass0 are turned into indexes by Val, so a non-numeric
        ' field selects entry 0 of User0, Jstatus or jClass0.
        PrintText(e, User0(Val(jobAray0(AC).ServiceMan0)).username0, 490, T, True)
        PrintText(e, Jstatus(Val(jobAray0(AC).JobStat0)), 680, T, False) ' status
        A = "/  " & jClass0(Val(jobAray0(AC).Jobclass0)).jobClass0 : PrintText(e, A, 680, T, True) 'job classification


        ' Narrow print shows the phone beside the name. Normal print shows the first name, because
        ' the phone gets its own column on the next row.
        If P > 0 Then 'name
            TextLongprint(e, Trim(jobAray0(AC).name0) + "  " + Trim(jobAray0(AC).ph0), 185, 125, T, 2, 11, 0)
        Else
            TextLongprint(e, Trim(jobAray0(AC).name0) + "  " + Trim(jobAray0(AC).first0), 185, 125, T, 1, 11, 0)
        End If
        ' Takes back the 11 passed to TextLongprint above before the next rows are positioned.
        T -= 11

        If P = 0 Then
            T += 12
            A = jobAray0(AC).IDay0 + "-" + jobAray0(AC).IMonth0 + "-" + Mid(jobAray0(AC).IYear0, 3, 2)  'today date
            PrintText(e, A, 355, T, True)
            A = Trim(jobAray0(AC).contact0) : PrintText(e, A, 135, T, True)
            A = Trim(jobAray0(AC).order0) : PrintText(e, A, 490, T, True)
            A = Format((Val(jobAray0(AC).invTotal0) - Val(jobAray0(AC).PartPaid0)), "c") + " "
            PrintText(e, A, 680, T, False)

            A = Trim(jobAray0(AC).ph0)  'print custph
            PrintText(e, A, 765, T, False)
            T += 12
            ' Combines the main address with the D-prefixed address fields, separated by " / ".
            A = Trim(jobAray0(AC).add0) + "  " + Trim(jobAray0(AC).city0) + " " + Trim(jobAray0(AC).post0) + "  /  " +
            Trim(jobAray0(AC).Dadd0) + "  " + Trim(jobAray0(AC).Dcity0) + " " + Trim(jobAray0(AC).Dpost0)
            PrintText(e, A, 45, T, True)
            A = Trim(jobAray0(AC).MOB0)  'print mobile
            PrintText(e, A, 765, T, False)

            Dim lnstr As String
            ' Loads the job's bottom-lines record from the prefix's invbot.iv4 file, using the
            ' record number. The text is then read from strivbot10.str0.
            loadone(jobAray0(AC).IPre0 & "invbot.iv4", 0, CInt(Val(jobAray0(AC).recordnum0)), 31, IvbotLn)
            lnstr = strivbot10.str0
            ' The line fields begin 128 characters apart (20, 148, 276, 404), and 60 characters of
            ' each are printed. With prtlines not 6, the first two appear only when character 20
            ' is "*".
            If Mid(lnstr, 20, 1) = "*" And prtlines <> 6 Then
                T += 15
                PrintText(e, "(1)-" + Trim(Mid(lnstr, 20, 60)), 10, T, True)
                PrintText(e, "(2)-" + Trim(Mid(lnstr, 148, 60)), 400, T, True)
            End If
            ' With prtlines 6, all four lines are printed across two rows, whatever the marker.
            If prtlines = 6 Then
                T += 15

                PrintText(e, "(1)-" + Trim(Mid(lnstr, 20, 60)), 10, T, True)
                PrintText(e, "(2)-" + Trim(Mid(lnstr, 148, 60)), 400, T, True)
                T += 12

                PrintText(e, "(3)-" + Trim(Mid(lnstr, 276, 60)), 10, T, True)
                PrintText(e, "(4)-" + Trim(Mid(lnstr, 404, 60)), 400, T, True)

            End If
            T += 18
            PDrawWidth = 0.25
            PrintLine(e, 0, T, 765, T)
            T += 2
        Else 'else for narrow print output
            T += 13
        End If
    End Sub


    Sub PrintTotalslist(ByVal e)
        Dim AC As Integer, A As String

        On Error GoTo L1
        ' In a single-line If every colon-separated statement belongs to the Then part, so the
        ' account accumulators and lastact are cleared only on the first page.
        If J = 0 Then J = 1 : acttax = Nothing : actlabour = Nothing : actnotpay = Nothing : actpaid = Nothing : acttot = Nothing : actprof = Nothing : lastact = Nothing ' first time

        PForeColor = Color.Black
        Rub = "Selected Invoices Totals From No. " + invform.PreToTotBox.Text + Trim(invform.FromNumBox.Text) + " To No. " + invform.PreToTotBox.Text + Trim(invform.toNumBox.Text)
        PrintTopBox(e, toptext, 0)
        AC = 70 : PFontName = "times new roman" : PFontUnderline = False : PFontSize = 10 : PFontBold = True : PFontItalic = True

        AC = 70
        A = "Inv." : PrintText(e, A, 10, AC, True) 'inv. number
        A = "Stat" : PrintText(e, A, 50, AC, True) 'status
        A = "            Name" : PrintText(e, A, 70, AC, True)
        A = "      Tax " : PrintText(e, A, 280, AC, True)
        A = "    Not Paid" : PrintText(e, A, 360, AC, True)
        A = "      Paid " : PrintText(e, A, 440, AC, True)
        A = "    Labour" : PrintText(e, A, 520, AC, True)
        A = "    Markup" : PrintText(e, A, 600, AC, True)
        A = "Invoice Total" : PrintText(e, A, 680, AC, True)
        AC += 20
        PDrawWidth = 1.5
        Dim ab As Integer
        ab = AC
        PrintLine(e, 0, AC, 765, AC)
        PDrawWidth = 1

        PFontName = "Arial" : PFontSize = 8 : PFontBold = False : PFontItalic = False
        AC += 5
        PFontSize = 8
        ' Same paging rule as the job list: J advances first, and a position past 1050 ends the
        ' page with pageNum raised.
        While J <= invTotArayEndi
            PrinttotListLine(e, AC, J)
            J += 1
            If AC > 1050 Then  'does not start on the same page !!!
                pageNum += 1
                GoTo L3
            End If
        End While
        pageNum = 0
L3: 'printing border

        ' A continued page gets its column dividers at the same x positions as the headers, then
        ' returns without totals.
        If pageNum > 0 Then 'if there are more lines to print after this page
            A = "*** MORE ON NEXT PAGE ***" : PrintText(e, A, 5, AC + 10, True)
            PDrawWidth = 1 : PrintLine(e, 0, ab, 0, AC)
            PDrawWidth = 0.25
            PrintLine(e, 50, ab, 50, AC)
            PrintLine(e, 70, ab, 70, AC)
            PrintLine(e, 280, ab, 280, AC)
            PrintLine(e, 360, ab, 360, AC)
            PrintLine(e, 440, ab, 440, AC)
            PrintLine(e, 520, ab, 520, AC)
            PrintLine(e, 600, ab, 600, AC)
            PrintLine(e, 680, ab, 680, AC)
            PrintLine(e, 765, ab, 765, AC)
            Exit Sub
        Else
            ' For doctype 9, a nonzero account total left in the accumulators is printed as the
            ' final account subtotal under lastact, and then cleared.
            If doctype = 9 And acttot <> 0 Then 'if last a/c was different then print total
                AC += 2
                PFontBold = True : TextLongprint(e, "Account No. = " + lastact.ToString, 210, 73, AC, 1, 0, 0)
                A = Format(acttax, "c") : PrintText(e, A, 360, AC, False)
                A = Format(actnotpay, "c") + " " : PrintText(e, A, 440, AC, False)
                A = Format(actpaid, "c") + " " : PrintText(e, A, 520, AC, False)
                A = Format(actlabour, "c") : PrintText(e, A, 600, AC, False)
                A = Format(actprof, "c") : PrintText(e, A, 680, AC, False)
                A = Format(acttot, "c") : PrintText(e, A, 760, AC, False)
                AC += 14
                acttax = Nothing : actlabour = Nothing : actnotpay = Nothing : actpaid = Nothing : acttot = Nothing : actprof = Nothing
            End If
            AC += 4 : PrintLine(e, 0, AC, 765, AC)
            PDrawWidth = 1

            PrintLine(e, 0, ab, 0, AC)
            PDrawWidth = 0.25
            PrintLine(e, 50, ab, 50, AC)
            PrintLine(e, 70, ab, 70, AC)
            PrintLine(e, 280, ab, 280, AC)
            PrintLine(e, 360, ab, 360, AC)
            PrintLine(e, 440, ab, 440, AC)
            PrintLine(e, 520, ab, 520, AC)
            PrintLine(e, 600, ab, 600, AC)
            PrintLine(e, 680, ab, 680, AC)
            PrintLine(e, 765, ab, 765, AC)
            PDrawWidth = 0.25 : AC += 10 'print bottom line
            PFontBold = True
            ' Entry 0 of invtotaray0 holds the grand totals. The not-paid figure is total minus
            ' part-paid, so 500 less 200 prints 300.
            A = Format(Val(invtotaray0(0).invtaxtot0), "c") : PrintText(e, A, 360, AC, False)
            A = Format(Val(invtotaray0(0).invTotal0) - Val(invtotaray0(0).PartPaid0), "c") + " " : PrintText(e, A, 440, AC, False)
            A = Format(Val(invtotaray0(0).PartPaid0), "c") + " " : PrintText(e, A, 520, AC, False)
            A = Format(Val(invtotaray0(0).LabourTot0), "c") : PrintText(e, A, 600, AC, False)
            A = Format(Val(invtotaray0(0).ProfitXTaxTot0), "c") : PrintText(e, A, 680, AC, False)
            A = Format(Val(invtotaray0(0).invTotal0), "c") : PrintText(e, A, 760, AC, False)
            A = "Points fully paid only." : PrintText(e, A, 5, AC, True)
            A = Format(Val(invtotaray0(0).pointBAL0), "c") : PrintText(e, A, 260, AC, False)
            AC += 18
            A = "Points in Total." : PrintText(e, A, 5, AC, True)
            ' The name0 field of the totals entry is printed as currency on the "Points in Total"
            ' line.
            A = Format(Val(invtotaray0(0).name0), "c") : PrintText(e, A, 260, AC, False) ' Points in total
        End If
        pageNum = 0     'no lines left on page to print on so finish now
        Exit Sub
' Error handler: shows the current row and error and sets pageNum to 0 so printing stops.
L1:
        MsgBox("line" + Str(J) + " Error in document " + Str(Err.Number) + Err.Description)
        pageNum = 0
    End Sub

End Class
