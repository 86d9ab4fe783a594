' Customer screens (custForm, custInputForm, contactform, Stickerform): a customer added, found,
' deleted and undeleted, a contact edited and saved, and stickers queued for the chosen customers.
Public Class CustomerTests

    ''' <summary>A fresh data folder, the customer globals at their start values, book A in the
    ''' setup's book list and new screens.</summary>
    Private Shared Function Start() As Global.Invoice.My.MyProject.MyForms
        TestEnv.Fresh()
        ' These globals are shared between tests, so the list type, the last deleted number and
        ' the sticker queue start empty each time.
        custlisttype = 0 : custdelnum = 0 : stickercount = 0
        CompSetup0.ivprelist0 = "A"
        Return Global.Invoice.My.MyProject.Forms
    End Function

    ''' <summary>Saves a customer as custInputForm's OK does (text fields end in a space).</summary>
    Private Shared Sub PutCustomer(rec As Integer, name As String, post As String)
        custrec0 = New cust
        ClearcustRecord()
        custrec0.custnum0 = Format(rec, "00000")
        custrec0.name0 = name
        custrec0.post0 = post & " "
        custrec0.add2Tag0 = "0"
        custrec0.deActive0 = "0"
        custrec0.locktag0 = "0"
        saveone("Anamedata.bw3", 0, rec, 10, custln)
    End Sub

    Private Shared Function NameInFile(rec As Integer) As String
        ' Loading leaves the whole record in custrec0, so callers go on to check post0, contact0
        ' or locktag0 after this call.
        loadone("Anamedata.bw3", 0, rec, 10, custln)
        Return Trim(custrec0.name0)
    End Function

    Private Shared Function ListedNames() As String()
        ' custtemparay0 counts from 1 to custtempendi, the rows custForm currently lists.
        Return Enumerable.Range(1, custtempendi).Select(Function(i) Trim(custtemparay0(i).name0)).ToArray()
    End Function

    ''' <summary>Highlights the rows of these customers in custForm's list, as clicks would.</summary>
    Private Shared Sub SelectCustomers(f As custForm, ParamArray recs() As Integer)
        ' Row i-1 of the list shows custtemparay0(i). Each matching row is selected and focused,
        ' so when several match, the last one ends up focused.
        f.custlist.SelectedIndices.Clear()
        For i = 1 To custtempendi
            If recs.Contains(CInt(Val(custtemparay0(i).custnum0))) Then
                f.custlist.Items(i - 1).Selected = True
                f.custlist.Items(i - 1).Focused = True
            End If
        Next
    End Sub

    <Fact>
    Public Sub AddedCustomerIsSavedAndListed()
        Dim fs = Start()
        PutCustomer(1, "Cash Sales", "")
        fs.custForm.Show()
        ' The actions are queued before the click that opens the input form, and they run once it
        ' is shown.
        WhenShown(fs.custInputForm, Sub()
                                        fs.custInputForm.namebox.Text = "newman"
                                        fs.custInputForm.Pcodebox1.Text = "3000"
                                        fs.custInputForm.okbut.PerformClick()
                                    End Sub)
        fs.custForm.addbut.PerformClick()

        Assert.False(fs.custInputForm.Visible)
        ' The name was typed as "newman" and is read back as "Newman", so the form capitalises it
        ' before saving, in new slot 2 after Cash Sales.
        Assert.Equal("Newman", NameInFile(2))
        Assert.Equal("3000", Trim(custrec0.post0))
        Assert.Contains("Newman", ListedNames())
        Assert.Equal(custtempendi, fs.custForm.custlist.VirtualListSize)
    End Sub

    <Fact>
    Public Sub FindByNameKeepsOnlyMatches()
        Dim fs = Start()
        PutCustomer(1, "Cash Sales", "")
        PutCustomer(2, "Smith", "3000")
        PutCustomer(3, "Jones", "3001")
        PutCustomer(4, "Smithers", "3002")
        fs.custForm.Show()
        ' Cash Sales counts among the four listed.
        Assert.Equal(4, custtempendi)

        fs.custForm.findBut.PerformClick()
        fs.custForm.NameCk.Checked = True
        ' Lower-case "smith" finds both "Smith" and "Smithers", so the name search ignores case
        ' and matches on the start of the name. The list order is not checked, so the names are
        ' sorted before comparing.
        fs.custForm.findTextBox.Text = "smith"
        fs.custForm.findOkBut.PerformClick()

        Assert.Equal({"Smith", "Smithers"}, ListedNames().OrderBy(Function(n) n).ToArray())
    End Sub

    <Fact>
    Public Sub DeleteThenUndeleteBringsCustomerBack()
        Dim fs = Start()
        PutCustomer(1, "Cash Sales", "")
        PutCustomer(2, "Smith", "3000")
        PutCustomer(3, "Jones", "3001")
        fs.custForm.Show()
        ' OK answers the delete confirmation.
        TestEnv.Answer = DialogResult.OK
        SelectCustomers(fs.custForm, 3)

        fs.custForm.deletebut.PerformClick()
        ' A deleted customer's name reads back blank, yet undelete restores the name and the
        ' postcode, so the remaining data stays in the slot.
        Assert.Equal("", NameInFile(3))
        Assert.DoesNotContain("Jones", ListedNames())

        fs.custForm.undeletebut.PerformClick()
        Assert.Equal("Jones", NameInFile(3))
        Assert.Equal("3001", Trim(custrec0.post0))
        Assert.Contains("Jones", ListedNames())
    End Sub

    <Fact>
    Public Sub UndeleteRefusedWhenTheSlotWasRefilled()
        Dim fs = Start()
        PutCustomer(1, "Cash Sales", "")
        PutCustomer(2, "Smith", "3000")
        PutCustomer(3, "Jones", "3001")
        fs.custForm.Show()
        TestEnv.Answer = DialogResult.OK
        SelectCustomers(fs.custForm, 3)
        fs.custForm.deletebut.PerformClick()
        ' Slot 3 is written again after the delete, so undelete must leave "Newer" in place, reset
        ' custdelnum to 0 and report that it cannot undelete.
        PutCustomer(3, "Newer", "3005")

        fs.custForm.undeletebut.PerformClick()

        Assert.Equal("Newer", NameInFile(3))
        Assert.Equal(0, custdelnum)
        Assert.Contains(TestEnv.Messages, Function(m) m.Contains("CAN NOT UNDELETE"))
    End Sub

    <Fact>
    Public Sub ContactEditedAndSavedReadsBack()
        Dim fs = Start()
        PutCustomer(1, "Cash Sales", "")
        PutCustomer(2, "Smith", "3000")
        fs.custForm.Show()
        SelectCustomers(fs.custForm, 2)
        WhenShown(fs.custInputForm, Sub()
                                        WhenShown(fs.contactform, Sub()
                                                                      fs.contactform.positionBox.Text = "Buyer"
                                                                      fs.contactform.Contactbox.Text = "Jane Doe"
                                                                      fs.contactform.phbox.Text = "5551234"
                                                                      fs.contactform.exitbut.PerformClick()
                                                                  End Sub)
                                        ' The contact form's own handler is queued first. The
                                        ' contacts click then opens it from inside the input
                                        ' form's handler.
                                        fs.custInputForm.contactsBut.PerformClick()
                                        ' Mono leaves the form disabled after the nested dialog, so OK's
                                        ' handler is run as its click would run it.
                                        Dim ok = GetType(custInputForm).GetMethod("okbut_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                        ok.Invoke(fs.custInputForm, New Object() {fs.custInputForm.okbut, EventArgs.Empty})
                                    End Sub)
        fs.custForm.changebut.PerformClick()

        Assert.Equal("Smith", NameInFile(2))
        Assert.Equal("Jane Doe", Trim(custrec0.contact0))
        ' A fresh array of five contact lines (indexes 0 to 4) for loadone to fill from record 2
        ' of the contacts file.
        contactaray0.cLine0 = New contactline(4) {}
        loadone("ANamecont.bw1", 0, 2, 13, 750)
        Assert.Equal("Jane Doe", Trim(contactaray0.cLine0(0).contactname0))
        Assert.Equal("Buyer", Trim(contactaray0.cLine0(0).cposition0))
        Assert.Equal("5551234", Trim(contactaray0.cLine0(0).cph0))
    End Sub

    <Fact>
    Public Sub CancelledChangeKeepsTheRecordAndFreesIt()
        Dim fs = Start()
        PutCustomer(1, "Cash Sales", "")
        PutCustomer(2, "Smith", "3000")
        fs.custForm.Show()
        SelectCustomers(fs.custForm, 2)
        WhenShown(fs.custInputForm, Sub()
                                        fs.custInputForm.namebox.Text = "Changed"
                                        fs.custInputForm.exitbut.PerformClick()
                                    End Sub)
        fs.custForm.changebut.PerformClick()

        Assert.False(fs.custInputForm.Visible)
        Assert.Equal("Smith", NameInFile(2))
        ' Leaving the form without saving keeps the old name and clears the record's lock, so the
        ' customer is not left locked.
        Assert.Equal("0", custrec0.locktag0)
    End Sub

    <Fact>
    Public Sub EmailWithTheNameClearedAndAnsweredNoKeepsEditingAndSendsNothing()
        Dim fs = Start()
        pinSetup0.useOutlook0 = "1"
        PutCustomer(1, "Cash Sales", "")
        PutCustomer(2, "Smith", "3000")
        fs.custForm.Show()
        SelectCustomers(fs.custForm, 2)
        Dim stillOpen = False
        WhenShown(fs.custInputForm, Sub()
                                        fs.custInputForm.namebox.Text = ""
                                        ' No answers the question raised by emailing with a blank
                                        ' name, and the form must still be open. Yes then answers
                                        ' the question raised on exit.
                                        TestEnv.Answer = DialogResult.No
                                        fs.custInputForm.Emailbut.PerformClick()
                                        stillOpen = fs.custInputForm.Visible
                                        TestEnv.Answer = DialogResult.Yes
                                        fs.custInputForm.exitbut.PerformClick()
                                    End Sub)
        fs.custForm.changebut.PerformClick()

        Assert.True(stillOpen)
        ' The Outlook stub writes every item that is sent, saved or shown to Outlook/messageN.eml,
        ' so no message1.eml means no mail item was ever written out.
        Assert.False(File.Exists(DataDir & "Outlook/message1.eml"))
        Assert.Equal("Smith", NameInFile(2))
    End Sub

    <Fact>
    Public Sub StickersQueuedForCustomersWithPostcodes()
        Dim fs = Start()
        PutCustomer(1, "Cash Sales", "")
        PutCustomer(2, "Smith", "3000")
        PutCustomer(3, "Jones", "3001")
        PutCustomer(4, "Brown", "")
        fs.custForm.Show()
        SelectCustomers(fs.custForm, 2, 3, 4)

        ' The handler is called directly, with the customers highlighted in custForm as the
        ' source.
        fs.Stickerform.AddToPrintBut_Click(Nothing, Nothing)

        ' Brown has no postcode, so only Smith and Jones are queued, and the one left out is
        ' reported.
        Assert.Equal(2, stickercount)
        Assert.Equal({"Jones", "Smith"}, {Trim(Sticker0(1).name0), Trim(Sticker0(2).name0)}.OrderBy(Function(n) n).ToArray())
        Assert.Equal({"3000", "3001"}, {Trim(Sticker0(1).post0), Trim(Sticker0(2).post0)}.OrderBy(Function(n) n).ToArray())
        Assert.Contains(TestEnv.Messages, Function(m) m.StartsWith("1 Contacts did not get added"))
    End Sub

    <Fact>
    Public Sub MemoMailSendAppendsAMemoAndExitSavesNone()
        Dim fs = Start()
        memoPath = NetPath
        PutCustomer(1, "Cash Sales", "")
        PutCustomer(2, "Smith", "3000")
        fs.custForm.Show()
        SelectCustomers(fs.custForm, 2)
        Dim memo = Sub(text As String, but As Button)
                       WhenShown(fs.MemoNewForm, Sub()
                                                     fs.MemoNewForm.memoBox.Text &= text
                                                     but.PerformClick()
                                                 End Sub)
                       fs.custForm.memoMBut.PerformClick()
                   End Sub
        Dim memos = DataDir & "MemoMail.fil"

        memo("Call back", fs.MemoNewForm.sendBut)
        ' Each send appends one fixed-length record of memoLn characters, and exiting without
        ' sending appends nothing, giving exactly two records.
        Assert.Equal(memoLn, File.ReadAllText(memos).Length)
        memo("Quote sent", fs.MemoNewForm.sendBut)
        memo("Not sent", fs.MemoNewForm.exitBut)

        Dim all = File.ReadAllText(memos)
        Assert.Equal(2 * memoLn, all.Length)
        For Each r In {0, memoLn}
            ' In each record, offset 24 holds the account number padded to five characters. The
            ' customer's name and the memo text follow from offset 29.
            Assert.Equal("2    ", all.Substring(r + 24, 5))
            Assert.Contains("Smith", all.Substring(r + 29, 1000))
        Next
        Assert.Contains("Call back", all.Substring(29, 1000))
        Assert.Contains("Quote sent", all.Substring(memoLn + 29, 1000))
        Assert.DoesNotContain("Not sent", all)
    End Sub

    <Fact>
    Public Sub DocumentsOpenedPutEachCustomersOwnNameInTheRecentList()
        Dim fs = Start()
        PutCustomer(1, "Cash Sales", "")
        PutCustomer(2, "Smith", "3000")
        PutCustomer(3, "Jones", "3001")
        fs.custForm.Show()
        ' Smith is opened first, then Jones. The recent list puts the latest on top, so Jones is
        ' item 0.
        For Each rec In {2, 3}
            SelectCustomers(fs.custForm, rec)
            WhenShown(fs.docmanform, Sub() fs.docmanform.exitbut.PerformClick())
            ' Mono leaves the customer screen disabled after the dialog hides itself, so the
            ' button's handler is run as its click would run it.
            Run(fs.custForm, "DocBut_Click", fs.custForm.DocBut)
        Next

        Assert.StartsWith("00003 - Jones", CStr(fs.custForm.recentList.Items(0)))
        Assert.StartsWith("00002 - Smith", CStr(fs.custForm.recentList.Items(1)))
    End Sub

    <Fact>
    Public Sub SaveUserWithNoSalespersonChosenKeepsTheDefaultUser()
        Dim fs = Start()
        PutCustomer(1, "Cash Sales", "")
        pinSetup0.user0 = "03"
        ' User "03" is saved to the setup file first. With no salesperson chosen, saving must
        ' leave that value, read back below into a new PinSetup so it comes from the file.
        saveone("pinSetup1.fil", 0, 1, 26, pinsetupln)
        fs.custForm.Show()
        fs.custForm.salesCombo.SelectedIndex = -1

        Run(fs.custForm, "saveuserBut_Click", fs.custForm.saveuserBut)

        pinSetup0 = New PinSetup
        loadone("pinSetup1.fil", 0, 1, 26, pinsetupln)
        Assert.Equal("03", pinSetup0.user0)
    End Sub

    <Fact>
    Public Sub SubFindKeepsTheFirstCustomerOfTheList()
        Dim fs = Start()
        PutCustomer(1, "Cash Sales", "")
        PutCustomer(2, "Jones", "3001")
        PutCustomer(3, "Brown", "3002")
        fs.custForm.Show()
        fs.custForm.findBut.PerformClick()
        fs.custForm.NameCk.Checked = True
        ' "o" finds Jones and Brown in list order. The sub-find then searches only those two for
        ' "jones".
        fs.custForm.findTextBox.Text = "o"
        fs.custForm.findOkBut.PerformClick()
        Assert.Equal({"Jones", "Brown"}, ListedNames())

        fs.custForm.findBut.PerformClick()
        fs.custForm.findTextBox.Text = "jones"
        fs.custForm.SubFindBut.PerformClick()

        Assert.Equal({"Jones"}, ListedNames())
    End Sub

    <Fact>
    Public Sub AllAccountsTickedWhileTheTotalsLoadRedoesThem()
        Dim fs = Start()
        PutCustomer(1, "Cash Sales", "")
        PutCustomer(2, "Smith", "3000")
        ' Due totals are shown for the list type that loads them in the background, so Selectbut
        ' starts the worker.
        CompSetup0.ShowDueTotals0 = "1" : custlisttype = 1
        fs.custForm.Show()
        SelectCustomers(fs.custForm, 2)
        Run(fs.custForm, "Selectbut_Click", fs.custForm.Selectbut)

        ' The worker hands its totals to this thread, which has not yet taken them, so they are
        ' still loading when the box is ticked.
        fs.custForm.allactCk.Checked = Not fs.custForm.allactCk.Checked
        While fs.custForm.BackgroundWorker2.IsBusy : Application.DoEvents() : End While

        Assert.Equal(Format(0D, "c") & " ", fs.custForm.TotBox.Text)
    End Sub

End Class
