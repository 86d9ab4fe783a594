' The list, total, ageing and stock routines of rwmod (rwmod.2.vb), over books written through
' saveInvoice and part files written through SaveNewRec / saveone.
Public Class RwmodListsTests

    ''' <summary>Writes invoice A(num) through saveInvoice, dated daysAgo days back.</summary>
    Private Sub MakeInvoice(num As Integer, stat As String, total As Decimal, paid As Decimal, act As Integer, Optional daysAgo As Integer = 0)
        loaddate()
        cleanInvTop(IvTopRec0)
        ' A negative daysAgo gives a future date: JobList_Today passes -1 for tomorrow and 3 for
        ' three days back.
        Dim d As Date = Today.AddDays(-daysAgo)
        ' The record number is right-aligned in five characters, while the account below is
        ' zero-padded (2 becomes 00002) and the name is padded to 40 characters.
        IvTopRec0.recordnum0 = num.ToString.PadLeft(5)
        IvTopRec0.IPre0 = "A"
        IvTopRec0.Stat0 = stat
        IvTopRec0.Page2recnum0 = "0"
        IvTopRec0.Actnum0 = Format(act, "00000")
        IvTopRec0.name0 = ("Cust " & act).PadRight(40)
        IvTopRec0.invTotal0 = Format(total, "0.00")
        IvTopRec0.PartPaid0 = Format(paid, "0.00")
        ' The date is stored twice: as separate day, month and year fields and as crdate in
        ' yyyyMMdd order.
        IvTopRec0.IDay0 = Format(d.Day, "00")
        IvTopRec0.IMonth0 = Format(d.Month, "00")
        IvTopRec0.IYear0 = Format(d.Year, "0000")
        IvTopRec0.crdate0 = Format(d, "yyyyMMdd")
        ' ivlist0 is global, so the lines are cleared first; otherwise the lines of the invoice
        ' made before would be saved with this one.
        For i As Integer = 0 To 80
            cleanInvline(ivlist0(i))
        Next
        saveInvoice("A", num)
    End Sub

    <Fact>
    Public Sub InvList_Unpaid_ListsOnlyUnpaid_AndTotalsMatch()
        TestEnv.Fresh()
        MakeInvoice(1, "N", 100D, 30D, 2)
        MakeInvoice(2, "P", 50D, 0D, 2)
        MakeInvoice(3, "L", 20D, 0D, 3)
        MakeInvoice(4, "Q", 70D, 0D, 2)
        ' IvArayEndi is given to the call as its count and the list totals are globals; all are
        ' zeroed so the checks below see only this call's results.
        IvArayEndi = 0 : ReDim IvAray0(50000)
        listtot = 0 : listpaid = 0 : listNPaid = 0

        LOADInvListFile("A", IvArayEndi, "", 0, 0, 1, "", 0, 0, 0, 0, 1)

        ' The status P invoice is left out. Worked totals: listtot 100 + 20 + 70 = 190, listpaid
        ' is invoice 1's 30, listNPaid 190 - 30 = 160.
        Assert.Equal(3, IvArayEndi)
        Assert.Equal({"N", "L", "Q"}, {IvAray0(1).Stat0, IvAray0(2).Stat0, IvAray0(3).Stat0})
        Assert.Equal(190D, listtot)
        Assert.Equal(30D, listpaid)
        Assert.Equal(160D, listNPaid)
    End Sub

    <Fact>
    Public Sub InvList_AccountStatusAndFind_Filter()
        TestEnv.Fresh()
        MakeInvoice(1, "N", 10D, 0D, 2)
        MakeInvoice(2, "N", 10D, 0D, 3)
        MakeInvoice(3, "H", 10D, 0D, 2)
        IvArayEndi = 0 : ReDim IvAray0(50000)

        ' Filter "xN" with account 2: invoice 2 is account 3 and invoice 3 has status H, so only
        ' invoice 1 is expected.
        LOADInvListFile("A", IvArayEndi, "", 0, 0, 0, "xN", 2, 0, 0, 0, 1)
        Assert.Equal(1, IvArayEndi)
        Assert.Equal(1, CInt(Val(IvAray0(1).recordnum0)))

        IvArayEndi = 0
        ' The find text is lower case while the name is "Cust 3", so the test expects a match that
        ' ignores case.
        LOADInvListFile("A", IvArayEndi, "cust 3", 0, 0, 0, "", 0, 0, 0, 0, 1)
        Assert.Equal(1, IvArayEndi)
        Assert.Equal(2, CInt(Val(IvAray0(1).recordnum0)))
    End Sub

    <Fact>
    Public Sub InvList_FindInLines_OnlyWhenAskedFor_KeepsInvoiceInMemory()
        TestEnv.Fresh()
        MakeInvoice(2, "N", 10D, 0D, 2)
        MakeInvoice(1, "N", 10D, 0D, 2)
        ivlist0(22).partname0 = "WIDGET".PadRight(45)
        IvTopRec0.PageLen0 = "22"
        saveInvoice("A", 1)
        ' The name changes only in memory after saving, so the last assertion shows the search
        ' leaves IvTopRec0 as it was.
        IvTopRec0.name0 = "Being edited".PadRight(40)
        ReDim IvAray0(50000)

        Dim found As New List(Of Integer)
        For Each bots As Integer() In {New Integer() {0, 0}, New Integer() {1, 0}, New Integer() {1, 1}}
            IvArayEndi = 0
            LOADInvListFile("A", IvArayEndi, "widget", 0, 0, 0, "", 0, bots(0), bots(1), 0, 1)
            found.Add(IvArayEndi)
        Next

        Assert.Equal({0, 0, 1}, found.ToArray())
        Assert.Equal("Being edited", Trim(IvTopRec0.name0))
    End Sub

    <Fact>
    Public Sub JobList_Today_KeepsOnlyTodaysJobs()
        TestEnv.Fresh()
        MakeInvoice(1, "J", 10D, 0D, 2, 0)
        MakeInvoice(2, "J", 10D, 0D, 2, -1)
        MakeInvoice(3, "J", 10D, 0D, 2, 3)
        MakeInvoice(4, "N", 10D, 0D, 2, 0)
        jobArayEndi = 0 : ReDim jobAray0(50000)

        ' Only invoice 1 is expected: invoice 2 is tomorrow's, invoice 3 is three days old and
        ' invoice 4 has status N.
        LOADJobListFile("A", jobArayEndi, " JB", "", 0, 0, -1, 0)

        Assert.Equal(1, jobArayEndi)
        Assert.Equal(1, CInt(Val(jobAray0(1).recordnum0)))
    End Sub

    <Fact>
    Public Sub AgeStatement_PastTermsIsOverdue_NewIsCurrent()
        TestEnv.Fresh()
        ' Three accounts with the same terms, so age0 below gets slots 0 to 3, indexed by account
        ' number.
        custendi = 3 : ReDim custaray0(10)
        For i As Integer = 1 To 3
            custaray0(i).name0 = ("Cust " & i).PadRight(40)
            custaray0(i).term0 = "07"
            custaray0(i).md0 = "D"
        Next
        MakeInvoice(1, "N", 100D, 0D, 2, 60)
        MakeInvoice(2, "N", 40D, 10D, 2, 0)
        MakeInvoice(3, "P", 80D, 0D, 2, 0)
        sYear = Today.Year : sMon = Today.Month : sDay = Today.Day
        ' A day number with 30-day months and 360-day years: day 15 of month 3 adds 3 * 30 + 15 =
        ' 105 to year * 360.
        sTodaynumber = sYear * 360 + sMon * 30 + sDay
        ReDim age0(custendi)

        LoadAgeStatement("A", "invtop.iv3", H, IvTopLn)

        ' Account 2: invoice 1 (100, 60 days old) is overdue, invoice 2 (40 less 10 paid) is
        ' current at 30, paid invoice 3 is not aged; total 100 + 30 = 130.
        Assert.Equal(3, H)
        Assert.Equal(100D, age0(2).OdueAge)
        Assert.Equal(30D, age0(2).currAge)
        Assert.Equal(0D, age0(2).dueAge)
        Assert.Equal(130D, age0(2).totAge)
        Assert.Equal(0D, age0(3).totAge)

        ' custrecnum picks account 2; its statement is expected to list all three invoices, the
        ' paid one included, tagged O, C and P.
        custrecnum = 2 : stateEndi = 0 : ReDim invStatementAray0(1000)
        LoadInvoicesForStatement("A", "invtop.iv3", H, IvTopLn)
        Assert.Equal(3, stateEndi)
        Assert.Equal({"O", "C", "P"}, {invStatementAray0(1).SIvAge0, invStatementAray0(2).SIvAge0, invStatementAray0(3).SIvAge0})
    End Sub

    <Fact>
    Public Sub DueTotals_SplitDueAndOverdue_ForTheAccount()
        TestEnv.Fresh()
        loaddate()
        MakeInvoice(1, "N", 100D, 0D, 2, 60)
        MakeInvoice(2, "N", 40D, 0D, 2, 0)
        MakeInvoice(3, "N", 70D, 0D, 3, 60)
        MakeInvoice(4, "Q", 90D, 0D, 2, 60)
        Due(0) = 0 : overDue(0) = 0 : Duecnt = 0 : Ovduecnt = 0

        LOADInvDueTotals("Ainvtop.iv3", 0, 2, IvTopLn)

        ' Only account 2 counts: invoice 1 is overdue at 100 and invoice 2 is due at 40. Invoice 3
        ' belongs to account 3, and status Q invoice 4 is in neither total.
        Assert.Equal(100D, overDue(0))
        Assert.Equal(40D, Due(0))
        Assert.Equal(1D, Ovduecnt)
        Assert.Equal(1D, Duecnt)
    End Sub

    <Fact>
    Public Sub AdjustStock_OutThenBack_LeavesStockAsItWas()
        TestEnv.Fresh()
        Dim endi As Integer, recnum As Integer
        clearpart(partrec0)
        partrec0.partnum0 = "BOLT".PadRight(15)
        partrec0.Stock0 = "10"
        SaveNewRec("PT.Pbr", endi, recnum, 448)
        ' With startmonth 07, the sales file takes the next year's name from month 7 on: in month
        ' 8 of year Y it is PT(Y+1).Pbs.
        Dim ty As Integer = Today.Year
        If Today.Month > 6 Then ty += 1
        AllSetup0.startmonth0 = "07"
        ' Months 0 to 12 hold "0" padded to 12 characters, so every counter reads back as zero
        ' through Val.
        ReDim salefileRec0.salesmonth0(12)
        For m As Integer = 0 To 12
            salefileRec0.salesmonth0(m).partcost0 = "0".PadRight(12)
            salefileRec0.salesmonth0(m).partSoldEx0 = "0".PadRight(12)
            salefileRec0.salesmonth0(m).partsold0 = "0".PadRight(12)
            salefileRec0.salesmonth0(m).partsoldQut0 = "0".PadRight(12)
        Next
        saveone("PT" & ty & ".Pbs", 0, recnum, 24, saleLn)
        Dim line As InvLine
        cleanInvline(line)
        line.FileName0 = "PT".PadRight(8)
        line.recordNum0 = recnum.ToString.PadRight(5)
        line.Qty0 = "3".PadRight(6)
        line.Sell0 = "11".PadRight(10)
        line.cost0 = "5".PadRight(10)
        line.tax0 = "10".PadRight(4)

        ' Taking 3 out (first argument 1) is expected to return 1, drop stock from 10 to 7 and
        ' record 3 sold this month.
        Assert.Equal(1, AdjustStockAndSales(1, line, "N", Today.Month, Today.Year, 0))
        loadone("PT.Pbr", endi, recnum, 1, 448)
        Assert.Equal(7D, CDec(Val(partrec0.Stock0)))
        Assert.Equal(3D, SoldQty("PT" & ty & ".Pbs", recnum, Today.Month))

        ' First argument 0 with last argument 1 puts the line back: stock returns to 10 and the
        ' sold quantity to 0.
        AdjustStockAndSales(0, line, "N", Today.Month, Today.Year, 1)
        loadone("PT.Pbr", endi, recnum, 1, 448)
        Assert.Equal(10D, CDec(Val(partrec0.Stock0)))
        Assert.Equal(0D, SoldQty("PT" & ty & ".Pbs", recnum, Today.Month))
    End Sub

    <Fact>
    Public Sub AdjustStock_LinkedPart_MovesQtyTimesLink_AndSkipsNonStockLines()
        TestEnv.Fresh()
        Dim endi As Integer, recnum As Integer
        clearpart(partrec0)
        partrec0.Stock0 = "100"
        SaveNewRec("PT.Pbr", endi, recnum, 448)
        Dim line As InvLine
        cleanInvline(line)
        line.FileName0 = "PT".PadRight(8)
        line.recordNum0 = recnum.ToString.PadRight(5)
        ' The quantity is blank and only the link quantity of 12 is set; the expected 100 - 12 =
        ' 88 comes from the first call alone.
        line.Qty0 = Space(6)
        line.linkQty0 = "12".PadRight(6)

        AdjustStockAndSales(1, line, "N", 1, 2000, 0)
        ' A blank file name marks a non-stock line: the call is expected to return 0 and leave
        ' stock at 88.
        line.FileName0 = Space(8)
        Assert.Equal(0, AdjustStockAndSales(1, line, "N", 1, 2000, 0))

        loadone("PT.Pbr", endi, recnum, 1, 448)
        Assert.Equal(88D, CDec(Val(partrec0.Stock0)))
    End Sub

    ''' <summary>The quantity sold in a month of a sales record, read as the sales file is laid out.</summary>
    Private Function SoldQty(file As String, recnum As Integer, month As Integer) As Decimal
        ' Thirteen months are read as one record of length saleLn at recnum, so months(month) is
        ' indexed directly by the month number.
        Dim months(12) As salerec
        Dim f As Integer = FreeFile()
        FileOpen(f, NetPath & file, OpenMode.Random, OpenAccess.Read, OpenShare.Shared, saleLn)
        FileGet(f, months, recnum)
        FileClose(f)
        Return CDec(Val(months(month).partsoldQut0))
    End Function

End Class
