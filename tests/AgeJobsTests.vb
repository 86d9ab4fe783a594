' Aged statements (ageForm), the job schedule (jobForm), the service-due list (SerDueForm) and the
' signature pad (penform): an overdue invoice aged and totalled, a statement exported to PDF, today's
' jobs listed and a job's invoice deleted, a customer due for service listed, a signature saved (or,
' when it cannot be, the pad kept open and the user told).
Public Class AgeJobsTests

    ''' <summary>A started program on a fresh data folder, book A, no PIN and no sounds.</summary>
    Private Shared Function Start() As Global.Invoice.My.MyProject.MyForms
        ' No users or job classes loaded yet, as at the start; Started reads their (empty) files.
        ReDim User0(50) : ReDim jClass0(10)
        TestEnv.Started()
        ' Messages are cleared after startup, so the tests' checks on TestEnv.Messages see only
        ' what the screens under test report, such as the single question counted in the PDF
        ' export test.
        TestEnv.Messages.Clear()
        ' These globals are shared module state, so each test puts them back to their start values
        ' rather than inheriting what an earlier test left.
        custendi = 0 : CUSTfindList = 0 : InvNumber = 0 : Pre = "A"
        CompSetup0.ivprefix0 = "A" : CompSetup0.ivprelist0 = "A" : CompSetup0.Jobprefixlist0 = "A"
        CompSetup0.Isoundoff0 = "1" : CompSetup0.ShowPrintedOnly0 = "0" : CompSetup0.listQuotes0 = "0"
        pinSetup0.pinChangeIv0 = "0"
        Return Global.Invoice.My.MyProject.Forms
    End Function

    ''' <summary>Saves a customer as custInputForm's OK does.</summary>
    Private Shared Sub PutCustomer(rec As Integer, name As String, term As String, serday As String, lastService As Date)
        custrec0 = New cust
        ClearcustRecord()
        ' Account numbers are padded to five digits, so rec 2 becomes "00002", the same form
        ' PutInvoice writes into Actnum0 for the account an invoice belongs to.
        custrec0.custnum0 = Format(rec, "00000")
        custrec0.name0 = name
        custrec0.term0 = term
        custrec0.serday0 = serday
        ' The service tests age from this date: a customer put here 60 days back on a 30-day
        ' service term comes out due.
        custrec0.lastdate0 = Format(lastService, "dd-MM-yyyy")
        custrec0.deActive0 = "0"
        custrec0.locktag0 = "0"
        saveone("Anamedata.bw3", 0, rec, 10, custln)
    End Sub

    ''' <summary>Saves invoice A(num) of this account, status, invoice date (and job date crdate0),
    ''' total and terms, with the given lines, as InvTopForm's save does.</summary>
    Private Shared Sub PutInvoice(num As Integer, acct As Integer, stat As String, day As Date, total As String, term As String, ParamArray lines() As InvLine)
        IvTopRec0 = New InvTop
        cleanInvTop(IvTopRec0)
        IvTopRec0.IPre0 = "A"
        IvTopRec0.recordnum0 = num.ToString
        IvTopRec0.Actnum0 = Format(acct, "00000")
        IvTopRec0.name0 = "Smith"
        IvTopRec0.Stat0 = stat
        ' The date is stored twice, split into day, month and year and as yyyyMMdd in crdate0; for
        ' 16 May of next year crdate0 ends in "0516", which the job edit test reads back.
        IvTopRec0.IDay0 = Format(day, "dd") : IvTopRec0.IMonth0 = Format(day, "MM") : IvTopRec0.IYear0 = Format(day, "yyyy")
        IvTopRec0.crdate0 = Format(day, "yyyyMMdd")
        IvTopRec0.term0 = term
        IvTopRec0.invTotal0 = total
        IvTopRec0.PartPaid0 = "0"
        IvTopRec0.JobStat0 = "0"
        IvTopRec0.Jobclass0 = "0"
        IvTopRec0.locktag0 = "0"
        ' All 80 line slots are written: the given lines fill the first slots and blank lines the
        ' rest, so no line survives from an invoice saved earlier in the same test run.
        ' IvListOrig0 gets the same lines as ivlist0.
        For i As Integer = 1 To 80
            ivlist0(i) = If(i <= lines.Length, lines(i - 1), New InvLine)
            IvListOrig0(i) = ivlist0(i)
        Next
        saveInvoice("A", num)
    End Sub

    ''' <summary>The aged list as the main screen's statements button opens it for book A today.</summary>
    Private Shared Function OpenAged(fs As Global.Invoice.My.MyProject.MyForms) As ageForm
        agebooks = "A" : pMon = 0
        sDay = CInt(dateday0) : sMon = CInt(datemonth0) : sYear = CInt(dateyear0)
        ' Today as a day count on a 360-day year of 30-day months; for 15 March 2025 it is
        ' 2025*360 + 3*30 + 15 = 729105.
        sTodaynumber = sYear * 360 + sMon * 30 + sDay
        Dim f = fs.ageForm
        ' The all-customers option is set before the form is shown, and the refresh click then
        ' builds agetemp0 and ageEndi, which the tests read.
        f.optAll.Checked = True
        f.Show()
        f.refreshBut.PerformClick()
        Return f
    End Function

    ''' <summary>Customer 2 (30-day terms) owes 100 on an invoice of 90 days ago and 50 on one of today.</summary>
    Private Shared Sub TwoInvoicesOwing()
        PutCustomer(1, "Cash Sales", "0", "0", Today)
        PutCustomer(2, "Smith", "30", "0", Today)
        PutInvoice(1, 2, "N", Today.AddDays(-90), "100.00", "30")
        PutInvoice(2, 2, "N", Today, "50.00", "30")
    End Sub

    <Fact>
    Public Sub AgedListPutsInvoicePastTermsUnderOverdueAndTotals()
        Dim fs = Start()
        TwoInvoicesOwing()
        Dim f = OpenAged(fs)
        agelisttotalshow = 0
        f.totBut.PerformClick()

        ' Single throws unless exactly one row is named Smith, so the test also proves that the
        ' two invoices are folded into one row per customer.
        Dim row = Enumerable.Range(1, ageEndi).Select(Function(i) agetemp0(i)).Single(Function(a) Trim(a.actnam0) = "Smith")
        Assert.Equal(100D, row.OdueAge)
        Assert.Equal(50D, row.currAge)
        Assert.Equal(0D, row.dueAge)
        ' The expected texts are built with the same currency format because the symbol and
        ' separators follow the current culture.
        Assert.Equal(Format(150D, "currency"), f.GTotLabel.Text)
        Assert.Equal(Format(100D, "currency"), f.ODueTotLabel.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub AgedListSortsByACaptionWhileNoRowHasFocus()
        Dim fs = Start()
        TwoInvoicesOwing()
        Dim f = OpenAged(fs)
        ' With focus cleared, the list has no FocusedItem when the column click arrives, the case
        ' this test covers.
        f.agelist.FocusedItem.Focused = False

        Run(f, "agelist_ColumnClick", f.Label4)

        ' The "*" in front of the caption marks the column now sorted on, and the row count must
        ' not change with the sort.
        Assert.Equal("*Act.", f.Label4.Text)
        Assert.Equal(ageEndi, f.agelist.VirtualListSize)
        f.Close()
    End Sub

    <Fact>
    Public Sub AgedListFindsTheCustomerWhoseAccountNumberIsTyped()
        Dim fs = Start()
        TwoInvoicesOwing()
        PutCustomer(3, "Jones", "30", "0", Today)
        PutInvoice(3, 3, "N", Today.AddDays(-90), "80.00", "30")
        ' The current account is set to Smith (2), so typing "3" must move the selection to Jones.
        custrecnum = 2
        Dim f = OpenAged(fs)
        ' agetemp0 counts from 1 and the ListView from 0, hence the -1.
        Dim jones = Enumerable.Range(1, ageEndi).First(Function(i) Trim(agetemp0(i).actnam0) = "Jones") - 1
        Assert.False(f.agelist.Items(jones).Selected)
        ' Cleared so the typed digit starts a new search instead of extending an earlier one.
        keysfind = ""

        ' OnKeyPress is protected, so it is invoked by reflection on the list, which raises
        ' KeyPress as a real key would.
        Dim press = GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        press.Invoke(f.agelist, New Object() {New KeyPressEventArgs("3"c)})

        Assert.True(f.agelist.Items(jones).Selected)
        f.Close()
    End Sub

    <Fact>
    Public Sub StatementExportedToPdfLeavesTheFile()
        Dim fs = Start()
        TwoInvoicesOwing()
        CompSetup0.stateLayout0 = "0" : CompSetup0.SxTwo0 = "0" : CompSetup0.ItemizeState0 = "0"
        Dim f = OpenAged(fs)
        Dim idx = Enumerable.Range(1, ageEndi).First(Function(i) Trim(agetemp0(i).actnam0) = "Smith") - 1
        f.agelist.SelectedIndices.Clear()
        f.agelist.Items(idx).Selected = True
        f.agelist.Items(idx).Focused = True

        ' Print options: Export; format: PDF.
        Dim u = fs.utilform
        ' utilform is shown twice. The first showing clicks Export and queues a handler for the
        ' next showing, which clicks PDF.
        WhenShown(u, Sub()
                         u.Exportbut.PerformClick()
                         WhenShown(u, Sub() u.pdfbut.PerformClick())
                     End Sub)
        f.printStatementsBut.PerformClick()

        ' The statement went to the selected account, 2, and holds its two invoices.
        Assert.Equal(2, custrecnum)
        Assert.Equal(2, stateEndi)
        ' Only the question about clearing old export files: no printing or reading error.
        Assert.Equal(1, TestEnv.Messages.Count)
        Dim pdf = Path.Combine(DataDir, "documents", "computer" & computer, "Page.PDF")
        Assert.True(File.Exists(pdf))
        ' A PDF file begins with the "%PDF" header, so this tells a real PDF from an empty or text
        ' file.
        Assert.StartsWith("%PDF", File.ReadAllText(pdf))
        f.Close()
    End Sub

    <Fact>
    Public Sub EmailedStatementCarriesEachConditionsLineOnce()
        Dim fs = Start()
        TwoInvoicesOwing()
        Dim conditions = "Pay within 30 days." & vbCrLf & "Interest is charged after 60 days."
        loadfiletext("condition.fil", conditions, 1)
        custrecnum = 2 : stateEndi = 0
        Dim f = fs.ageForm

        emailType = 3
        Assert.Contains("Interest is charged after 60 days.", f.GetHTMLStatMessage())
        emailType = 4
        Dim note = f.GetPdfStatMessage()
        ' Splitting on the line and subtracting one counts how often it occurs: text that holds it
        ' once splits into 2 parts, giving 1.
        Assert.Equal(1, note.Split({"Pay within 30 days."}, StringSplitOptions.None).Length - 1)
        Assert.Contains("Interest is charged after 60 days.", note)
    End Sub

    ''' <summary>Part 1 of Stock.Pbr with this many in stock.</summary>
    Private Shared Sub PutPart(stock As String)
        partrec0 = New Partrec
        partrec0.recordNum0 = "1"
        partrec0.partnum0 = "P100"
        partrec0.partname0 = "Widget"
        partrec0.Stock0 = stock
        saveone("Stock.Pbr", 0, 1, 1, 448)
    End Sub

    Private Shared Function StockOfPart1() As Double
        loadone("Stock.Pbr", 0, 1, 1, 448)
        ' Val reads the leading number of the stock field, so "8" gives 8.0.
        Return Val(partrec0.Stock0)
    End Function

    <Fact>
    Public Sub TodayListsTodaysJobAndDeleteRemovesItsInvoice()
        Dim fs = Start()
        PutCustomer(1, "Cash Sales", "0", "0", Today)
        PutPart("8")
        Dim line As New InvLine
        cleanInvline(line)
        line.FileName0 = "Stock" : line.recordNum0 = "1" : line.partnum0 = "P100" : line.Qty0 = "2" : line.Sell0 = "22"
        ' Two job invoices on the same part, 2 at 22 each (44.00). One is dated tomorrow, so the
        ' Today button must list only invoice 2.
        PutInvoice(1, 1, "J", Today.AddDays(1), "44.00", "0", line)
        PutInvoice(2, 1, "J", Today, "44.00", "0", line)
        Dim f = fs.jobForm
        f.Show()
        Application.DoEvents()

        f.TodayBut.PerformClick()
        Assert.Equal(1, jobArayEndi)
        Assert.Equal(2, CInt(Val(jobAray0(1).recordnum0)))
        Assert.Equal(1, f.Listall.VirtualListSize)
        Assert.Equal(1, f.Listall.SelectedIndices.Count)

        ' Yes answers the delete question.
        TestEnv.Answer = DialogResult.Yes
        f.delInvBut.PerformClick()
        loadInvoice("A", 2)
        Assert.Equal("* DELETED *", Trim(IvTopRec0.name0))
        Assert.Equal("P", IvTopRec0.Stat0)
        Assert.Equal("", Trim(ivlist0(1).partnum0))
        ' Deleting returns the invoice's 2 items to stock: 8 + 2 = 10. The list row is renamed as
        ' well, without reloading the list.
        Assert.Equal(10.0, StockOfPart1())
        Assert.Equal("* DELETED *", Trim(jobAray0(1).name0))
        f.Close()
    End Sub

    <Fact>
    Public Sub JobDeleteAnsweredNoKeepsInvoiceAndStock()
        Dim fs = Start()
        PutCustomer(1, "Cash Sales", "0", "0", Today)
        PutPart("8")
        Dim line As New InvLine
        cleanInvline(line)
        line.FileName0 = "Stock" : line.recordNum0 = "1" : line.partnum0 = "P100" : line.Qty0 = "2" : line.Sell0 = "22"
        PutInvoice(1, 1, "J", Today, "44.00", "0", line)
        Dim f = fs.jobForm
        f.Show()
        Application.DoEvents()
        f.TodayBut.PerformClick()

        ' No answers the delete question, so the invoice keeps its name and "J" status, and stock
        ' stays at 8.
        TestEnv.Answer = DialogResult.No
        f.delInvBut.PerformClick()
        loadInvoice("A", 1)
        Assert.Equal("Smith", Trim(IvTopRec0.name0))
        Assert.Equal("J", IvTopRec0.Stat0)
        Assert.Equal(8.0, StockOfPart1())
        f.Close()
    End Sub

    <Fact>
    Public Sub ServiceDueListHoldsCustomerPastServiceTerm()
        Dim fs = Start()
        ' Set to "1"; the next test shows the last-contact option changing it to "0".
        CompSetup0.ServContDate0 = "1"
        PutCustomer(1, "Cash Sales", "0", "0", Today)
        ' One customer was serviced 60 days ago on a 30-day term (due). The other was serviced
        ' today on a 90-day term (not due), so only the first is listed.
        PutCustomer(2, "Overdue Service", "0", "30", Today.AddDays(-60))
        PutCustomer(3, "Just Serviced", "0", "90", Today)
        Dim f = fs.SerDueForm
        f.Show()
        Application.DoEvents()
        f.allBut.PerformClick()

        Dim names = Enumerable.Range(1, custservendi).Select(Function(i) Trim(CustServAray0(i).name0)).ToArray()
        Assert.Equal({"Overdue Service"}, names)
        ' spare0 holds a value that is positive for a customer past the service term. The next
        ' test shows it going negative once the customer is not yet due.
        Assert.True(Val(CustServAray0(1).spare0) > 0)
        Assert.Equal(1, f.servList.VirtualListSize)
        f.Close()
    End Sub

    <Fact>
    Public Sub ServiceDueRowIsAgedAgainWhenAgeingSwitchesToLastContact()
        Dim fs = Start()
        CompSetup0.ServContDate0 = "1"
        PutCustomer(1, "Cash Sales", "0", "0", Today)
        PutCustomer(2, "Overdue Service", "0", "30", Today.AddDays(-60))
        ' custrec0 still holds customer 2 from PutCustomer, so the last-contact date is added and
        ' the same record is saved again.
        custrec0.credact0 = Format(Today.AddDays(-10), "dd-MM-yyyy")
        saveone("Anamedata.bw3", 0, 2, 10, custln)
        Dim f = fs.SerDueForm
        f.Show()
        Application.DoEvents()
        f.allBut.PerformClick()
        Assert.Equal(1, custservendi)
        Assert.True(Val(CustServAray0(1).spare0) > 0)

        f.lastContactOpt.PerformClick()

        ' Contacted 10 days ago on a 30-day term: not yet due.
        Assert.Equal("0", CompSetup0.ServContDate0)
        Assert.Equal(1, custservendi)
        Assert.True(Val(CustServAray0(1).spare0) < 0)
        f.Close()
    End Sub

    <Fact>
    Public Sub SignatureDrawnAndSavedLeavesPictureFile()
        Start()
        IvTopRec0 = New InvTop
        ' The year in crdate0 names the folder and the prefix plus the number name the file,
        ' giving "2026\A0007.gif" under NetPath.
        IvTopRec0.crdate0 = "20261215"
        Pre = "A" : InvNumber = 7
        Dim f As New penform()
        f.Show()
        Application.DoEvents()

        ' The mouse handlers are protected, so they are invoked by reflection on signPanel to draw
        ' one stroke: down, two moves, up.
        Dim raise = Sub(name As String, x As Integer, y As Integer)
                        Dim m = GetType(Control).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                        m.Invoke(f.signPanel, New Object() {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
                    End Sub
        raise("OnMouseDown", 20, 20)
        raise("OnMouseMove", 120, 60)
        raise("OnMouseMove", 220, 30)
        raise("OnMouseUp", 220, 30)
        f.saveBut.PerformClick()

        Assert.True(Saved(NetPath & "2026\A0007.gif"))
    End Sub

    <Fact>
    Public Sub SignatureThatCannotBeSavedKeepsThePadOpenAndSaysSo()
        Start()
        IvTopRec0 = New InvTop
        IvTopRec0.crdate0 = "20261215"
        Pre = "A" : InvNumber = 7
        ' A plain file where the year folder belongs: the folder cannot be made.
        File.WriteAllText(NetPath & "2026", "")
        Dim f As New penform()
        f.Show()
        Application.DoEvents()
        ' One press on the pad before saving, the only stroke this test draws.
        Dim m = GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        m.Invoke(f.signPanel, New Object() {New MouseEventArgs(MouseButtons.Left, 1, 20, 20, 0)})
        f.saveBut.PerformClick()

        Assert.False(f.IsDisposed)
        Assert.True(f.Visible)
        Assert.Contains(TestEnv.Messages, Function(s) s.Contains("not be saved"))
        f.Close()
    End Sub

    ''' <summary>The file is there. Mono's native image save (libgdiplus) does not map the
    ''' backslashes as MONO_IOMAP does for managed file calls, so its literal name counts too.</summary>
    Private Shared Function Saved(file As String) As Boolean
        If IO.File.Exists(file) Then Return True
        ' The folder is everything before the last "/", so a Mono file saved as the literal name
        ' "…/2026\A0007.gif" is found in the GetFiles listing of NetPath's folder.
        Dim folder = file.Substring(0, file.LastIndexOf("/"c))
        Return Directory.GetFiles(folder).Contains(file)
    End Function

    <Fact>
    Public Sub JobListShowsItsJobWithAnEmptyJobClassFile()
        Dim fs = Start()
        PutCustomer(1, "Cash Sales", "0", "0", Today)
        PutInvoice(1, 1, "J", Today, "44.00", "0")
        Dim f = fs.jobForm
        f.Show()
        Application.DoEvents()
        f.alljobsBut.PerformClick()
        ' The text of every column of the first row, trimmed, so the name can be found whatever
        ' column it is in.
        Dim row = f.Listall.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) Trim(s.Text))
        Assert.Contains("Smith", row)
        f.Close()
    End Sub

    <Fact>
    Public Sub JobListOpensOnTheInvoiceBookWhenItsListPrefixesAreBlank()
        Dim fs = Start()
        CompSetup0.ivprelist0 = "" : CompSetup0.Jobprefixlist0 = ""
        PutCustomer(1, "Cash Sales", "0", "0", Today)
        PutInvoice(1, 1, "J", Today, "44.00", "0")
        Dim f = fs.jobForm
        f.Show()
        Application.DoEvents()

        ' With both list prefixes blank, the book box falls back to "A", the invoice prefix set in
        ' Start.
        Assert.Equal("A", f.bookbox.Text)
        f.alljobsBut.PerformClick()
        Assert.Equal(1, jobArayEndi)
        f.Close()
    End Sub

    <Fact>
    Public Sub JobListSortsByAColumnWhileNoRowHasFocus()
        Dim fs = Start()
        PutCustomer(1, "Cash Sales", "0", "0", Today)
        PutInvoice(1, 1, "J", Today, "44.00", "0")
        PutInvoice(2, 1, "J", Today, "44.00", "0")
        Dim f = fs.jobForm
        f.Show()
        Application.DoEvents()
        f.alljobsBut.PerformClick()
        f.Listall.FocusedItem.Focused = False

        Dim click = GetType(ListView).GetMethod("OnColumnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        ' ListView.OnColumnClick is protected, so it is invoked by reflection to sort on column 1
        ' while no row has focus.
        click.Invoke(f.Listall, New Object() {New ColumnClickEventArgs(1)})

        Assert.StartsWith("*", f.Listall.Columns(1).Text)
        ' After the sort, one row is still selected.
        Assert.Equal(1, f.Listall.SelectedIndices.Count)
        f.Close()
    End Sub

    <Fact>
    Public Sub CurrentOnlyListsJustTheCustomerWithACurrentAmount()
        Dim fs = Start()
        TwoInvoicesOwing()
        PutCustomer(3, "Jones", "30", "0", Today)
        PutInvoice(3, 3, "N", Today.AddDays(-90), "80.00", "30")
        Dim f = OpenAged(fs)
        ' Smith has 50 current and Jones owes only 80 past terms, so the current-only option keeps
        ' Smith alone.
        f.OptCurr.PerformClick()
        Dim names = Enumerable.Range(1, ageEndi).Select(Function(i) Trim(agetemp0(i).actnam0)).ToArray()
        Assert.Equal({"Smith"}, names)
        f.Close()
    End Sub

    <Fact>
    Public Sub JobEditedAndSavedKeepsItsDueDateOnThe16th()
        Dim fs = Start()
        PutCustomer(1, "Cash Sales", "0", "0", Today)
        ' A date in next year, so the job is still in the future. Editing and then saving with
        ' exit must store the same yyyyMMdd date back.
        Dim due As New Date(Today.Year + 1, 5, 16)
        PutInvoice(1, 1, "J", due, "0.00", "0")
        Dim f = fs.jobForm
        f.Show()
        Application.DoEvents()
        f.alljobsBut.PerformClick()

        f.EditJobBut.PerformClick()
        f.exitSaveStatBut.PerformClick()
        loadInvoice("A", 1)
        Assert.Equal(Format(due, "yyyyMMdd"), IvTopRec0.crdate0)
        f.Close()
    End Sub

End Class
