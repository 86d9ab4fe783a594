Option Explicit On
Option Strict Off

''' <summary>
''' Lists, totals, ageing and stock routines over the invoice books and part files. The record
''' routines (loadone, saveone, loadInvoice, ...) are in rwmod.vb.
''' </summary>
Partial Module rwmod

    '   LOADInvListFile
    '   LOADJobListFile
    '   LOADInvTotals
    '   LOADinvlines
    '   LoadAgeStatement
    '   LoadInvoicesForStatement
    '   LOADInvDueTotals
    '   AdjustStockAndSales
    '****************************************************************************************

    ''' <summary>
    ''' Appends the invoices of book pre that pass the filters to IvAray0 (from IvArayEndi + 1) and
    ''' adds their totals into listtot, listpaid and listNPaid. find is looked for in the top of the
    ''' invoice, and with bot1 = 1 also in its first 20 lines, with bot2 = 1 in all 80. salesnum and
    ''' servicenum are staff numbers (0 = any). paytype 0 all, 1 not paid, 2 paid. stattype ""
    ''' takes every form, otherwise only the status letters it holds. custrecnum 0 all accounts,
    ''' else that account (1 is cash). printedOnly 1 keeps only printed or emailed invoices.
    ''' </summary>
    Public Sub LOADInvListFile(ByVal pre As String, ByRef IvArayEndi As Integer, ByVal find As String, _
        ByVal salesnum As Integer, ByVal servicenum As Integer, ByVal paytype As Integer, ByVal stattype As String, _
        ByVal custrecnum As Integer, ByVal bot1 As Integer, ByVal bot2 As Integer, ByVal printedOnly As Integer, ByVal listOpt As Integer)
        Dim rec As InvTop
        Dim endi As Integer
        Dim book() As InvTop = ReadBook(pre & "invtop.iv3", endi)
        find = UCase(Trim(find))
        For r As Integer = 1 To endi
            If IvArayEndi >= UBound(IvAray0) Then Exit For
            rec = book(r)
            If InStr("NLHBJQEP", rec.Stat0) = 0 Or Len(rec.Stat0) <> 1 Then Continue For
            If stattype <> "" And InStr(stattype, rec.Stat0) = 0 Then Continue For
            If paytype = 1 And rec.Stat0 = "P" Then Continue For
            If paytype = 2 And rec.Stat0 <> "P" Then Continue For
            If custrecnum > 0 And Val(rec.Actnum0) <> custrecnum Then Continue For
            If salesnum > 0 And Val(rec.Staff0) <> salesnum Then Continue For
            If servicenum > 0 And Val(rec.ServiceMan0) <> servicenum Then Continue For
            If printedOnly = 1 And Not IsPrinted(rec) Then Continue For
            If find <> "" Then
                If InStr(TopText(rec), find) = 0 Then
                    If bot1 = 0 Then Continue For
                    If Not LinesHold(pre, r, find, If(bot2 = 1, 80, 20)) Then Continue For
                End If
            End If
            ' N, L and H past their terms with more than 4 cents owing are marked "O" for the list.
            If InStr("NLH", rec.Stat0) > 0 Then
                If todaynumber >= OverdueFrom(rec) And Val(rec.invTotal0) - Val(rec.PartPaid0) > 0.04 Then
                    rec.hiretag0 = "O"
                Else
                    rec.hiretag0 = " "
                End If
            End If
            IvArayEndi += 1
            rec.ArayRecNum0 = IvArayEndi.ToString.PadLeft(5)
            IvAray0(IvArayEndi) = rec
            AddListTotals(rec)
        Next
    End Sub

    ''' <summary>
    ''' Appends the jobs of book pre to jobAray0. types holds the status letters to take (" JB" or
    ''' " JBQE"). serviceman 0 any. days 100 all dates, 0 due today, 1 due tomorrow, -1 overdue (due
    ''' before today and not completed); the due date is crdate0 (yyyymmdd). jstat -1 all, 0 ready
    ''' (Ready or Ready Must Do), 1 pending (not completed), 9 completed. jclass 0 all, else class
    ''' jclass - 1 (the find combo has a blank first entry).
    ''' </summary>
    Public Sub LOADJobListFile(ByVal pre As String, ByRef jobArayEndi As Integer, ByVal types As String, ByVal find As String, _
        ByVal serviceman As Integer, ByVal days As Integer, ByVal jstat As Integer, ByVal jclass As Integer)
        Dim rec As InvTop
        Dim endi As Integer
        Dim book() As InvTop = ReadBook(pre & "invtop.iv3", endi)
        find = UCase(Trim(find))
        Dim today As String = Format(Now, "yyyyMMdd")
        Dim tomorrow As String = Format(Now.AddDays(1), "yyyyMMdd")
        For r As Integer = 1 To endi
            If jobArayEndi >= UBound(jobAray0) Then Exit For
            rec = book(r)
            If InStr("NLHBJQEP", rec.Stat0) = 0 Or Len(rec.Stat0) <> 1 Then Continue For
            If InStr(types, rec.Stat0) = 0 Then Continue For
            If serviceman > 0 And Val(rec.ServiceMan0) <> serviceman Then Continue For
            If jclass > 0 And Val(rec.Jobclass0) <> jclass - 1 Then Continue For
            Dim js As Integer = CInt(Val(rec.JobStat0))
            If jstat = 0 And js > 1 Then Continue For
            If jstat = 1 And js = 9 Then Continue For
            If jstat = 9 And js <> 9 Then Continue For
            Dim due As String = Trim(rec.crdate0)
            If days = 0 And due <> today Then Continue For
            If days = 1 And due <> tomorrow Then Continue For
            If days = -1 And (due >= today Or js = 9) Then Continue For
            If find <> "" And InStr(TopText(rec), find) = 0 Then Continue For
            jobArayEndi += 1
            rec.ArayRecNum0 = jobArayEndi.ToString.PadLeft(5)
            jobAray0(jobArayEndi) = rec
        Next
    End Sub

    ''' <summary>
    ''' Totals invoices fromNum to toNum of book pre into listtot (all), listpaid, listNPaid, totTax,
    ''' totlabour, ProfitXTaxTot, PartPaid (part payments on unpaid ones), totsell, PointsTot (points
    ''' of fully paid invoices) and one invtotaray0 entry each, with the grand totals in
    ''' invtotaray0(0). Invoices N, L, H and P count; J with jobOpt = 1, B with backOrdOpt = 1.
    ''' findType 1 looks for find in the job field, 2 in the code, 3 in the spare field. With a month
    ''' and year the created date (crdate0) must fall in that month; with the year alone, in that
    ''' tax year.
    ''' </summary>
    Public Sub LOADInvTotals(ByVal pre As String, ByVal fromNum As Integer, ByVal toNum As Integer, ByVal find As String, _
        ByVal salesman As Integer, ByVal serviceman As Integer, ByVal jobOpt As Integer, ByVal backOrdOpt As Integer, _
        ByVal findType As Integer, ByVal month As String, ByVal year As String)
        Dim rec As InvTop
        Dim endi As Integer
        Dim allPoints As Decimal
        invTotArayEndi = 0
        Dim book() As InvTop = ReadBook(pre & "invtop.iv3", endi)
        find = UCase(Trim(find))
        If fromNum < 1 Then fromNum = 1
        If toNum > endi Then toNum = endi
        Dim stats As String = "NLHP"
        If jobOpt = 1 Then stats = stats & "J"
        If backOrdOpt = 1 Then stats = stats & "B"
        For r As Integer = fromNum To toNum
            If invTotArayEndi >= UBound(invtotaray0) Then Exit For
            rec = book(r)
            If InStr(stats, rec.Stat0) = 0 Or Len(rec.Stat0) <> 1 Then Continue For
            If salesman > 0 And Val(rec.Staff0) <> salesman Then Continue For
            If serviceman > 0 And Val(rec.ServiceMan0) <> serviceman Then Continue For
            If find <> "" And findType > 0 Then
                Dim field As String = ""
                If findType = 1 Then field = rec.job0
                If findType = 2 Then field = rec.code0
                If findType = 3 Then field = rec.spare10
                If InStr(UCase(field), find) = 0 Then Continue For
            End If
            Dim cm As Integer = CInt(Val(Mid(rec.crdate0, 5, 2)))
            Dim cy As Integer = CInt(Val(Mid(rec.crdate0, 1, 4)))
            If Trim(year) <> "" Then
                If Trim(month) <> "" Then
                    If cm <> Val(month) Or cy <> Val(year) Then Continue For
                Else
                    If TaxYearOf(cm, cy) <> Val(year) Then Continue For
                End If
            End If

            Dim total As Decimal = CDec(Val(rec.invTotal0))
            Dim paid As Decimal = CDec(Val(rec.PartPaid0))
            listtot += total
            totsell += total
            If rec.Stat0 = "P" Then
                listpaid += total
                PointsTot += CDec(Val(rec.pointBAL0))
            Else
                listpaid += paid
                listNPaid += total - paid
                PartPaid += paid
            End If
            allPoints += CDec(Val(rec.pointBAL0))
            totTax += CDec(Val(rec.invtaxtot0))
            totlabour += CDec(Val(rec.LabourTot0))
            ProfitXTaxTot += CDec(Val(rec.ProfitXTaxTot0))

            invTotArayEndi += 1
            With invtotaray0(invTotArayEndi)
                .recordnum0 = rec.recordnum0
                .IPre0 = rec.IPre0
                .Stat0 = rec.Stat0
                .name0 = rec.name0
                .invTotal0 = rec.invTotal0
                .PartPaid0 = rec.PartPaid0
                .LabourTot0 = rec.LabourTot0
                .invtaxtot0 = rec.invtaxtot0
                .ProfitXTaxTot0 = rec.ProfitXTaxTot0
                .pointBAL0 = rec.pointBAL0
                .actnum0 = rec.Actnum0
            End With
        Next

        ' Entry 0 holds the grand totals that the printed lists end with.
        With invtotaray0(0)
            .invTotal0 = Format(listtot, "0.00")
            .PartPaid0 = Format(listpaid, "0.00")
            .invtaxtot0 = Format(totTax, "0.00")
            .LabourTot0 = Format(totlabour, "0.00")
            .ProfitXTaxTot0 = Format(ProfitXTaxTot, "0.00")
            .pointBAL0 = Format(PointsTot, "0")
            .name0 = Format(allPoints, "0")
        End With
    End Sub

    ''' <summary>
    ''' Appends lines 1 to pageLen of invoice pre/invNum to plist0 for the sales list. Each copy
    ''' carries the invoice prefix in spare0, its number in linkQty0, the date (yyyymmdd) in Retail0
    ''' and its own row number in bin0. Blank lines are left out. The lines are read through
    ''' loadInvoice (which also reads the page-2 record); the invoice in memory is kept.
    ''' </summary>
    Public Sub LOADinvlines(ByVal pre As String, ByRef endi As Integer, ByVal pageLen As Integer, ByVal page2rec As Integer, _
        ByVal invNum As Integer, ByVal dateText As String)
        If pageLen < 1 Or invNum < 1 Then Exit Sub
        If pageLen > 80 Then pageLen = 80
        Dim lines() As InvLine = ReadLines(pre, invNum)
        For i As Integer = 1 To pageLen
            If endi >= UBound(plist0) Then Exit For
            Dim ln As InvLine = lines(i)
            If Trim(ln.partnum0 & ln.partname0) = "" And Val(ln.Sell0) = 0 And Val(ln.cost0) = 0 Then Continue For
            endi += 1
            ln.spare0 = pre
            ln.linkQty0 = invNum.ToString.PadLeft(6)
            ln.Retail0 = dateText.PadRight(10)
            ln.bin0 = endi.ToString.PadLeft(6)
            plist0(endi) = ln
        Next
    End Sub

    ''' <summary>
    ''' Ages the unpaid invoices (N, L, H) of book pre into age0(account) as at the statement date
    ''' (sTodaynumber, sYear, sMon): overdue once past the account's terms, current when dated in
    ''' the statement month, due otherwise. Invoices dated after the statement date are left out,
    ''' and with "Show printed only" set, those never printed or emailed. Each account's name,
    ''' phones, terms and credit limit come from custaray0. H receives the record count.
    ''' </summary>
    Public Sub LoadAgeStatement(ByVal pre As String, ByVal fileName As String, ByRef H As Integer, ByVal ln As Integer)
        Dim rec As InvTop
        Dim top As Integer = UBound(age0)
        If top > custendi Then top = custendi
        For n As Integer = 1 To top
            With age0(n)
                .actnam0 = Mid(Trim(custaray0(n).name0) & " " & Trim(custaray0(n).first0), 1, 40).PadRight(40)
                .actrecnum0 = n.ToString.PadLeft(5)
                .phone0 = custaray0(n).ph0
                .mob0 = custaray0(n).MOB0
                .md0 = custaray0(n).md0
                .email0 = If(Trim(custaray0(n).email0) <> "", "1", "0")
                .terms = CDec(Val(custaray0(n).term0))
                .credlimit = CDec(Val(custaray0(n).CredLimit0))
            End With
        Next

        Dim book() As InvTop = ReadBook(pre & fileName, H)
        For r As Integer = 1 To H
            rec = book(r)
            Dim age As String = AgeOf(rec)
            If age = "" Or age = "P" Then Continue For
            Dim n As Integer = CInt(Val(rec.Actnum0))
            If n < 1 Or n > top Then Continue For
            Dim bal As Decimal = CDec(Val(rec.invTotal0)) - CDec(Val(rec.PartPaid0))
            With age0(n)
                If age = "C" Then .currAge += bal
                If age = "D" Then .dueAge += bal
                If age = "O" Then .OdueAge += bal
                .totAge = .currAge + .dueAge + .OdueAge
                If age = "C" Then .showtag0 = "1"
                Dim old As Decimal = CDec(sTodaynumber - InvDayNumber(rec))
                If old > .daysAge Then .daysAge = old
            End With
        Next
    End Sub

    ''' <summary>
    ''' Appends the invoices of book pre for the statement of account custrecnum to
    ''' invStatementAray0 (from stateEndi + 1, at most 1000): the unpaid ones aged C, D or O as in
    ''' LoadAgeStatement, and the paid ones (P) dated in the statement month.
    ''' </summary>
    Public Sub LoadInvoicesForStatement(ByVal pre As String, ByVal fileName As String, ByRef H As Integer, ByVal ln As Integer)
        Dim rec As InvTop
        Dim book() As InvTop = ReadBook(pre & fileName, H)
        For r As Integer = 1 To H
            If stateEndi >= UBound(invStatementAray0) Then Exit For
            rec = book(r)
            If Val(rec.Actnum0) <> custrecnum Then Continue For
            Dim age As String = AgeOf(rec)
            If age = "" Then Continue For
            stateEndi += 1
            invStatementAray0(stateEndi).SPre0 = pre
            invStatementAray0(stateEndi).SIvNum0 = r.ToString.PadLeft(5)
            invStatementAray0(stateEndi).SIvAge0 = age
        Next
    End Sub

    ''' <summary>
    ''' Adds the balances of the unpaid invoices (N, L, H) of account (and, with linked-account
    ''' totals on, of the accounts linked to it) in the given invtop file into Due(0) and
    ''' overDue(0), counting them in Duecnt and Ovduecnt. Overdue is judged against today
    ''' (todaynumber) and the invoice's terms. endi receives the record count.
    ''' </summary>
    Public Sub LOADInvDueTotals(ByVal fileName As String, ByRef endi As Integer, ByVal account As Integer, ByVal ln As Integer)
        Dim rec As InvTop
        Dim book() As InvTop = ReadBook(fileName, endi)
        For r As Integer = 1 To endi
            rec = book(r)
            If InStr("NLH", rec.Stat0) = 0 Or Len(rec.Stat0) <> 1 Then Continue For
            If Val(rec.Actnum0) <> account And Not (Val(CompSetup0.allacttotals0) <> 0 And Val(rec.LinkedActnum0) = account) Then Continue For
            Dim bal As Decimal = CDec(Val(rec.invTotal0)) - CDec(Val(rec.PartPaid0))
            If Math.Abs(bal) < 0.005 Then Continue For
            If todaynumber >= OverdueFrom(rec) And bal > 0.04 Then
                overDue(0) += bal
                Ovduecnt += 1
            Else
                Due(0) += bal
                Duecnt += 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' Moves one invoice line's quantity in or out of its part's stock (Stock0 in FileName0.Pbr,
    ''' record recordNum0) and in or out of that month's sales in the tax year's sales file
    ''' (FileName0 + tax year + .Pbs, same record). reverse 0 takes the stock out and adds the sale,
    ''' reverse 1 puts the stock back and takes the sale off. A blank quantity counts as 1; a line
    ''' for a linked part moves quantity × linkQty0 of it. Lines with no part file are skipped.
    ''' Returns 1 when the stock was changed, else 0.
    ''' </summary>
    Public Function AdjustStockAndSales(ByVal mode As Integer, ByVal line As InvLine, ByVal stat As String, _
        ByVal month As Integer, ByVal year As Integer, ByVal reverse As Integer) As Integer
        Dim fileName As String = Trim(line.FileName0)
        Dim recnum As Integer = CInt(Val(line.recordNum0))
        If fileName = "" Or recnum < 1 Then Return 0
        Dim qty As Decimal = CDec(Val(line.Qty0))
        If qty = 0 And Trim(line.Qty0) <> "0" Then qty = 1
        If qty = 0 Then Return 0
        Dim units As Decimal = qty
        If Val(line.linkQty0) > 0 Then units = qty * CDec(Val(line.linkQty0))
        Dim sign As Integer = If(reverse = 1, 1, -1)

        ' The part's stock.
        Dim endi As Integer
        Dim fnum As Integer = OpenExisting(fileName & ".Pbr", partln, endi)
        If fnum = 0 Then Return 0
        If recnum > endi Then FileClose(fnum) : Return 0
        Dim part As Partrec
        FileGet(fnum, part, recnum)
        part.Stock0 = Trim(Str(CDec(Val(part.Stock0)) + sign * units))
        FilePut(fnum, part, recnum)
        FileClose(fnum)

        ' The month's sales, in the sales file of the tax year the month falls in.
        If month < 1 Or month > 12 Then Return 1
        Dim salesFile As String = fileName & TaxYearOf(month, year).ToString & ".Pbs"
        fnum = OpenExisting(salesFile, saleLn, endi)
        If fnum = 0 Then Return 1
        If recnum <= endi Then
            Dim months(12) As salerec
            FileGet(fnum, months, recnum)
            Dim sell As Decimal = CDec(Val(line.Sell0))
            Dim cost As Decimal = CDec(Val(line.cost0))
            Dim tax As Decimal = GetTaxF(cost, sell, CDec(Val(line.tax0)), CDec(Val(line.TaxBeforMarkup0)))
            With months(month)
                .partcost0 = AddTo(.partcost0, -sign * cost * qty)
                .partSoldEx0 = AddTo(.partSoldEx0, -sign * (sell - tax) * qty)
                .partsold0 = AddTo(.partsold0, -sign * sell * qty)
                .partsoldQut0 = AddTo(.partsoldQut0, -sign * units)
            End With
            FilePut(fnum, months, recnum)
        End If
        FileClose(fnum)
        Return 1
    End Function

#Region "Helpers of the lists"

    ''' <summary>A 12-character sales field with amount added.</summary>
    Private Function AddTo(ByVal field As String, ByVal amount As Decimal) As String
        Return Format(CDec(Val(field)) + amount, "0.00").PadRight(12)
    End Function

    ''' <summary>
    ''' Opens a file under NetPath that already exists through OpenRecFile and gives its record
    ''' count in endi. Returns the file number, or 0 (endi 0) when the file is missing or can't be
    ''' opened.
    ''' </summary>
    Private Function OpenExisting(ByVal name As String, ByVal ln As Integer, ByRef endi As Integer) As Integer
        endi = 0
        If Not IO.File.Exists(NetPath & name) Then Return 0
        Dim fn As Integer = OpenRecFile(NetPath & name, ln)
        If fn <> 0 Then endi = RecCount(fn, ln)
        Return fn
    End Function

    ''' <summary>
    ''' All the records of an invoice book (invtop file under NetPath), read at once so the book is
    ''' not held open while the caller reads other files; entry r is record r. endi receives the
    ''' record count (0 when the book is missing).
    ''' </summary>
    Private Function ReadBook(ByVal name As String, ByRef endi As Integer) As InvTop()
        Dim fn As Integer = OpenExisting(name, IvTopLn, endi)
        Dim book(endi) As InvTop
        If fn = 0 Then Return book
        Try
            For r As Integer = 1 To endi
                FileGet(fn, book(r), r)
            Next
        Finally
            FileClose(fn)
        End Try
        Return book
    End Function

    ''' <summary>The top fields a find looks in, joined in capitals.</summary>
    Private Function TopText(ByVal rec As InvTop) As String
        Return UCase(Join(New String() {Trim(rec.IPre0) & Val(rec.recordnum0).ToString, rec.name0, rec.first0, rec.contact0, _
            rec.add0, rec.city0, rec.post0, rec.Dadd0, rec.Dcity0, rec.Dpost0, rec.ph0, rec.fax0, rec.MOB0, rec.order0, _
            rec.spare10, rec.code0, rec.job0, rec.taxnum0, rec.PaymentType0, rec.pda0, rec.emailIv0}, vbTab))
    End Function

    ''' <summary>True when find is in the part number or name of one of the first count lines.</summary>
    Private Function LinesHold(ByVal pre As String, ByVal num As Integer, ByVal find As String, ByVal count As Integer) As Boolean
        Dim lines() As InvLine = ReadLines(pre, num)
        For i As Integer = 1 To count
            If InStr(UCase(lines(i).partnum0 & vbTab & lines(i).partname0), find) > 0 Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' The 80 lines of an invoice, read through loadInvoice. The invoice in memory (IvTopRec0,
    ''' ivlist0, IvListOrig0) is put back afterwards.
    ''' </summary>
    Private Function ReadLines(ByVal pre As String, ByVal num As Integer) As InvLine()
        Dim keepTop As InvTop = IvTopRec0
        Dim keepList() As InvLine = ivlist0
        Dim keepOrig() As InvLine = IvListOrig0
        ivlist0 = CType(keepList.Clone(), InvLine())
        IvListOrig0 = CType(keepOrig.Clone(), InvLine())
        loadInvoice(pre, num)
        Dim lines() As InvLine = ivlist0
        IvTopRec0 = keepTop
        ivlist0 = keepList
        IvListOrig0 = keepOrig
        Return lines
    End Function

    ''' <summary>Printed, or sent by email.</summary>
    Private Function IsPrinted(ByVal rec As InvTop) As Boolean
        Return rec.printStat0 = "1" Or rec.sentEmail0 = "2"
    End Function

    ''' <summary>The invoice date on the 360-day scale of todaynumber.</summary>
    Private Function InvDayNumber(ByVal rec As InvTop) As Double
        Return Val(rec.IYear0) * 360 + Val(rec.IMonth0) * 30 + Val(rec.IDay0)
    End Function

    ''' <summary>
    ''' The first day (360-day scale) on which the invoice is overdue, as the list screen works it
    ''' out: terms run from the month end for "M" accounts, else from the invoice day.
    ''' </summary>
    Private Function OverdueFrom(ByVal rec As InvTop) As Double
        Dim doc As Double = Val(rec.IYear0) * 360 + Val(rec.IMonth0) * 30 + Val(rec.term0)
        If rec.md0 = "M" Then
            doc = doc + 30 + 1
        Else
            doc = doc + Val(rec.IDay0) + 1
        End If
        Return doc
    End Function

    ''' <summary>
    ''' The statement age of an invoice: "O" overdue, "D" due, "C" current (dated in the statement
    ''' month) for unpaid N, L and H; "P" for a paid invoice dated in the statement month; "" for
    ''' any other, for one dated after the statement date, and with "Show printed only" set for one
    ''' never printed or emailed.
    ''' </summary>
    Private Function AgeOf(ByVal rec As InvTop) As String
        If InStr("NLHP", rec.Stat0) = 0 Or Len(rec.Stat0) <> 1 Then Return ""
        If InvDayNumber(rec) > sTodaynumber Then Return ""
        If Val(CompSetup0.ShowPrintedOnly0) = 1 And Not IsPrinted(rec) Then Return ""
        Dim thisMonth As Boolean = (Val(rec.IYear0) = sYear And Val(rec.IMonth0) = sMon)
        If rec.Stat0 = "P" Then
            If thisMonth Then Return "P"
            Return ""
        End If
        If sTodaynumber >= OverdueFrom(rec) Then Return "O"
        If thisMonth Then Return "C"
        Return "D"
    End Function

    ''' <summary>
    ''' The tax year a month falls in: months after the last month of the tax year (the month
    ''' before AllSetup0.startmonth0, July when unset) belong to the next year.
    ''' </summary>
    Private Function TaxYearOf(ByVal month As Integer, ByVal year As Integer) As Integer
        Dim first As Integer = CInt(Val(AllSetup0.startmonth0))
        If first < 1 Or first > 12 Then first = 7
        Dim last As Integer = first - 1
        If last = 0 Then last = 12
        If month > last Then Return year + 1
        Return year
    End Function

    ''' <summary>Adds one listed invoice to listtot, listpaid and listNPaid as the list screen totals it.</summary>
    Private Sub AddListTotals(ByVal rec As InvTop)
        listtot += CDec(Val(rec.invTotal0))
        If rec.Stat0 = "P" Then
            listpaid += CDec(Val(rec.invTotal0))
        Else
            listpaid += CDec(Val(rec.PartPaid0))
            listNPaid += CDec(Val(rec.invTotal0) - Val(rec.PartPaid0))
        End If
    End Sub

#End Region

End Module
