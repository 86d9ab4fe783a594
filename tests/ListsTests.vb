' The invoice list screen (listForm) with its sales report (salesForm) and export, the part screen
' (partInputForm), the category list (catsuppform) and the print preview's export (viewform).
Public Class ListsTests

    ''' <summary>A line of an invoice: part, quantity and sell price (tax 10%, cost half the sell).</summary>
    Private Shared Function Line(part As String, qty As Decimal, sell As Decimal) As InvLine
        ' cleanInvline runs first, so fields that are not set here keep their blank values; the
        ' fields that are set are padded to fixed widths.
        Dim l As New InvLine
        cleanInvline(l)
        l.partnum0 = part.PadRight(15)
        l.partname0 = ("Part " & part).PadRight(45)
        ' A quantity of 0 comes out as "0", so a line can carry an explicit zero quantity.
        l.Qty0 = qty.ToString.PadRight(6)
        l.Sell0 = Format(sell, "0.00").PadRight(10)
        ' Cost is half of sell: for example, a sell of 22 gives "22.00" and a cost of "11.00".
        l.cost0 = Format(sell / 2, "0.00").PadRight(10)
        l.tax0 = "10  "
        l.TaxBeforMarkup0 = "0"
        Return l
    End Function

    ''' <summary>Writes invoice pre(num) of today through saveInvoice, with the lines given.</summary>
    Private Shared Sub MakeInvoice(pre As String, num As Integer, stat As String, total As Decimal, paid As Decimal, ParamArray lines() As InvLine)
        loaddate()
        cleanInvTop(IvTopRec0)
        IvTopRec0.IPre0 = pre
        IvTopRec0.Stat0 = stat
        IvTopRec0.Page2recnum0 = "0"
        ' PageLen0 holds the number of lines, so a call with no lines gives a top record with
        ' length 0.
        IvTopRec0.PageLen0 = lines.Length.ToString
        IvTopRec0.Actnum0 = "00002"
        IvTopRec0.name0 = "Cust".PadRight(40)
        IvTopRec0.invTotal0 = Format(total, "0.00")
        IvTopRec0.PartPaid0 = Format(paid, "0.00")
        ' The split day, month and year fields and crdate (yyyyMMdd) are all set to today, so
        ' every invoice made here dates from the test run.
        IvTopRec0.IDay0 = Format(Today.Day, "00")
        IvTopRec0.IMonth0 = Format(Today.Month, "00")
        IvTopRec0.IYear0 = Format(Today.Year, "0000")
        IvTopRec0.crdate0 = Format(Today, "yyyyMMdd")
        ' Rows 0 to 80 are cleared so lines from the previous invoice made in the same test cannot
        ' carry over; the given lines then fill rows 1 upward.
        For i As Integer = 0 To 80
            cleanInvline(ivlist0(i))
        Next
        For i As Integer = 0 To lines.Length - 1
            ivlist0(i + 1) = lines(i)
        Next
        saveInvoice(pre, num)
    End Sub

    ''' <summary>The list screen shown for the books given, as the start leaves the settings.</summary>
    Private Shared Function OpenList(books As String) As listForm
        ' ivprefix0 is the default book and ivprelist0 lists the books to show; custrecnum,
        ' InvNumber and IvArayEndi are shared globals, so they are reset against whatever an
        ' earlier test left.
        CompSetup0.ivprefix0 = "A"
        CompSetup0.ivprelist0 = books
        CompSetup0.listbooktype0 = "2"     ' the books entered
        custrecnum = 0
        InvNumber = 0
        IvArayEndi = 0
        Dim f As New listForm()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>
    ''' While it lives, answers the print/export dialog (utilform) as a person choosing Export and
    ''' then the PDF button.
    ''' </summary>
    Private Shared Function ChoosePdfExport() As Timer
        ' The timer must be started before the click that opens utilform, because that click does
        ' not return until the dialog closes; the caller disposes it afterwards.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick,
            Sub()
                For Each f As Form In Application.OpenForms
                    Dim u = TryCast(f, utilform)
                    If u Is Nothing OrElse Not u.Visible Then Continue For
                    ' formatPanel is checked before PrintPanel, so the first tick presses Export,
                    ' and once the format choices show, a later tick presses PDF; each tick acts
                    ' on the first visible utilform only.
                    If u.formatPanel.Visible Then
                        Run(u, "pdfbut_Click", u.pdfbut)
                    ElseIf u.PrintPanel.Visible Then
                        Run(u, "Exportbut_Click", u.Exportbut)
                    End If
                    Exit For
                Next
            End Sub
        t.Start()
        Return t
    End Function

    Private Shared Function ExportFile(name As String) As String
        ' Exports are expected under the documents folder for this computer, named by the computer
        ' global.
        Return NetPath & "documents\computer" & computer & "\" & name
    End Function

    <Fact>
    Public Sub NotPaidListHoldsOnlyTheUnpaidInvoicesOfTheChosenBooks()
        TestEnv.Fresh()
        ' Only A1 (N) and B1 (L) are unpaid in books A and B: A2 is paid, A3 is a quote, and C1 is
        ' outside the chosen books.
        MakeInvoice("A", 1, "N", 100D, 0D)
        MakeInvoice("A", 2, "P", 50D, 0D)
        MakeInvoice("A", 3, "Q", 40D, 0D)
        MakeInvoice("B", 1, "L", 30D, 10D)
        MakeInvoice("C", 1, "N", 70D, 0D)
        Dim f = OpenList("AB")
        Assert.Equal("AB", f.bookBox.Text)

        f.npaidBut_Click(f.npaidBut, EventArgs.Empty)

        Assert.Equal(2, IvArayEndi)
        ' Each entry is built as book, number and status, with Val removing the padding, and then
        ' sorted, so the check does not depend on list order.
        Dim listed = Enumerable.Range(1, 2).Select(Function(i) IvAray0(i).IPre0 & Val(IvAray0(i).recordnum0) & IvAray0(i).Stat0).OrderBy(Function(s) s).ToArray()
        Assert.Equal({"A1N", "B1L"}, listed)
        ' The not-paid sum counts what is still owed: 100 on A1 plus 30 − 10 = 20 on B1 gives 120.
        Assert.Equal(120D, listNPaid)
        Assert.Equal(Format(120D, "currency"), f.NotPaidLabel.Text)
        Assert.Equal(2, f.Listall.VirtualListSize)
        f.Close()
    End Sub

    <Fact>
    Public Sub ListWithABlankListPrefixOpensOnTheInvoiceBook()
        TestEnv.Fresh()
        MakeInvoice("A", 1, "N", 100D, 0D)

        ' With an empty book list, bookBox is expected to fall back to the invoice book "A" taken
        ' from ivprefix0.
        Dim f = OpenList("")

        Assert.Equal("A", f.bookBox.Text)
        f.AllBut_Click(f.AllBut, EventArgs.Empty)
        Assert.Equal(1, IvArayEndi)
        f.Close()
    End Sub

    <Fact>
    Public Sub NumberTypedIntoAnEmptyListFindsNothing()
        TestEnv.Fresh()
        Dim f = OpenList("A")
        Assert.Equal(0, f.Listall.Items.Count)

        ' listall_KeyPress is private, so it is invoked by reflection with the key '1' on a list
        ' that has no rows; keysfind must stay empty.
        f.GetType().GetMethod("listall_KeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, New Object() {f.Listall, New KeyPressEventArgs("1"c)})

        Assert.Equal("", keysfind)
        f.Close()
    End Sub

    <Fact>
    Public Sub SalesReportOfTwoListedInvoicesTotalsTheirLines()
        TestEnv.Fresh()
        ' The three lines sell 2 × 10 + 1 × 5.50 = 25.50 on A1 and 3 × 10 = 30 on A2, which gives
        ' 55.50 over 3 lines.
        MakeInvoice("A", 1, "N", 25.5D, 0D, Line("P1", 2, 10D), Line("P2", 1, 5.5D))
        MakeInvoice("A", 2, "P", 30D, 0D, Line("P3", 3, 10D))
        Dim f = OpenList("A")
        f.AllBut_Click(f.AllBut, EventArgs.Empty)
        Assert.Equal(2, IvArayEndi)

        Run(f, "salesbut_Click", f.salesbut)

        Dim s = Application.OpenForms.OfType(Of salesForm)().Single()
        Assert.Equal(3, saleslistendi)
        Assert.Equal(55.5D, SlistTot)
        Assert.Equal(Format(55.5D, "currency"), s.totLabel.Text)
        s.Close()
        f.Close()
    End Sub

    <Fact>
    Public Sub TaggedGpOfTheSalesReportLeavesOutALineWithoutAPrice()
        TestEnv.Fresh()
        ' P2 has a sell of 0, so Line also gives it a cost of 0.
        MakeInvoice("A", 1, "N", 22D, 0D, Line("P1", 1, 22D), Line("P2", 1, 0D))
        Dim f = OpenList("A")
        f.AllBut_Click(f.AllBut, EventArgs.Empty)
        Run(f, "salesbut_Click", f.salesbut)
        Dim s = Application.OpenForms.OfType(Of salesForm)().Single()
        Assert.Equal(2, saleslistendi)
        ' Both rows are selected, so the tagged figure covers the priced line and the unpriced one
        ' together.
        s.saleslist.Items(0).Selected = True
        s.saleslist.Items(1).Selected = True

        Run(s, "taggedbut_Click", s.taggedbut)

        ' P1: 20 before tax on a cost of 11 is 45% GP; P2 has no price and no margin.
        Assert.Equal("45.00", s.GpLabel.Text)
        s.Close()
        f.Close()
    End Sub

    <Fact>
    Public Sub SalesReportOfAnEmptyListSaysSoAndShowsNothing()
        TestEnv.Fresh()
        Dim f = OpenList("A")

        ' The list is empty: only a message is expected, no sales screen opens, and the list stays
        ' open.
        Run(f, "salesbut_Click", f.salesbut)

        Assert.Contains(TestEnv.Messages, Function(m) m.Contains("No Items In List"))
        Assert.Empty(Application.OpenForms.OfType(Of salesForm)())
        Assert.True(f.Visible)
        f.Close()
    End Sub

    <Fact>
    Public Sub ListExportedToPdfLeavesTheFile()
        TestEnv.Fresh()
        MakeInvoice("A", 1, "N", 100D, 0D)
        MakeInvoice("A", 2, "N", 20D, 0D)
        Dim f = OpenList("A")
        f.AllBut_Click(f.AllBut, EventArgs.Empty)
        ' Started before printBut, whose dialog holds the call until the export is chosen.
        Dim clicker = ChoosePdfExport()

        Run(f, "printBut_Click", f.printBut)

        clicker.Dispose()
        Assert.True(IO.File.Exists(ExportFile("Page.PDF")))
        ' Only the PDF is expected, so no Word-format page is written by the same export.
        Assert.False(IO.File.Exists(ExportFile("page.DOC")))
        f.Close()
    End Sub

    <Fact>
    Public Sub PreviewExportOfATotalsListEnds()
        TestEnv.Fresh()
        ' An empty totals array, with viewtype and doctype both 8, gives a preview with nothing to
        ' show; the export must still finish and leave pageNum at 0.
        ReDim invtotaray0(1)
        invTotArayEndi = 0
        viewtype = 8
        doctype = 8
        Dim v As New viewform()
        Dim clicker = ChoosePdfExport()

        Run(v, "pdfbut_Click", v.pdfbut)

        clicker.Dispose()
        Assert.Equal(0, pageNum)
        Assert.True(IO.File.Exists(ExportFile("Page.PDF")))
        v.Dispose()
    End Sub

    ''' <summary>The part screen opened for a new part of Stock.Pbr, as the parts list opens it.</summary>
    Private Shared Function OpenNewPart() As partInputForm
        ' OpenNewPart sets the same globals the part screen reads for a new part, and clearpart
        ' blanks partrec0, so a new screen starts from an empty record.
        CompSetup0.Isoundoff0 = "1"
        FILENAME = "Stock"
        taxyear = Today.Year.ToString
        partnew = 1
        setToQut = 0
        partarayENDI = 0
        temparayENDI = 0
        ReDim part0(10)
        ReDim parttemp0(10)
        clearpart(partrec0)
        Dim f As New partInputForm()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    <Fact>
    Public Sub PartAddedIsSavedWithTheSellPriceItsMarkupGives()
        TestEnv.Fresh()
        Dim f = OpenNewPart()
        ' Typed in lower case; the saved part number is expected in upper case.
        f.PartBox.Text = "w1"
        f.Desbox.Text = "widget"
        f.Pricebox.Text = "10"
        f.Taxbox.Text = "10"
        f.Stockbox.Text = "5"
        f.RetailPerBox.Text = "50"
        ' Setting Text in code raises no Leave, so the markup handler is run by hand to compute
        ' the sell price before the save.
        Run(f, "RetailPerBox_Leave", f.RetailPerBox)

        Run(f, "okbut_Click", f.okbut)

        Assert.False(f.Visible)
        partrec0 = New Partrec
        Dim endi As Integer
        loadone("Stock.Pbr", endi, 1, 1, 448)
        Assert.Equal(1, endi)
        Assert.Equal("W1", Trim(partrec0.partnum0))
        ' cost 10 + 50% = 15, + 10% tax = 16.50
        Assert.Equal(16.5, Val(partrec0.Retail0))
        Assert.Equal(5.0, Val(partrec0.Stock0))
        ' The save also creates the year file Stock plus taxyear with the .Pbs extension.
        Assert.True(IO.File.Exists(NetPath & "Stock" & taxyear & ".Pbs"))
        f.Close()
    End Sub

    <Fact>
    Public Sub NewCostWithMarkupKeptRecalculatesTheSellPrice()
        TestEnv.Fresh()
        Dim f = OpenNewPart()
        f.PartBox.Text = "W1"
        f.Pricebox.Text = "10"
        f.Taxbox.Text = "10"
        f.Stockbox.Text = "5"
        f.RetailPerBox.Text = "50"
        Run(f, "RetailPerBox_Leave", f.RetailPerBox)
        ' Enter runs first so the screen has the old cost before it changes; on Leave, No to
        ' keeping sell prices recomputes the sell from the kept 50% markup: 20 + 50% = 30, + 10%
        ' tax = 33.
        Run(f, "Pricebox_Enter", f.Pricebox)
        f.Pricebox.Text = "20"
        TestEnv.Answer = DialogResult.No   ' do not keep the sell prices

        Run(f, "Pricebox_Leave", f.Pricebox)

        Assert.Contains(TestEnv.Messages, Function(m) m.Contains("keep sell prices"))
        Assert.Equal(33.0, Val(f.Retailbox.Text))
        Assert.Equal(50.0, Val(f.RetailPerBox.Text))
        f.Close()
    End Sub

    <Fact>
    Public Sub PartWithoutNumberIsNotSaved()
        TestEnv.Fresh()
        Dim f = OpenNewPart()
        f.Desbox.Text = "widget"

        ' With no part number the save stops: no Stock.Pbr is written and the screen stays up.
        Run(f, "okbut_Click", f.okbut)

        Assert.Contains(TestEnv.Messages, Function(m) m.Contains("No Part Number"))
        Assert.False(IO.File.Exists(NetPath & "Stock.Pbr"))
        Assert.True(f.Visible)
        f.Close()
    End Sub

    <Fact>
    Public Sub SaveAndNextOfAPartChangedMeanwhileStaysOnThePart()
        TestEnv.Fresh()
        Dim f = OpenNewPart()
        f.PartBox.Text = "W1"
        f.Stockbox.Text = "5"
        Run(f, "okbut_Click", f.okbut)
        ' The part opened again for a change, then another till sells one of it.
        loadone("Stock.Pbr", 0, 1, 1, 448)
        ' The saved part is reopened as record 1 for a change, on the same screen.
        partnew = 0 : partrecnum = 1 : plistnum = 1
        f.Show()
        ' A copy of the screen's record is kept, and the file is written with stock 4 in between;
        ' the screen's record no longer matches the file, so save-and-next must report the change
        ' and stay on part W1 instead of opening a new one.
        Dim mine = partrec0
        partrec0.Stock0 = "4"
        saveone("Stock.Pbr", 0, 1, 1, 448)
        partrec0 = mine
        f.Desbox.Text = "widget"

        Run(f, "OkNextBut_Click", f.OkNextBut)

        Assert.Contains(TestEnv.Messages, Function(m) m.Contains("changed by someone else"))
        Assert.Equal(0, partnew)
        Assert.Equal("W1", Trim(partrec0.partnum0))
        f.Close()
    End Sub

    <Fact>
    Public Sub SellPriceTypedWithTheDateStampOffKeepsThePartsDate()
        TestEnv.Fresh()
        Dim was = AllSetup0.chDatePrice0
        AllSetup0.chDatePrice0 = "1"
        Try
            Dim f = OpenNewPart()
            f.dateBox.Text = "01-20"
            ' OnKeyDown is protected, so it is invoked by reflection to press 5 in the wholesale
            ' box; with chDatePrice0 "1" the date box must keep "01-20".
            GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.WSalebox, New Object() {New KeyEventArgs(Keys.D5)})
            Assert.Equal("01-20", f.dateBox.Text)
            f.Close()
        Finally
            ' AllSetup0 is shared by all tests, so its setting is put back even when an assertion
            ' fails.
            AllSetup0.chDatePrice0 = was
        End Try
    End Sub

    <Fact>
    Public Sub CategoryListReturnsTheCategoryPicked()
        TestEnv.Fresh()
        Dim names As New Dictionary(Of Integer, String) From {{101, "Tools"}, {102, "Paint"}, {103, "Garden"}}
        Dim n As Integer = FreeFile()
        ' 150 category records are written with record length catln; only 101 to 103 get real
        ' names and the rest read "XXX".
        FileOpen(n, NetPath & "catnames.fil", OpenMode.Random, OpenAccess.Write, OpenShare.Shared, catln)
        For r As Integer = 1 To 150
            Dim c As New catarray
            c.catrec0 = r.ToString
            c.catnam0 = If(names.ContainsKey(r), names(r), "XXX")
            FilePut(n, c, r)
        Next
        FileClose(n)
        catlistType = 1
        catnum = 0
        Dim f As New catsuppform()
        f.Show()
        Application.DoEvents()
        ' Sorted by name, the first row is Garden, record 103.
        f.GetType().GetMethod("listcats_ColumnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, New Object() {f.listcats, New ColumnClickEventArgs(1)})

        ' okbut takes the focused row, so the first row is focused before it is pressed.
        f.listcats.Items(0).Focused = True
        Run(f, "okbut_Click", f.okbut)

        Assert.Equal("Garden", f.listcats.Items(0).SubItems(1).Text)
        Assert.Equal(103, catnum)
        Assert.False(f.Visible)
        f.Close()
    End Sub

    <Fact>
    Public Sub SupplierListWithNoSuppliersTakesOkAndExitsWithoutAChoice()
        TestEnv.Fresh()
        ' catlistType 0 selects the supplier list, and suppendi 0 leaves it empty.
        catlistType = 0
        suppendi = 0 : suppnum = 0
        Dim f As New catsuppform()
        f.Show()
        Application.DoEvents()
        Assert.Equal(0, f.listcats.VirtualListSize)

        ' OK on an empty list must not choose anything; Exit then closes the list with suppnum
        ' still 0.
        Run(f, "okbut_Click", f.okbut)
        Run(f, "exitbut_Click", f.exitbut)

        Assert.Equal(0, suppnum)
        Assert.False(f.Visible)
        f.Close()
    End Sub

    <Fact>
    Public Sub FirstOkForAllAccountsListsEveryInvoice()
        TestEnv.Fresh()
        MakeInvoice("A", 1, "N", 100D, 0D)
        MakeInvoice("A", 2, "P", 50D, 0D)
        MakeInvoice("A", 3, "Q", 40D, 0D)
        CompSetup0.ivprelist0 = "A"
        CompSetup0.listbooktype0 = "2"     ' the books entered
        ' This goes through the program's own path: invform's list-all button opens the default
        ' listForm, all accounts are chosen, and the first OK must list every status, 3 in all.
        Dim fs = Global.Invoice.My.MyProject.Forms
        Run(fs.invform, "listallbut_Click", fs.invform.listallbut)
        fs.listForm.AllActBut.PerformClick()

        fs.listForm.OkTopBut.PerformClick()

        Assert.Equal(3, IvArayEndi)
        fs.listForm.Close()
    End Sub

    <Fact>
    Public Sub QuickQuotesListHoldsTheUnpaidQuotesAndEstimates()
        TestEnv.Fresh()
        ' N and P are left out; only the quote (Q) and the estimate (E) are expected, in record
        ' order.
        MakeInvoice("A", 1, "N", 100D, 0D)
        MakeInvoice("A", 2, "Q", 40D, 0D)
        MakeInvoice("A", 3, "E", 60D, 0D)
        MakeInvoice("A", 4, "P", 50D, 0D)
        Dim f = OpenList("A")
        Run(f, "QQuoteBut_Click", f.QQuoteBut)
        Dim listed = Enumerable.Range(1, IvArayEndi).Select(Function(i) Val(IvAray0(i).recordnum0) & IvAray0(i).Stat0).ToArray()
        Assert.Equal({"2Q", "3E"}, listed)
        Assert.Equal(2, f.Listall.VirtualListSize)
        f.Close()
    End Sub

    ''' <summary>The list row of invoice num of the list shown.</summary>
    Private Shared Function RowOf(num As Integer) As Integer
        ' IvAray0 is 1-based and list rows are 0-based: an invoice held at IvAray0(2) is on row 1.
        Return Enumerable.Range(1, IvArayEndi).First(Function(i) Val(IvAray0(i).recordnum0) = num) - 1
    End Function

    <Fact>
    Public Sub DeleteFromTheListDeletesTheHighlightedInvoiceNotTheOneWithFocus()
        TestEnv.Fresh()
        MakeInvoice("A", 1, "N", 100D, 0D)
        MakeInvoice("A", 2, "N", 50D, 0D)
        Dim f = OpenList("A")
        f.AllBut_Click(f.AllBut, EventArgs.Empty)
        ' The focus left on invoice 2's row, then invoice 1 highlighted.
        f.Listall.Items(RowOf(2)).Focused = True
        ' The focused row and the selected row differ on purpose: the delete must act on the
        ' selection.
        f.Listall.SelectedIndices.Clear()
        f.Listall.Items(RowOf(1)).Selected = True

        Run(f, "delInvBut_Click", f.delInvBut)

        ' A deleted invoice keeps its record, with its name set to "* DELETED *", while record 2
        ' keeps "Cust".
        loadone("Ainvtop.iv3", 0, 1, 20, IvTopLn)
        Assert.Equal("* DELETED *", Trim(IvTopRec0.name0))
        loadone("Ainvtop.iv3", 0, 2, 20, IvTopLn)
        Assert.Equal("Cust", Trim(IvTopRec0.name0))
        f.Close()
    End Sub

    <Fact>
    Public Sub CopyOfAPartPaidInvoiceFromTheListIsAQuoteWithNothingPaid()
        TestEnv.Fresh()
        MakeInvoice("A", 1, "N", 100D, 40D, Line("P1", 1, 100D))
        ' Set here because a new data folder has no value for it.
        AllSetup0.InvPerBook0 = "500"   ' the invoices a book holds, as the setup screen saves it
        Dim f = OpenList("A")
        f.AllBut_Click(f.AllBut, EventArgs.Empty)
        f.Listall.Items(0).Selected = True
        f.Listall.Items(0).Focused = True

        Run(f, "copyIvBut_Click", f.copyIvBut)

        ' The copy is expected in record 2, the next free number, as a quote with the full 100 and
        ' nothing paid.
        loadone("Ainvtop.iv3", 0, 2, 20, IvTopLn)
        Assert.Equal("Q", IvTopRec0.Stat0)
        Assert.Equal("100.00", Trim(IvTopRec0.invTotal0))
        Assert.Equal(0, Val(IvTopRec0.PartPaid0))
        ' The copy leaves the default invoice screen open, so it is hidden before the test ends.
        Global.Invoice.My.MyProject.Forms.InvTopForm.Hide()
        f.Close()
    End Sub

    ''' <summary>
    ''' Invoice A1 with order number "P&amp;O 7", a line of 1 and a line of an explicit 0, exported to
    ''' XML from the list (Email/Print Selected, then XML); the XML files written are returned.
    ''' Its total is 11.00 with 1.00 tax, and paid is what was part paid on it.
    ''' </summary>
    Private Shared Function ExportedToXml(Optional paid As Decimal = 0D) As String()
        MakeInvoice("A", 1, "N", 11D, paid, Line("P1", 1, 10D), Line("P2", 0, 5D))
        ' The order number is set after MakeInvoice and the invoice saved again; the exports are
        ' expected to carry its "&" as "+".
        IvTopRec0.order0 = "P&O 7".PadRight(16)
        ' With the tax at 1.00 and the total at 11.00, the amount without tax is 10.00.
        IvTopRec0.invtaxtot0 = "1.00"
        saveInvoice("A", 1)
        Dim f = OpenList("A")
        f.AllBut_Click(f.AllBut, EventArgs.Empty)
        f.Listall.Items(0).Selected = True
        f.Listall.Items(0).Focused = True
        Dim u = Global.Invoice.My.MyProject.Forms.utilform
        ' WhenShown presses XML once utilform opens from Email/Print Selected, which would
        ' otherwise wait for a person.
        WhenShown(u, Sub() u.xmlBut.PerformClick())
        Run(f, "emailSelBut_Click", f.emailSelBut)
        f.Close()
        ' (xml2 names its folder "xml": one folder on Windows, two here)
        Return Directory.GetFiles(DataDir, "*.XML", SearchOption.AllDirectories).OrderBy(Function(n) n).ToArray()
    End Function

    <Fact>
    Public Sub InvoiceExportedAsXmlIsWellFormedAndTheInvoiceKeepsItsLines()
        TestEnv.Fresh()
        ' With "0", exactly one XML file is expected.
        CompSetup0.useXML20 = "0"   ' the one-file XML export of a new setup

        Dim files = ExportedToXml()

        Dim doc As New System.Xml.XmlDocument()
        doc.Load(files.Single())
        Assert.Equal("P+O 7", doc.SelectSingleNode("/OutboundInvoice/Header/@PONumber").Value)
        ' Quantities are read in line order, so the zero line must appear as "0" and not be
        ' dropped.
        Assert.Equal({"1", "0"}, doc.SelectNodes("/OutboundInvoice/Line/@Quantity").Cast(Of System.Xml.XmlNode).Select(Function(a) a.Value).ToArray())
        loadInvoice("A", 1)
        ' The export must not change the stored line: quantity 0 is still 0 after it.
        Assert.Equal("0", Trim(ivlist0(2).Qty0))
    End Sub

    <Fact>
    Public Sub InvoiceExportedAsXml2IsWellFormedAndTheInvoiceKeepsItsLines()
        TestEnv.Fresh()
        CompSetup0.useXML20 = "1"   ' despatch advice and invoice (XML 2), as set on the main screen

        Dim files = ExportedToXml()

        ' XML 2 writes two files, and both must load and carry the order number and the first
        ' line's text.
        Assert.Equal(2, files.Length)
        For Each name In files
            Dim doc As New System.Xml.XmlDocument()
            doc.Load(name)
            Assert.Contains("P+O 7", doc.InnerText)
            Assert.Equal("P1 Part P1", doc.SelectSingleNode("//*[local-name()='tradeItemDescription' or local-name()='text']").InnerText)
        Next
        loadInvoice("A", 1)
        Assert.Equal("0", Trim(ivlist0(2).Qty0))
    End Sub

    <Fact>
    Public Sub PartPaidInvoiceExportedAsXmlKeepsItsFullValue()
        TestEnv.Fresh()
        CompSetup0.useXML20 = "0"

        Dim files = ExportedToXml(5D)

        Dim doc As New System.Xml.XmlDocument()
        doc.Load(files.Single())
        ' A part payment of 5 must not lower either header total: 10.00 without tax, 11.00 with
        ' tax.
        Assert.Equal("10.00", doc.SelectSingleNode("/OutboundInvoice/Header/@TotalValueExclGST").Value)
        Assert.Equal("11.00", doc.SelectSingleNode("/OutboundInvoice/Header/@TotalValueInclGST").Value)
    End Sub

    <Fact>
    Public Sub PartPaidInvoiceExportedAsXml2KeepsItsFullValueAndOwesTheRest()
        TestEnv.Fresh()
        CompSetup0.useXML20 = "1"

        Dim files = ExportedToXml(5D)

        Dim doc As New System.Xml.XmlDocument()
        doc.Load(files.Single(Function(n) IO.Path.GetFileName(n).StartsWith("INV-")))
        Assert.Equal("10.00", doc.SelectSingleNode("//*[local-name()='totalInvoiceAmount']").InnerText)
        ' 11.00 owed less the 5.00 paid leaves 6.00 payable, while the invoice amount stays 10.00.
        Assert.Equal("6.00", doc.SelectSingleNode("//*[local-name()='totalInvoiceAmountPayable']").InnerText)
    End Sub

    ''' <summary>
    ''' Customers 2 and 3 added on the customer screen, each with a contact's e-mail entered on the
    ''' contact screen (Smith@ and Jones@example.com), invoice A1 of customer 2 and A2 of customer 3;
    ''' then customer 2 looked at on the customer screen.
    ''' </summary>
    Friend Shared Sub TwoCustomersInvoiced()
        TestEnv.Fresh()
        Dim fs = Global.Invoice.My.MyProject.Forms
        CompSetup0.ivprelist0 = "A"
        ClearcustRecord()
        ' A blank record 1 stands for the cash account, so the two customers added next become
        ' records 2 and 3.
        saveone("Anamedata.bw3", 0, 1, 10, custln)   ' the cash account
        fs.custForm.Show()
        For Each name In {"Smith", "Jones"}
            ' Each add opens the customer input screen; its handler types the name, and a nested
            ' handler fills the contact e-mail and leaves the contact screen before OK saves the
            ' customer.
            WhenShown(fs.custInputForm, Sub()
                                            fs.custInputForm.namebox.Text = name
                                            WhenShown(fs.contactform, Sub()
                                                                          fs.contactform.EmailBox.Text = name & "@example.com"
                                                                          fs.contactform.exitbut.PerformClick()
                                                                      End Sub)
                                            fs.custInputForm.contactsBut.PerformClick()
                                            fs.custInputForm.Enabled = True   ' Mono leaves it disabled after the contact screen
                                            fs.custInputForm.okbut.PerformClick()
                                        End Sub)
            fs.custForm.addbut.PerformClick()
        Next
        MakeInvoice("A", 1, "N", 10D, 0D)
        MakeInvoice("A", 2, "N", 20D, 0D)
        ' A2 is saved again on account 3, so the two invoices belong to different customers.
        IvTopRec0.Actnum0 = "00003"
        saveInvoice("A", 2)
        ' The row of customer 2 is found among the list's records (1-based, so minus 1) and opened
        ' with Change, then left at once with Exit.
        Dim row = Enumerable.Range(1, custtempendi).First(Function(i) Val(custtemparay0(i).custnum0) = 2) - 1
        fs.custForm.custlist.SelectedIndices.Clear()
        fs.custForm.custlist.Items(row).Selected = True
        fs.custForm.custlist.Items(row).Focused = True
        WhenShown(fs.custInputForm, Sub() fs.custInputForm.exitbut.PerformClick())
        fs.custForm.changebut.PerformClick()
        fs.custForm.Close()
    End Sub

    <Fact>
    Public Sub InvoiceEmailedAsPdfFromTheListGoesToItsAccountsContact()
        TwoCustomersInvoiced()
        ' With useOutlook0 "1", the mail is expected as a message file in the Outlook folder under
        ' DataDir.
        pinSetup0.useOutlook0 = "1"   ' e-mail through Outlook, as set up on the main screen
        Dim f = OpenList("A")
        f.AllBut_Click(f.AllBut, EventArgs.Empty)
        ' The row of invoice A2, the one on account 3, is selected and focused so its account's
        ' contact is the recipient.
        Dim row = Enumerable.Range(1, IvArayEndi).First(Function(i) Val(IvAray0(i).recordnum0) = 2) - 1
        f.Listall.Items(row).Selected = True
        f.Listall.Items(row).Focused = True
        Dim u = Global.Invoice.My.MyProject.Forms.utilform
        WhenShown(u, Sub() u.EmPdfBut.PerformClick())

        Run(f, "emailSelBut_Click", f.emailSelBut)

        Dim eml = IO.File.ReadAllText(DataDir & "Outlook/message1.eml")
        Assert.Contains("To: Jones@example.com", eml)
        Assert.Contains("filename=""Invoice-A2.PDF""", eml)
        Dim pdf = Convert.ToBase64String(IO.File.ReadAllBytes(ExportFile("Invoice-A2.PDF")))
        ' The attachment is base64 text wrapped over several lines, so the line breaks are removed
        ' before the PDF's encoding is looked for.
        Assert.Contains(pdf, eml.Replace(vbCrLf, ""))
        f.Close()
    End Sub

    <Fact>
    Public Sub InvoiceThatOutlookCouldNotTakeIsNotMarkedEmailed()
        TwoCustomersInvoiced()
        pinSetup0.useOutlook0 = "1"
        ' A company folder holds no letterhead picture, so Outlook cannot attach it to the mail.
        IO.File.Delete(DataDir & "white.jpg")
        Dim f = OpenList("A")
        f.AllBut_Click(f.AllBut, EventArgs.Empty)
        Dim row = Enumerable.Range(1, IvArayEndi).First(Function(i) Val(IvAray0(i).recordnum0) = 2) - 1
        f.Listall.Items(row).Selected = True
        f.Listall.Items(row).Focused = True
        Dim u = Global.Invoice.My.MyProject.Forms.utilform
        WhenShown(u, Sub() u.EmPdfBut.PerformClick())

        Run(f, "emailSelBut_Click", f.emailSelBut)

        f.Close()
        loadInvoice("A", 2)
        Assert.Equal("0", IvTopRec0.sentEmail0)
        Assert.Contains("Outlook could not create the email", Messages)
    End Sub

    <Fact>
    Public Sub InvoiceWithoutSignatureMadeIntoAPdfAfterOneWithItCarriesNoSignature()
        TestEnv.Fresh()
        MakeInvoice("A", 1, "N", 10D, 0D)
        MakeInvoice("A", 2, "N", 20D, 0D)
        ' Signatures are turned on, and the payment option is moved into the signature's place;
        ' both are shared settings and are reset after the loop.
        CompSetup0.Sign40 = "1"          ' signatures on the documents
        HEAD0(14).boldtype0 = "1"        ' payment option 14 in the signature's place
        IO.Directory.CreateDirectory(DataDir & Today.Year)
        ' A1 was signed. libgdiplus opens the program's backslash path as written (MONO_IOMAP maps
        ' only managed file calls), so the folder ends in "/" here and the file is saved under
        ' that name as well.
        NetPath = DataDir
        ' A blank 40 × 20 GIF stands for A1's signature, saved under both separators so it is
        ' found whichever form of the path is opened.
        Using sign As New Drawing.Bitmap(40, 20)
            sign.Save(DataDir & Today.Year & "/A0001.gif", Drawing.Imaging.ImageFormat.Gif)
            sign.Save(DataDir & Today.Year & "\A0001.gif", Drawing.Imaging.ImageFormat.Gif)
        End Using
        doctype = 0
        ' Each invoice opened on the invoice screen (Pre, InvNumber) and made into its e-mail PDF.
        For Each n In {1, 2}
            Pre = "A" : InvNumber = n
            loadInvoice("A", n)
            Global.Invoice.My.MyProject.Forms.listForm.exportToEmail()
        Next
        CompSetup0.Sign40 = "0" : HEAD0(14).boldtype0 = "0"

        ' A single-byte encoding maps each PDF byte to one character, so the image marker can be
        ' searched as text.
        Dim latin = Text.Encoding.GetEncoding(28591)
        Assert.Contains("/Subtype/Image", IO.File.ReadAllText(ExportFile("Invoice-A1.PDF"), latin))
        Assert.DoesNotContain("/Subtype/Image", IO.File.ReadAllText(ExportFile("Invoice-A2.PDF"), latin))
    End Sub

    <Fact>
    Public Sub JobEmailedFromTheJobListGoesToItsAccountsContact()
        TwoCustomersInvoiced()
        ' A2 is turned into a job on book A, so the job list holds it as its only job and row 0 is
        ' that job.
        IvTopRec0.Stat0 = "J"
        saveInvoice("A", 2)
        pinSetup0.useOutlook0 = "1"
        CompSetup0.Jobprefixlist0 = "A"
        ' Users and job classes are loaded as at start-up because the job screen reads them.
        LOADFile(NetPath & "UserName6.fil", 0, 4, Userln)   ' users and job classes, as the start reads them
        LOADFile("jobClass.fil", 0, 6, classln)
        Dim f As New jobForm()
        f.Show()
        Application.DoEvents()
        f.alljobsBut.PerformClick()
        f.Listall.Items(0).Selected = True
        Dim u = Global.Invoice.My.MyProject.Forms.utilform
        WhenShown(u, Sub() u.EmPdfBut.PerformClick())

        Run(f, "emailSelBut_Click", f.emailSelBut)

        Assert.Contains("To: Jones@example.com", IO.File.ReadAllText(DataDir & "Outlook/message1.eml"))
        f.Close()
    End Sub

End Class
