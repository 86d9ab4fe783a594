' Prints the job list and the selected-invoices totals report for listForm, drawing text and lines
' through the shared PrintText, PrintLine and TextLongprint helpers at page coordinates.
' PrintJobListLine writes one job record from jobAray0. PrintTotalslist lays out one page of the
' totals report and calls PrinttotListLine for each invoice row of invtotaray0. The vertical
' position is passed ByRef, so each row moves it down for the next one. The totals report carries
' the shared index J, the account accumulators, lastact and pageNum from one page to the next, so
' they must keep their values between calls for one print run.
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports Microsoft.VisualBasic.CallType
Imports Microsoft.VisualBasic.CompilerServices
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports Microsoft.SqlServer
Imports System.Data.SqlClient
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prints one job from jobAray0(AC) starting at height T and leaves T at the top of the next
    ''' row. When P = 0 it adds the detail lines (contact, balance, addresses and invoice notes) and
    ''' a separating rule; otherwise the row stays compact.
    ''' </summary>
    Private Sub PrintJobListLine(ByVal e As Object, ByRef T As Integer, ByVal AC As Integer)

        Dim dated, dated2 As Date
        Dim span As TimeSpan
        Dim outstr As String
        Dim ipre As String
        Dim Doc As String

        dated = Nothing
        dated2 = Nothing

        ipre = jobAray0(AC).IPre0

        PrintText(e, ipre & Val(jobAray0(AC).recordnum0).ToString, 38, T)
        ' Only the status codes J, E, Q and B set listage, so any other code reprints the label
        ' left over from the previous job.
        If jobAray0(AC).Stat0 = "J" Then listage = " Job"
        If jobAray0(AC).Stat0 = "E" Then listage = " Est."
        If jobAray0(AC).Stat0 = "Q" Then listage = "Quote"
        If jobAray0(AC).Stat0 = "B" Then listage = "Border"
        PrintText(e, listage, 45, T, True)
        ' A linked account is marked with a leading "#".
        If Val(jobAray0(AC).LinkedActnum0) > 0 Then
            PrintText(e, "#" & Val(jobAray0(AC).Actnum0).ToString, 120, T)
        Else
            PrintText(e, Val(jobAray0(AC).Actnum0).ToString, 120, T)
        End If

        ' crdate0 is read as yyyymmdd: characters 7-8 give the day, 5-6 the month and 1-4 the
        ' year. If they do not make a date, today is used and the age prints as 0.
        Try
            dated = New Date(CInt(Mid(jobAray0(AC).crdate0, 1, 4)), CInt(Mid(jobAray0(AC).crdate0, 5, 2)), CInt(Mid(jobAray0(AC).crdate0, 7, 2)))
        Catch ex As Exception
            dated = Date.Today
        End Try
        dated2 = Date.Today
        ' The creation date minus today, so past jobs give a negative count: a job created 10 days
        ' ago prints -10.
        span = dated - dated2
        outstr = span.Days.ToString
        PrintText(e, outstr, 345, T)
        ' Shown as characters 7-8, 5-6 and 3-4 of the trimmed field, joined with dashes.
        outstr = Mid(Trim(jobAray0(AC).crdate0), 7, 2) & "-" & Mid(Trim(jobAray0(AC).crdate0), 5, 2) & "-" & Mid(Trim(jobAray0(AC).crdate0), 3, 2)
        PrintText(e, outstr, 355, T, True)

        PrintText(e, Trim(jobAray0(AC).time0), 410, T, True)

        PrintText(e, Trim(jobAray0(AC).JobHours0), 483, T)
        ' ServiceMan0, JobStat0 and Jobclass0 are indexes into the User0, Jstatus and jClass0
        ' tables, and Val gives 0 for a field that is not numeric.
        PrintText(e, User0(Val(jobAray0(AC).ServiceMan0)).username0, 490, T, True)

        PrintText(e, Jstatus(Val(jobAray0(AC).JobStat0)), 680, T)
        PrintText(e, "/  " & jClass0(Val(jobAray0(AC).Jobclass0)).jobClass0, 680, T, True)

        ' P picks the layout: with P > 0 the name is printed with the phone, and with P = 0 it is
        ' printed with the first name.
        If P > 0 Then
            TextLongprint(e, Trim(jobAray0(AC).name0) & "  " & Trim(jobAray0(AC).ph0), 185, 125, T, 2, 11)
        Else
            TextLongprint(e, Trim(jobAray0(AC).name0) & "  " & Trim(jobAray0(AC).first0), 185, 125, T, 1, 11)
        End If
        ' Steps back 11 before either branch. The compact branch then adds 13, a net advance of 2
        ' past where TextLongprint left T.
        T = T - 11
        If P = 0 Then
            T = T + 12
            outstr = jobAray0(AC).IDay0 & "-" & jobAray0(AC).IMonth0 & "-" & Mid(jobAray0(AC).IYear0, 3, 2)
            PrintText(e, outstr, 355, T, True)

            PrintText(e, Trim(jobAray0(AC).contact0), 135, T, True)
            PrintText(e, Trim(jobAray0(AC).order0), 490, T, True)
            ' The outstanding balance is the invoice total less the part payment, so 250 with 100
            ' paid prints as 150 in currency format.
            PrintText(e, Format((Val(jobAray0(AC).invTotal0) - Val(jobAray0(AC).PartPaid0)), "c") & " ", 680, T)
            PrintText(e, Trim(jobAray0(AC).ph0), 765, T)
            T = T + 12
            outstr = Trim(jobAray0(AC).add0) & "  " & Trim(jobAray0(AC).city0) & " " & Trim(jobAray0(AC).post0) & "  /  " & Trim(jobAray0(AC).Dadd0) & "  " & Trim(jobAray0(AC).Dcity0) & " " & Trim(jobAray0(AC).Dpost0)
            PrintText(e, outstr, 45, T, True)
            PrintText(e, Trim(jobAray0(AC).MOB0), 765, T)

            ' The invoice-notes file name uses the same prefix as the job number, and loadone
            ' reads the record for this job's number into strivbot10.
            Doc = ipre & "invbot.iv4"

            Call loadone(Doc, 0, Val(jobAray0(AC).recordnum0), 31, IvbotLn)

            outstr = strivbot10.str0
            ' Note text is read in 128-character slots starting at 20, 148, 276 and 404, each cut
            ' to 60 characters. A "*" at position 20 shows the first two notes, and prtlines = 6
            ' shows all four whatever that character is.
            If (Mid(outstr, 20, 1) = "*") And Not (prtlines = 6) Then
                T = T + 15
                PrintText(e, "(1)-" & Trim(Mid(outstr, 20, 60)), 10, T, True)
                PrintText(e, "(2)-" & Trim(Mid(outstr, 148, 60)), 400, T, True)
            End If

            If prtlines = 6 Then

                T = T + 15
                PrintText(e, "(1)-" & Trim(Mid(outstr, 20, 60)), 10, T, True)
                PrintText(e, "(2)-" & Trim(Mid(outstr, 148, 60)), 400, T, True)
                T = T + 12
                PrintText(e, "(3)-" & Trim(Mid(outstr, 276, 60)), 10, T, True)
                PrintText(e, "(4)-" & Trim(Mid(outstr, 404, 60)), 400, T, True)
            End If
            T = T + 18

            ' Thin full-width rule under the detailed row.
            PDrawWidth = 0.25F
            PrintLine(e, 0, T, 765, T)
            T = T + 2
        Else : T = T + 13
        End If

    End Sub
    ''' <summary>
    ''' Prints one page of the selected-invoices totals. J carries the next row across pages, and J
    ''' = 0 marks a new run, so the account accumulators and lastact are cleared first.
    ''' </summary>
    Sub PrintTotalslist(ByVal e As Object)
        Dim spacer, DlineY As Integer
        On Error GoTo err1
        If J = 0 Then
            J = 1
            acttax = 0
            actlabour = 0
            actnotpay = 0
            actpaid = 0
            acttot = 0
            actprof = 0
            lastact = 0
        End If
        PForeColor = System.Drawing.Color.Black
        ' The title uses the prefix and the from and to numbers typed on invform.
        Rub = "Selected Invoices Totals From No. " & invform.PreToTotBox.Text & Trim(invform.FromNumBox.Text) & " To No. " & invform.PreToTotBox.Text & Trim(invform.toNumBox.Text)
        PrintTopBox(e, toptext, 0)
        spacer = 5
        DlineY = 70
        PFontName = "times new roman"
        PFontUnderline = False
        PFontSize = 10
        PFontBold = True
        PFontItalic = True
        spacer = 5
        DlineY = 70

        ' Headings sit at each column's left line, while amounts are later placed at its right
        ' line: the tax column runs from 280 to 360 and its values are drawn at 360.
        PrintText(e, "Inv.", 10, DlineY, True)
        PrintText(e, "Stat", 50, DlineY, True)

        PrintText(e, "            Name", 70, DlineY, True)

        PrintText(e, "      Tax ", 280, DlineY, True)
        PrintText(e, "    Not Paid", 360, DlineY, True)
        PrintText(e, "      Paid ", 440, DlineY, True)
        PrintText(e, "    Labour", 520, DlineY, True)
        PrintText(e, "    Markup", 600, DlineY, True)
        PrintText(e, "Invoice Total", 680, DlineY, True)
        DlineY = DlineY + 20
        PDrawWidth = 1.5
        ' spacer keeps the top of the column lines, just under the heading rule, so the vertical
        ' lines drawn later run from here down to the last row.
        spacer = DlineY
        PrintLine(e, 0, DlineY, 765, DlineY)

        PDrawWidth = 1
        PFontName = "Arial"
        PFontSize = 8
        PFontBold = False
        PFontItalic = False

        DlineY = DlineY + 5
        PFontSize = 8

        ' Prints rows 1 to invTotArayEndi. J is increased before the page check, so the next page
        ' resumes at the following row.
        Do While J <= invTotArayEndi
            PrinttotListLine(e, DlineY, J)
            J = J + 1
            ' Past height 1050 the page is full: pageNum is raised and the closing totals are
            ' skipped.
            If DlineY > 1050 Then
                pageNum = pageNum + 1
                GoTo goout1
            End If

        Loop
        ' All rows are printed, so pageNum goes back to 0 and the totals section runs.
        pageNum = 0
goout1:
        ' On a page break this closes the columns with vertical lines down to the last row and
        ' leaves without totals.
        If Not (pageNum <= 0) Then

            PrintText(e, "*** MORE ON NEXT PAGE ***", 5, DlineY + 10, True)

            'vertical and horizontal lines
            PDrawWidth = 1
            PrintLine(e, 0, spacer, 0, DlineY)
            PDrawWidth = 0.25
            PrintLine(e, 50, spacer, 50, DlineY)
            PrintLine(e, 70, spacer, 70, DlineY)

            PrintLine(e, 280, spacer, 280, DlineY)
            PrintLine(e, 360, spacer, 360, DlineY)
            PrintLine(e, 440, spacer, 440, DlineY)
            PrintLine(e, 520, spacer, 520, DlineY)
            PrintLine(e, 600, spacer, 600, DlineY)

            PrintLine(e, 680, spacer, 680, DlineY)

            PrintLine(e, 765, spacer, 765, DlineY)

            Exit Sub

        End If

        ' PrinttotListLine prints an account subtotal only when the account changes, so the last
        ' account's subtotal is written here if anything was added to it.
        If doctype = 9 And acttot <> 0 Then
            DlineY = DlineY + 2

            PFontBold = True
            TextLongprint(e, "Account No. = " & lastact.ToString, 210, 73, DlineY, 1)

            PrintText(e, Format(acttax, "c"), 360, DlineY)
            PrintText(e, Format(actnotpay, "c") & " ", 440, DlineY)
            PrintText(e, Format(actpaid, "c") & " ", 520, DlineY)
            PrintText(e, Format(actlabour, "c"), 600, DlineY)
            PrintText(e, Format(actprof, "c"), 680, DlineY)
            PrintText(e, Format(acttot, "c"), 760, DlineY)
            DlineY = DlineY + 14
            acttax = 0
            actlabour = 0
            actnotpay = 0
            actpaid = 0
            acttot = 0
            actprof = 0
        End If
        DlineY = DlineY + 4
        PrintLine(e, 0, DlineY, 765, DlineY)

        'vertical and horizontal lines
        PDrawWidth = 1
        PrintLine(e, 0, spacer, 0, DlineY)
        PDrawWidth = 0.25
        PrintLine(e, 50, spacer, 50, DlineY)
        PrintLine(e, 70, spacer, 70, DlineY)

        PrintLine(e, 280, spacer, 280, DlineY)
        PrintLine(e, 360, spacer, 360, DlineY)
        PrintLine(e, 440, spacer, 440, DlineY)
        PrintLine(e, 520, spacer, 520, DlineY)
        PrintLine(e, 600, spacer, 600, DlineY)

        PrintLine(e, 680, spacer, 680, DlineY)

        PrintLine(e, 765, spacer, 765, DlineY)
        PDrawWidth = 0.25

        DlineY = DlineY + 10
        PFontBold = True

        ' Row 0 of invtotaray0 holds the grand totals, and its not-paid figure is the total less
        ' part payments.
        PrintText(e, Format(Val(invtotaray0(0).invtaxtot0), "c"), 360, DlineY)
        PrintText(e, Format((Val(invtotaray0(0).invTotal0) - Val(invtotaray0(0).PartPaid0)), "c") & " ", 440, DlineY)
        PrintText(e, Format(Val(invtotaray0(0).PartPaid0), "c") & " ", 520, DlineY)
        PrintText(e, Format(Val(invtotaray0(0).LabourTot0), "c"), 600, DlineY)
        PrintText(e, Format(Val(invtotaray0(0).ProfitXTaxTot0), "c"), 680, DlineY)
        PrintText(e, Format(Val(invtotaray0(0).invTotal0), "c"), 760, DlineY)


        ' The points labels start at the same height as the grand totals, at the left under the
        ' invoice and name columns.
        PrintText(e, "Points fully paid only.", 5, DlineY, True)

        PrintText(e, Format(Val(invtotaray0(0).pointBAL0), "c"), 260, DlineY)
        DlineY = DlineY + 18
        PrintText(e, "Points in Total.", 5, DlineY, True)
        ' The name0 field of row 0 is read as the points total.
        PrintText(e, Format(Val(invtotaray0(0).name0), "c"), 260, DlineY)

        pageNum = 0
        Exit Sub
' On any error the message shows the row number J and the error, and pageNum is set to 0 as on
' normal completion.
err1:   MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0

    End Sub
    ''' <summary>
    ''' Prints one invoice row from invtotaray0(AC) at height T and advances T by 11, plus a rule
    ''' for doctype 8. For doctype 9 it also keeps running totals per account number.
    ''' </summary>
    Private Sub PrinttotListLine(ByVal e As Object, ByRef T As Integer, ByVal AC As Integer)

        Dim outstr As String

        If doctype = 9 Then
            ' lastact holds the previous row's account. When it changes after the first row, that
            ' account's subtotal is printed and the accumulators are cleared before this row is
            ' added. J > 1 prevents a subtotal line before the first row, when lastact is still 0.
            If Not Val(invtotaray0(AC).actnum0) = lastact And J > 1 Then
                T = T + 2
                PFontBold = True
                TextLongprint(e, "Account No. = " & lastact.ToString, 210, 73, T, 1)

                outstr = Format(acttax, "c")
                PrintText(e, outstr, 360, T)
                outstr = Format(actnotpay, "c")
                outstr = outstr & " "
                PrintText(e, outstr, 440, T)
                outstr = Format(actpaid, "c")
                outstr = outstr & " "
                PrintText(e, outstr, 520, T)
                outstr = Format(actlabour, "c")
                PrintText(e, outstr, 600, T)
                outstr = Format(actprof, "c")
                PrintText(e, outstr, 680, T)
                outstr = Format(acttot, "c")
                PrintText(e, outstr, 760, T)
                PFontBold = False
                T = T + 14
                PDrawWidth = 0.25
                PrintLine(e, 0, T, 765, T)
                T = T + 4
                acttax = 0
                actlabour = 0
                actnotpay = 0
                actpaid = 0
                acttot = 0
                actprof = 0
            End If

            acttax = acttax + Val(invtotaray0(AC).invtaxtot0)
            actlabour = actlabour + Val(invtotaray0(AC).LabourTot0)
            ' Status P counts the whole total as paid. Otherwise the balance counts as not paid
            ' and the part payment as paid, so a total of 100 with 30 paid adds 70 to not paid and
            ' 30 to paid.
            If invtotaray0(AC).Stat0 = "P" Then
                actpaid = actpaid + Val(invtotaray0(AC).invTotal0)
            Else : actnotpay = actnotpay + Val(invtotaray0(AC).invTotal0) - Val(invtotaray0(AC).PartPaid0)
                actpaid = actpaid + Val(invtotaray0(AC).PartPaid0)
            End If
            actprof = actprof + Val(invtotaray0(AC).ProfitXTaxTot0)
            acttot = acttot + Val(invtotaray0(AC).invTotal0)

        End If
        outstr = invtotaray0(AC).IPre0 & Val(invtotaray0(AC).recordnum0).ToString
        PrintText(e, outstr, 50, T)
        PrintText(e, invtotaray0(AC).Stat0, 55, T, True)

        TextLongprint(e, Trim(invtotaray0(AC).name0), 210, 73, T, 1)

        outstr = Format(Val(invtotaray0(AC).invtaxtot0), "c")
        PrintText(e, outstr, 360, T)
        ' The printed row uses the same split: a P invoice shows its total as paid and zero as not
        ' paid.
        If invtotaray0(AC).Stat0 = "P" Then
            outstr = Format(Val(invtotaray0(AC).invTotal0), "c")
            outstr = outstr & " "
            PrintText(e, outstr, 520, T)
            outstr = Format(0, "c")
            outstr = outstr & " "
            PrintText(e, outstr, 440, T)
        Else
            outstr = Format((Val(invtotaray0(AC).invTotal0) - Val(invtotaray0(AC).PartPaid0)), "c")
            outstr = outstr & " "
            PrintText(e, outstr, 440, T)
            outstr = Format(Val(invtotaray0(AC).PartPaid0), "c")
            outstr = outstr & " "
            PrintText(e, outstr, 520, T)
        End If

        outstr = Format(Val(invtotaray0(AC).LabourTot0), "c")
        PrintText(e, outstr, 600, T)
        outstr = Format(Val(invtotaray0(AC).ProfitXTaxTot0), "c")
        PrintText(e, outstr, 680, T)
        outstr = Format(Val(invtotaray0(AC).invTotal0), "c")
        PrintText(e, outstr, 760, T)
        ' Recorded after printing so the next call can detect an account change.
        lastact = Val(invtotaray0(AC).actnum0)
        T = T + 11
        ' With doctype 8 every row is followed by a thin rule.
        If doctype = 8 Then
            T = T + 4
            PDrawWidth = 0.25
            PrintLine(e, 0, T, 765, T)
            T = T + 2
        End If
    End Sub

End Class
