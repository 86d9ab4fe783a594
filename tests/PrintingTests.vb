' Printing through the default printer: under Mono that is CUPS, where .ci/run makes the cups-pdf
' queue "PDF" the default, so a printed job leaves a PDF in ~/PDF.
Public Class PrintingTests

    Private Shared ReadOnly PdfDir As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")

    Private Shared Function PdfsNow() As HashSet(Of String)
        If Not Directory.Exists(PdfDir) Then Return New HashSet(Of String)
        Return New HashSet(Of String)(Directory.GetFiles(PdfDir, "*.pdf"))
    End Function

    ''' <summary>The PDF that cups-pdf writes after the files there before (it writes once the job
    ''' has left the queue), or Nothing after 20 s.</summary>
    Private Shared Function NewPdf(before As HashSet(Of String)) As String
        Dim until = Now.AddSeconds(20)
        Do
            For Each f In PdfsNow()
                If Not before.Contains(f) AndAlso New FileInfo(f).Length > 0 Then
                    Threading.Thread.Sleep(300)
                    Return f
                End If
            Next
            Threading.Thread.Sleep(200)
        Loop While Now < until
        Return Nothing
    End Function

    ''' <summary>Invoice A1 of the cash account, one line of the part name at 22.00, saved and
    ''' left current, with the print setup of the invoice screen's plain layout.</summary>
    Private Shared Sub SaveCashInvoiceA1(partname As String)
        CompSetup0.Isoundoff0 = "1" : CompSetup0.InvLayout0 = "0" : CompSetup0.IxTwo0 = "0"
        CompSetup0.IDockPrint0 = "0" : CompSetup0.Sign40 = "0" : CompSetup0.AskAmounts0 = "0"
        pinSetup0.pinChangeIv0 = "0"
        Pre = "A" : InvNumber = 1 : newinvtag = 0
        IvTopRec0 = New InvTop
        cleanInvTop(IvTopRec0)
        IvTopRec0.IPre0 = "A" : IvTopRec0.recordnum0 = "1" : IvTopRec0.Actnum0 = "1"
        IvTopRec0.name0 = "Cash Sale" : IvTopRec0.Stat0 = "N" : IvTopRec0.locktag0 = "0"
        IvTopRec0.crdate0 = dateyear0 & datemonth0 & dateday0
        IvTopRec0.invTotal0 = "22.00" : IvTopRec0.PartPaid0 = "0.00"
        For i As Integer = 1 To 80
            cleanInvline(ivlist0(i))
        Next
        ivlist0(1).partnum0 = "P100" : ivlist0(1).partname0 = partname
        ivlist0(1).Qty0 = "1" : ivlist0(1).Sell0 = "22.00" : ivlist0(1).tax0 = "10"
        saveInvoice(Pre, InvNumber)
    End Sub

    ' Invoice A1 of the cash account, opened on the invoice screen; its print button, then Print on
    ' the print panel (utilform), prints the invoice layout to the default printer.
    <Fact>
    Public Sub InvoicePrintedLeavesAPdfFromTheDefaultPrinter()
        TestEnv.Started()
        Dim fs = Global.Invoice.My.MyProject.Forms
        custrec0 = New cust
        ClearcustRecord()
        custrec0.custnum0 = "00001" : custrec0.name0 = "Cash Sale" : custrec0.deActive0 = "0" : custrec0.locktag0 = "0"
        saveone("Anamedata.bw3", 0, 1, 10, custln)
        Loadcust("Anamedata.bw3", custendi, custln)
        SaveCashInvoiceA1("Widget")
        Dim f = fs.InvTopForm
        f.Show()
        Application.DoEvents()
        Dim u = fs.utilform
        WhenShown(u, Sub() u.Printbut.PerformClick())
        Dim before = PdfsNow()
        TestEnv.Messages.Clear()

        Run(f, "PrnBut_Click", f.PrnBut)

        Dim pdf = NewPdf(before)
        Assert.NotNull(pdf)
        Assert.StartsWith("%PDF", File.ReadAllText(pdf))
        Assert.Empty(TestEnv.Messages)
        f.Close()
    End Sub

    ' A part from a part file whose name is one word wider than the description column (bin
    ' column printed, part numbers in their own column), exported to HTML from the invoice screen:
    ' the name fills the first line and goes on in the second from the next character.
    <Fact>
    Public Sub InvoiceLineWithAWordWiderThanItsColumnIsExportedWhole()
        TestEnv.Started()
        Dim fs = Global.Invoice.My.MyProject.Forms
        CompSetup0.ColumnPart0 = "1" : CompSetup0.PrtCatNum0 = "0" : CompSetup0.printNoPart0 = "0" : CompSetup0.PrintBin0 = "1"
        Dim name = "SS-HEXBOLT-M10X150-ZINC-PLATED-GRADE8-BOX-50"
        SaveCashInvoiceA1(name)
        ivlist0(1).FileName0 = "Stock"
        saveInvoice(Pre, InvNumber)
        Dim f = fs.InvTopForm
        f.Show()
        Application.DoEvents()
        Dim u = fs.utilform
        Dim clicker As New Timer With {.Interval = 100}
        AddHandler clicker.Tick, Sub()
                                     If Not u.Visible Then Return
                                     If u.formatPanel.Visible Then
                                         u.Htmlbut.PerformClick()
                                     ElseIf u.PrintPanel.Visible Then
                                         u.Exportbut.PerformClick()
                                     End If
                                 End Sub
        clicker.Start()

        Run(f, "PrnBut_Click", f.PrnBut)

        clicker.Dispose()
        f.Close()
        Dim html = File.ReadAllText(NetPath & "documents\computer" & computer & "\page.HTM")
        Dim texts = Text.RegularExpressions.Regex.Matches(html, "white-space:pre;[^>]*>([^<]*)</div>").Cast(Of Text.RegularExpressions.Match)().Select(Function(m) Net.WebUtility.HtmlDecode(m.Groups(1).Value))
        Assert.DoesNotContain(name, texts)
        Assert.Contains(name, String.Concat(texts))
    End Sub

End Class
