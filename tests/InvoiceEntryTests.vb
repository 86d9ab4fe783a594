' Invoice entry (InvTopForm) and payment (Payform): a stock part put on an invoice and saved, a part
' payment to the ledger, a quote turned into an invoice, and the hot key editor.
Public Class InvoiceEntryTests

    ''' <summary>A data folder holding part 1 of Stock.Pbr (P100, cost 10, sell 22 with 10% tax,
    ''' 10 in stock) and invoice A1 (cash account) with the status given, held in memory as saved.</summary>
    Private Sub Setup(stat As String)
        TestEnv.Fresh()
        loaddate()
        ReDim Due(1)
        ReDim overDue(1)
        AllSetup0.TaxBeforMarkup0 = "0"
        AllSetup0.gstaccrual0 = "0"
        CompSetup0.Isoundoff0 = "1"
        CompSetup0.IDrawPrint0 = "0"
        CompSetup0.WeightCalc0 = "0"
        CompSetup0.round0 = "0"
        CompSetup0.PartFileName0 = "Stock"
        pinSetup0.pinChangeIv0 = "0"
        newinvtag = 0
        checkstop = 0

        partrec0 = New Partrec
        partrec0.recordNum0 = "1"
        partrec0.partnum0 = "P100"
        partrec0.partname0 = "Widget"
        partrec0.cost0 = "10"
        partrec0.Retail0 = "22"
        partrec0.tax0 = "10"
        partrec0.TaxBeforMarkup0 = "0"
        partrec0.Stock0 = "10"
        saveone("Stock.Pbr", 0, 1, 1, 448)

        IvTopRec0 = New InvTop
        IvTopRec0.IPre0 = "A"
        IvTopRec0.recordnum0 = "1"
        IvTopRec0.Actnum0 = "1"
        IvTopRec0.name0 = "Cash Sale"
        IvTopRec0.Stat0 = stat
        IvTopRec0.crdate0 = dateyear0 & datemonth0 & dateday0
        IvTopRec0.invTotal0 = "0.00"
        IvTopRec0.PartPaid0 = "0.00"
        IvTopRec0.JobStat0 = "0"
        IvTopRec0.pda0 = "None"
        IvTopRec0.locktag0 = "0"
        ' Blank lines and an empty contact list, as a new cash sale gets them (custForm).
        For i As Integer = 1 To 80
            cleanInvline(ivlist0(i))
            cleanInvline(IvListOrig0(i))
        Next
        ReDim contactaray0.cLine0(4)
        Pre = "A"
        InvNumber = 1
        saveInvoice(Pre, InvNumber)
    End Sub

    ''' <summary>The invoice screen shown and opened for editing, with the Stock file loaded.</summary>
    Private Shared Function OpenForEdit() As InvTopForm
        Dim f As New InvTopForm()
        f.Show()
        Application.DoEvents()
        Run(f, "editBut_Click")
        f.fileBox.Text = "Stock"
        f.loadparts()
        ' No quantity, price or discount prompts; retail price.
        f.askQutCk.Checked = False
        f.AskPriceCk.Checked = False
        f.AskDisCk.Checked = False
        f.RetailCk.Checked = True
        Return f
    End Function

    ''' <summary>The pay screen for invoice A1 as PayInvBut_Click fills it: one entry holding the
    ''' balance given.</summary>
    Private Shared Function OpenPay(balance As String) As Payform
        ReDim ivpayaray0(1)
        ivpayaray0(0) = IvTopRec0
        ivpayaray0(0).invTotal0 = balance
        ivpayaray0(0).invtaxtot0 = GettaxonsubF(Val(balance), Val(IvTopRec0.invTotal0), Val(IvTopRec0.invtaxtot0)).ToString
        ivpayaray0(0).PartPaid0 = "0 "
        Paycount = 1
        Dim pf As New Payform()
        pf.multbut.Enabled = False
        pf.Show()
        Application.DoEvents()
        Return pf
    End Function

    Private Shared Function ReadLedger(file As String, rec As Integer) As LedReccord
        Dim led As New LedReccord
        Dim n As Integer = FreeFile()
        FileOpen(n, NetPath & file, OpenMode.Random, OpenAccess.Read, OpenShare.Shared, 320)
        FileGet(n, led, rec)
        FileClose(n)
        Return led
    End Function

    <Fact>
    Public Sub PartFromStockFileIsSavedWithTotalsAndTax()
        Setup("N")
        Dim f = OpenForEdit()
        partrecnum = 1
        Row = 1
        Run(f, "AddPartToInv")
        Run(f, "SaveBut_Click")
        f.Close()

        IvTopRec0 = New InvTop
        ivlist0(1) = New InvLine
        loadInvoice("A", 1)
        Assert.Equal("P100", Trim(ivlist0(1).partnum0))
        Assert.Equal("Stock", Trim(ivlist0(1).FileName0))
        Assert.Equal(1.0, Val(ivlist0(1).Qty0))
        Assert.Equal("22.00", Trim(IvTopRec0.invTotal0))
        Assert.Equal("2.00", Trim(IvTopRec0.invtaxtot0))
    End Sub

    <Fact>
    Public Sub SamePartScannedTwiceWithoutAutoTaxAddsToItsLine()
        Setup("N")
        Dim f = OpenForEdit()
        f.notaxCk.Checked = False
        partrecnum = 1
        Row = 1
        Run(f, "AddPartToInv")
        partrecnum = 1
        Run(f, "AddPartToInv")
        f.Close()
        Assert.Equal(2.0, Val(ivlist0(1).Qty0))
        Assert.Equal("", Trim(ivlist0(2).partnum0))
    End Sub

    <Fact>
    Public Sub CreditTotalIsCashRoundedToTheNearestFiveCents()
        Setup("N")
        CompSetup0.round0 = "1"
        ivlist0(1).partnum0 = "Refund"
        ivlist0(1).Qty0 = "1"
        ivlist0(1).cost0 = "0"
        ivlist0(1).Sell0 = "-12.37"
        ivlist0(1).tax0 = "0"
        ivlist0(1).TaxBeforMarkup0 = "0"
        IvTopRec0.PageLen0 = "1"
        saveInvoice("A", 1)
        Dim f = OpenForEdit()
        Run(f, "SaveBut_Click")
        Dim shown = f.OStandingLabel.Text
        f.Close()

        Assert.Equal(Format(-12.35D, "c"), shown)
        loadone("Ainvtop.iv3", 0, 1, 20, IvTopLn)
        Assert.Equal("-12.35", Trim(IvTopRec0.invTotal0))
    End Sub

    <Fact>
    Public Sub PartIsNotAddedToAPaidInvoice()
        Setup("P")
        Dim f As New InvTopForm()
        f.Show()
        Application.DoEvents()
        partrecnum = 1
        Row = 1
        Run(f, "AddPartToInv")
        f.Close()
        Assert.Equal("", Trim(ivlist0(1).partnum0))
        Assert.Contains(TestEnv.Messages, Function(m) m.Contains("Paid Invoices can not be Added"))
    End Sub

    <Fact>
    Public Sub PartPaymentWritesLedgerAndLeavesRestOwing()
        Setup("N")
        IvTopRec0.invTotal0 = "110.00"
        IvTopRec0.invtaxtot0 = "10.00"
        saveInvoice("A", 1)
        Dim pf = OpenPay("110")
        pf.amtbox.Text = "50"
        TestEnv.Answer = DialogResult.Yes   ' Yes = part payment
        Run(pf, "okbut_Click")
        pf.Close()

        Assert.NotEqual(0, H)
        Dim led = ReadLedger(filedate0 & ".LG3", ledrecnum)
        Assert.Equal("A0001", Trim(led.inv0))
        Assert.Equal(50.0, Val(led.RecTot0))
        loadone("Ainvtop.iv3", 0, 1, 20, IvTopLn)
        Assert.Equal("N", IvTopRec0.Stat0)
        Assert.Equal(60.0, Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0))
    End Sub

    <Fact>
    Public Sub MultiplePaymentWithDiscountBooksOnlyWhatIsStillOwing()
        ' A2 owes 50; A1 (the focused invoice) is 120 with 40 part paid before. 100 is paid for
        ' both and the 30 short is discounted on A1, so A1's ledger line gets 80 - 30.
        Setup("N")
        IvTopRec0.recordnum0 = "2"
        IvTopRec0.invTotal0 = "50.00"
        saveInvoice("A", 2)
        Dim a2 = IvTopRec0
        IvTopRec0.recordnum0 = "1"
        IvTopRec0.invTotal0 = "120.00"
        IvTopRec0.PartPaid0 = "40.00"
        IvTopRec0.PageLen0 = "1"
        ivlist0(1).partnum0 = "Service"
        ivlist0(1).Sell0 = "120"
        saveInvoice("A", 1)
        ' As the invoice list fills it for two selected invoices, the focused one (A1) last.
        ReDim ivpayaray0(3)
        ivpayaray0(0) = IvTopRec0
        ivpayaray0(0).invTotal0 = "130.00"
        ivpayaray0(0).PartPaid0 = "0 "
        ivpayaray0(1) = a2
        ivpayaray0(2) = IvTopRec0
        Paycount = 2
        Dim pf As New Payform()
        pf.Show()
        Application.DoEvents()
        pf.amtbox.Text = "100"
        TestEnv.Answer = DialogResult.No   ' No = pay in full with a discount
        Run(pf, "multbut_Click")
        pf.Close()

        Dim received As New Dictionary(Of String, Double)
        For rec = 1 To 2
            Dim led = ReadLedger(filedate0 & ".LG3", rec)
            received(Trim(led.inv0)) = Val(led.RecTot0)
        Next
        Assert.Equal(50.0, received("A0001"))
        Assert.Equal(50.0, received("A0002"))
    End Sub

    <Fact>
    Public Sub ShortfallBiggerThanTheInvoiceBalanceStopsThePayment()
        Setup("N")
        IvTopRec0.invTotal0 = "110.00"
        IvTopRec0.PartPaid0 = "80.00"
        saveInvoice("A", 1)
        ' The entry asks for 110 (as a list selection totals it) while the invoice owes only 30.
        Dim pf = OpenPay("110")
        pf.amtbox.Text = "20"
        Run(pf, "okbut_Click")
        pf.Close()

        Assert.Contains(TestEnv.Messages, Function(m) m.Contains("to small an amount"))
        Assert.False(IO.File.Exists(NetPath & filedate0 & ".LG3"))
        loadone("Ainvtop.iv3", 0, 1, 20, IvTopLn)
        Assert.Equal(80.0, Val(IvTopRec0.PartPaid0))
    End Sub

    <Fact>
    Public Sub QuoteChangedToInvoiceTakesStockOut()
        Setup("Q")
        ivlist0(1).recordNum0 = "1"
        ivlist0(1).FileName0 = "Stock"
        ivlist0(1).partnum0 = "P100"
        ivlist0(1).partname0 = "Widget"
        ivlist0(1).Qty0 = "3"
        ivlist0(1).cost0 = "10"
        ivlist0(1).Sell0 = "22"
        ivlist0(1).tax0 = "10"
        ivlist0(1).TaxBeforMarkup0 = "0"
        IvTopRec0.PageLen0 = "1"
        saveInvoice("A", 1)
        Dim f = OpenForEdit()
        TestEnv.Answer = DialogResult.Yes   ' reset the date, remove the stock
        f.InvCk.Checked = True
        Run(f, "SaveBut_Click")
        f.Close()

        loadone("Stock.Pbr", 0, 1, 1, 448)
        Assert.Equal(7.0, Val(partrec0.Stock0))
        loadone("Ainvtop.iv3", 0, 1, 20, IvTopLn)
        Assert.Equal("N", IvTopRec0.Stat0)
    End Sub

    <Fact>
    Public Sub HotKeyEditorSavesTheKeyTheCallerNames()
        TestEnv.Fresh()
        ReDim hotkey0(170)
        Dim f As New HotKeyEditForm()
        f.hotindex = 45
        f.Show()
        f.captionBox.Text = "Bolts"
        f.findBox.Text = "BLT"
        f.findRb.Checked = True
        f.discountCk.Checked = True
        f.OK_Button.PerformClick()
        f.Close()

        ReDim hotkey0(170)
        Loadhotkeys("hotkeys.fil", 0, hotln)
        Assert.Equal("Bolts", Trim(hotkey0(45).caption0))
        Assert.Equal("BLT", Trim(hotkey0(45).finddata0))
        Assert.Equal("2", hotkey0(45).hotmode0)
        Assert.Equal("1", hotkey0(45).discount0)
    End Sub

    ''' <summary>The addresses that the e-mail screen lists when it is opened from the invoice
    ''' screen and cancelled.</summary>
    Private Shared Function AddressesOnTheEmailScreen() As String
        Dim f As New InvTopForm()
        f.Show()
        Application.DoEvents()
        Dim mail = Global.Invoice.My.MyProject.Forms.EmailForm
        Dim listed As String = ""
        WhenShown(mail, Sub()
                            listed = String.Join("|", mail.toBoxcombo.Items.Cast(Of Object)())
                            mail.Cancelbut.PerformClick()
                        End Sub)
        Run(f, "CEmailBut_Click", f.CEmailBut)
        f.Close()
        Return listed
    End Function

    <Fact>
    Public Sub EmailScreenOpensFromTheInvoiceWithTwoUsersSaved()
        Setup("N")
        ' Two users saved one at a time, as the program saves them; none loaded yet, as at the start.
        memoPath = NetPath
        ReDim User0(50)
        For i = 1 To 2
            User0(i).userNum0 = Format(i, "00") : User0(i).username0 = {"Ann", "Bob"}(i - 1) : User0(i).userEmail0 = {"ann@example.com", "bob@example.com"}(i - 1)
            saveNoPath(memoPath & "UserName6.fil", 0, i, 4, Userln)
        Next
        Dim listed = AddressesOnTheEmailScreen()
        Assert.Contains("ANN - ann@example.com", listed)
        Assert.Contains("BOB - bob@example.com", listed)
    End Sub

    <Fact>
    Public Sub EmailScreenListsFiveContactsAndFiftyUsers()
        Setup("N")
        memoPath = NetPath
        ReDim User0(50)
        For i = 1 To 50
            User0(i).userNum0 = Format(i, "00") : User0(i).username0 = "User" & i : User0(i).userEmail0 = "user" & i & "@example.com"
            saveNoPath(memoPath & "UserName6.fil", 0, i, 4, Userln)
        Next
        ' Customer 2 with an e-mail address on each of its five contacts, and invoice A1 made out to it.
        ClearcustRecord()
        custrec0.custnum0 = "2" : custrec0.name0 = "Smith"
        saveone("Anamedata.bw3", 0, 2, 10, custln)
        For i = 0 To 4
            contactaray0.cLine0(i).contactname0 = "Contact" & (i + 1) : contactaray0.cLine0(i).cemail0 = "contact" & (i + 1) & "@example.com"
        Next
        saveone("ANamecont.bw1", 0, 2, 13, 750)
        IvTopRec0.Actnum0 = "2"
        Dim listed = AddressesOnTheEmailScreen()
        Assert.Contains("CONTACT5 - contact5@example.com", listed)
        Assert.Contains("USER50 - user50@example.com", listed)
    End Sub

    <Fact>
    Public Sub EmailThroughTheDefaultMailProgramSaysWhenNoneIsSetUp()
        Setup("N")
        memoPath = NetPath
        Dim f As New InvTopForm()
        f.Show()
        Application.DoEvents()
        Dim mail = Global.Invoice.My.MyProject.Forms.EmailForm
        WhenShown(mail, Sub() mail.defaultbut.PerformClick())
        ' No program for mail links: an empty search path leaves none to open them.
        Dim searchPath = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", DataDir)
        Try
            Run(f, "CEmailBut_Click", f.CEmailBut)
        Finally
            Environment.SetEnvironmentVariable("PATH", searchPath)
        End Try
        f.Close()
        Assert.Contains(Messages, Function(m) m.StartsWith("PROGRAM FILE COULD NOT LOAD mailto:") AndAlso m.Contains("?subject=Mail From&body="))
    End Sub

    <Fact>
    Public Sub PartAddedWithSoundOnPlaysTheInstalledSound()
        Setup("N")
        CompSetup0.Isoundoff0 = ""
        Dim f = OpenForEdit()
        partrecnum = 1
        Row = 1
        Run(f, "AddPartToInv")
        f.Close()
        Assert.Equal("P100", Trim(ivlist0(1).partnum0))
        ' The program plays posdone.wav from the current folder on a worker thread, where an error
        ' (a missing or bad file) ends it; the test host ignores errors there, so load it here.
        Dim sound As New Media.SoundPlayer("posdone.wav")
        sound.Load()
    End Sub

End Class
