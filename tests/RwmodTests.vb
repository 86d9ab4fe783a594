' The record routines of rwmod (rwmod.vb), called as the screens call them.
Public Class RwmodTests

    Private Sub SaveCustomer(num As Integer, name As String)
        ClearcustRecord()
        custrec0.custnum0 = Format(num, "00000")
        custrec0.name0 = name
        ' The record number is the account number, so customer 2 is record 2 of Anamedata.bw3.
        saveone("Anamedata.bw3", 0, num, 10, custln)
    End Sub

    <Fact>
    Public Sub Customer_SavedWithSaveone_ReadsBackWithLoadone()
        TestEnv.Fresh()
        SaveCustomer(1, "Cash Sales")
        SaveCustomer(2, "Brown")
        ' Cleared before loading, so the values checked come from the file. rate0 is never set
        ' here, so "R" is what ClearcustRecord left in the saved record.
        ClearcustRecord()

        loadone("Anamedata.bw3", 0, 2, 10, custln)

        Assert.Equal("00002", custrec0.custnum0)
        Assert.Equal("Brown", Trim(custrec0.name0))
        Assert.Equal("R", custrec0.rate0)
    End Sub

    <Fact>
    Public Sub Loadone_Type0_GivesTheRecordCount()
        TestEnv.Fresh()
        ' A customer record (575 characters) is shorter than custln (576): the last one still counts.
        SaveCustomer(1, "Cash Sales")
        SaveCustomer(2, "Brown")
        SaveCustomer(3, "Adams")
        Dim endi As Integer

        ' With 0 as the record number, the call puts the record count into endi.
        loadone("Anamedata.bw3", endi, 0, 0, custln)

        Assert.Equal(3, endi)
    End Sub

    <Fact>
    Public Sub Invoice_OfMoreThan20Lines_ReadsBackWhole()
        TestEnv.Fresh()
        cleanInvTop(IvTopRec0)
        IvTopRec0.IPre0 = "A" : IvTopRec0.Stat0 = "N" : IvTopRec0.name0 = "Brown"
        For i As Integer = 1 To 80
            cleanInvline(ivlist0(i))
            If i <= 25 Then ivlist0(i).partname0 = "Line " & i
        Next
        ' 25 lines, more than fit on the first page, so saving also writes a page-2 record; saving
        ' twice checks that record is reused.
        IvTopRec0.PageLen0 = "25"

        saveInvoice("A", 1)
        saveInvoice("A", 1)
        For i As Integer = 1 To 80
            cleanInvline(ivlist0(i))
        Next
        cleanInvTop(IvTopRec0)
        ' Lines and top are cleared first, so everything checked below comes from the file.
        loadInvoice("A", 1)

        Assert.Equal("Brown", Trim(IvTopRec0.name0))
        Assert.Equal(1, CInt(Val(IvTopRec0.recordnum0)))
        ' The invoice's page-2 record is expected to be number 1, and IvListOrig0 is expected to
        ' hold the same lines as ivlist0 after loading.
        Assert.Equal(1, CInt(Val(IvTopRec0.Page2recnum0)))
        For i As Integer = 1 To 25
            Assert.Equal("Line " & i, Trim(ivlist0(i).partname0))
            Assert.Equal(ivlist0(i).partname0, IvListOrig0(i).partname0)
        Next
        Assert.Equal("", Trim(ivlist0(26).partname0))
        ' Saving again rewrote the invoice's own page-2 record rather than adding one.
        Assert.Equal(CLng(Ivbot2Ln), New FileInfo(NetPath & "A" & Page2File).Length)
    End Sub

    <Fact>
    Public Sub Invoice_WithoutPage2_KeepsNoLinesOfTheInvoiceBefore()
        TestEnv.Fresh()
        cleanInvTop(IvTopRec0)
        For i As Integer = 1 To 80
            cleanInvline(ivlist0(i))
            If i <= 25 Then ivlist0(i).partname0 = "Long " & i
        Next
        IvTopRec0.PageLen0 = "25"
        saveInvoice("A", 1)
        cleanInvTop(IvTopRec0)
        For i As Integer = 1 To 80
            cleanInvline(ivlist0(i))
        Next
        ivlist0(1).partname0 = "Short"
        IvTopRec0.PageLen0 = " 1"
        saveInvoice("A", 2)

        loadInvoice("A", 1)
        loadInvoice("A", 2)

        Assert.Equal("Short", Trim(ivlist0(1).partname0))
        Assert.Equal("", Trim(ivlist0(2).partname0))
        Assert.Equal("", Trim(ivlist0(21).partname0))
        Assert.Equal("", Trim(IvListOrig0(25).partname0))
    End Sub

    <Fact>
    Public Sub Contacts_SavedWithSaveone_ReadBackAllFiveLines()
        TestEnv.Fresh()
        contactaray0.cLine0 = New contactline(4) {}
        contactaray0.cLine0(0).contactname0 = "First"
        contactaray0.cLine0(4).contactname0 = "Fifth"
        ' The five contact lines, indices 0 to 4, make one 750-character record at number 2.
        saveone("ANamecont.bw1", 0, 2, 13, 750)
        contactaray0.cLine0 = New contactline(4) {}

        loadone("ANamecont.bw1", 0, 2, 13, 750)

        Assert.Equal("First", Trim(contactaray0.cLine0(0).contactname0))
        Assert.Equal("Fifth", Trim(contactaray0.cLine0(4).contactname0))
    End Sub

    <Fact>
    Public Sub FindEmptyInvoice_GivesNextNumber_And0WhenBookIsFull()
        TestEnv.Fresh()
        AllSetup0.InvPerBook0 = "2"
        cleanInvTop(IvTopRec0)
        IvTopRec0.name0 = "Kept"
        Dim num As Integer

        ' Nothing is saved between the calls, yet they give 1, then 2, then 0 once both invoices
        ' of the book are taken. IvTopRec0's name is expected to survive the searches.
        FindEmptyInvoice("Ainvtop.iv3", 0, num, IvTopLn)
        Assert.Equal(1, num)
        FindEmptyInvoice("Ainvtop.iv3", 0, num, IvTopLn)
        Assert.Equal(2, num)
        FindEmptyInvoice("Ainvtop.iv3", 0, num, IvTopLn)
        Assert.Equal(0, num)
        Assert.Equal("Kept", Trim(IvTopRec0.name0))
    End Sub

    <Fact>
    Public Sub ArraySort_OrdersByKey_AndKeepsRecord1FirstWhenAsked()
        TestEnv.Fresh()
        Dim names() As String = {"", "Zed Cash", "Brown", "Adams", "Cole"}
        ReDim custtemparay0(4)
        For i As Integer = 1 To 4
            ClearcustRecord()
            custrec0.custnum0 = Format(i, "00000")
            custrec0.name0 = names(i).PadRight(40)
            custrec0.first0 = Space(15)
            custtemparay0(i) = custrec0
        Next

        ' Key 1 sorts by name; a third argument of 2 keeps record 1 ("Zed Cash") first and sorts
        ' records 2 to 4.
        ArraySort(custtemparay0, 1, 2, 4)
        Assert.Equal({"Zed Cash", "Adams", "Brown", "Cole"}, custtemparay0.Skip(1).Select(Function(c) Trim(c.name0)).ToArray())

        ' A third argument of 1 includes record 1 in the sort, so Adams comes first.
        ArraySort(custtemparay0, 1, 1, 4)
        Assert.Equal("Adams", Trim(custtemparay0(1).name0))

        ' Key 0 sorts by account number, putting the records back in their first order.
        ArraySort(custtemparay0, 0, 1, 4)
        Assert.Equal({"00001", "00002", "00003", "00004"}, custtemparay0.Skip(1).Select(Function(c) c.custnum0).ToArray())
    End Sub

End Class
