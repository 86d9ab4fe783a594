' What starts the program: the main menu's last invoice, the PIN screen, the invoice
' setup file and sending an e-mail through SMTP. The main form is used without its Load, which
' runs the licence check.
Public Class MainFormTests

    ''' <summary>Presses a button as a click would, through the handlers its Handles joins.</summary>
    Private Shared Sub ClickOn(b As Control)
        ' Calls the control's protected OnClick through reflection, which raises Click the way a
        ' real click does, so every handler joined by Handles runs; it works on any Control, not
        ' only on buttons.
        b.GetType().GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(b, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>Invoices 1 to count of book A, each with its customer name.</summary>
    Private Shared Sub MakeBook(count As Integer)
        ' Clears all 80 line slots of both line arrays, so each saved invoice carries empty lines
        ' and nothing left from an earlier test.
        For i As Integer = 1 To 80
            ivlist0(i) = New InvLine
            IvListOrig0(i) = New InvLine
        Next
        For n As Integer = 1 To count
            ' A new InvTop on each pass keeps fields from the previous invoice out of the next
            ' one; with count 0 the loop never runs, so the book stays empty.
            IvTopRec0 = New InvTop
            IvTopRec0.IPre0 = "A"
            IvTopRec0.recordnum0 = n.ToString
            IvTopRec0.name0 = "Customer " & n
            IvTopRec0.Stat0 = "N"
            saveInvoice("A", n)
        Next
        ' Leaves a blank current invoice, book A selected and InvNumber at 0, so any later
        ' non-zero InvNumber must come from the button under test.
        IvTopRec0 = New InvTop
        Pre = "A"
        InvNumber = 0
        invformloaded = 1
    End Sub

    <Fact>
    Public Sub LastInvoiceInBookOpensInvTopFormOnIt()
        TestEnv.Fresh()
        MakeBook(3)
        Dim main As invform = Global.Invoice.My.MyProject.Forms.invform
        Dim top As InvTopForm = Global.Invoice.My.MyProject.Forms.InvTopForm
        ' With invoices 1 to 3 saved, the last one is 3, so InvNumber becomes 3 and IvTopRec0
        ' holds that invoice's record.
        ClickOn(main.Button1)
        ' Lets the message loop run so that InvTopForm's Show takes effect before Visible and the
        ' name box are checked.
        Application.DoEvents()
        Assert.Equal(3, InvNumber)
        Assert.Equal("Customer 3", Trim(IvTopRec0.name0))
        Assert.True(top.Visible)
        Assert.Equal("Customer 3", Trim(top.namebox.Text))
        ' The default instance outlives this test, and the empty-book test asserts that it is not
        ' visible.
        top.Hide()
    End Sub

    <Fact>
    Public Sub LastInvoiceOfAnEmptyBookOpensNothing()
        TestEnv.Fresh()
        MakeBook(0)
        Dim top As InvTopForm = Global.Invoice.My.MyProject.Forms.InvTopForm
        ClickOn(Global.Invoice.My.MyProject.Forms.invform.Button1)
        ' With no invoice saved, InvNumber stays at the 0 that MakeBook left.
        Assert.Equal(0, InvNumber)
        Assert.False(top.Visible)
    End Sub

    <Fact>
    Public Sub WrongPinRefusesAndRightPinPasses()
        TestEnv.Fresh()
        pinSetup0.pinInvoice0 = "4321"
        pinUnlocked = 0
        Dim f As New PasswordForm()
        ' Which PIN the form checks follows password: 11 is matched here against pinInvoice0.
        password = 11
        f.Show()
        Application.DoEvents()
        f.PasswordBox.Text = "1111"
        f.OK_Button.PerformClick()
        ' A wrong PIN refuses by resetting password to 0 and hiding the form.
        Assert.Equal(0, password)
        Assert.False(f.Visible)

        password = 11
        f.Show()
        Application.DoEvents()
        f.PasswordBox.Text = "4321"
        f.OK_Button.PerformClick()
        ' The right PIN leaves password at 11, so the caller goes on to the feature.
        Assert.Equal(11, password)
        f.Close()
    End Sub

    <Fact>
    Public Sub InvoiceChangePinKeptUnlockedStillAsksAnotherFeaturesPin()
        TestEnv.Fresh()
        pinSetup0.pinChangeIv0 = "1234"
        pinSetup0.pinInvoice0 = "4321"
        pinUnlocked = 0
        Dim f As New PasswordForm()
        password = 12
        f.Show()
        Application.DoEvents()
        ' With unlockck ticked, the correct change-invoice PIN for password 12 sets pinUnlocked to
        ' 1.
        f.unlockck.Checked = True
        f.PasswordBox.Text = "1234"
        f.OK_Button.PerformClick()
        Assert.Equal(1, pinUnlocked)

        password = 11
        f.Show()
        Application.DoEvents()

        ' The form must still be shown for feature 11, because the unlock from the change-invoice
        ' PIN does not carry over to the invoice PIN.
        Assert.True(f.Visible)
        f.PasswordBox.Text = "1111"
        f.OK_Button.PerformClick()
        Assert.Equal(0, password)
        f.Close()
    End Sub

    <Fact>
    Public Sub InvoiceSetupIsSavedToTheComputersFileAndReadBack()
        TestEnv.Fresh()
        Dim f As New invform()
        f.noteBox1.Text = "Thank you for your business"
        f.TotInvBox.Text = "500"
        ' savesetups writes the setup screen's fields to InvSetup1.fil in DataDir.
        f.savesetups()
        Assert.True(File.Exists(DataDir & "InvSetup1.fil"))

        ' Emptying CompSetup0 and the note box means loadsetups can only get the values back by
        ' reading the file.
        CompSetup0 = New CompSetup
        f.noteBox1.Text = ""
        f.loadsetups()
        Assert.Equal("Thank you for your business", f.noteBox1.Text)
        ' The invoices-per-book box is stored in AllSetup0.InvPerBook0, not in the invoice setup
        ' record.
        Assert.Equal("500", Trim(AllSetup0.InvPerBook0))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub SetupScreenLoadedWhileAllSetupIsHeldKeepsItsSettings()
        TestEnv.Fresh()
        Dim f As New invform()
        f.TotInvBox.Text = "500"
        f.savesetups()
        ' Another user holds AllSetup.fil while the screen loads and lets it go before the save-back.
        AllSetup0 = New AllSetup
        ' FileShare.None makes the program's own open of AllSetup.fil fail while this stream is
        ' alive.
        Dim held As New FileStream(DataDir & "AllSetup.fil", FileMode.Open, FileAccess.ReadWrite, FileShare.None)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               ' The timer ticks through the message loop, so it releases the file
                               ' only after the program has shown its "could not be opened"
                               ' message and is waiting inside loadsetups.
                               If TestEnv.Messages.Any(Function(m) m.Contains("could not be opened")) Then t.Stop() : held.Dispose()
                           End Sub
        t.Start()
        f.loadsetups()
        t.Stop()
        held.Dispose()
        f.Dispose()

        ' Rereading the file from disk shows whether the save-back after the failed read kept the
        ' stored 500 or overwrote it with blanks.
        loadone("AllSetup.fil", 0, 1, 6, SUln)
        Assert.Equal("500", Trim(AllSetup0.InvPerBook0))
    End Sub

    ''' <summary>Enough of an SMTP server to take one message: everything the client sends.</summary>
    Private Shared Function SmtpTake(listener As Net.Sockets.TcpListener) As String
        Dim got As New Text.StringBuilder
        Using c As Net.Sockets.TcpClient = listener.AcceptTcpClient()
            Dim s = c.GetStream()
            Dim r As New StreamReader(s)
            Dim w As New StreamWriter(s) With {.NewLine = vbCrLf, .AutoFlush = True}
            Dim inData As Boolean = False
            ' The client waits for a 220 greeting before it sends EHLO.
            w.WriteLine("220 localhost")
            Do
                Dim line = r.ReadLine()
                ' ReadLine returns Nothing once the client closes the connection.
                If line Is Nothing Then Exit Do
                got.AppendLine(line)
                If inData Then
                    ' Body lines get no reply; only a lone dot ends the message and is answered
                    ' with 250.
                    If line = "." Then inData = False : w.WriteLine("250 OK")
                ElseIf line.ToUpper().StartsWith("DATA") Then
                    inData = True
                    w.WriteLine("354 End data with <CR><LF>.<CR><LF>")
                ElseIf line.ToUpper().StartsWith("QUIT") Then
                    w.WriteLine("221 Bye")
                    Exit Do
                Else
                    ' Every other command, such as EHLO, MAIL FROM and RCPT TO, gets a bare 250,
                    ' so no extensions such as AUTH are ever offered.
                    w.WriteLine("250 OK")
                End If
            Loop
        End Using
        Return got.ToString()
    End Function

    <Fact>
    Public Sub EmailIsSentWithItsAttachmentThroughSmtp()
        TestEnv.Fresh()
        Dim listener As Net.Sockets.TcpListener = Nothing
        Dim port As Integer
        ' The setup record keeps the port in 3 characters.
        For port = 925 To 999
            Try
                ' Binds the first free loopback port from 925 to 999.
                listener = New Net.Sockets.TcpListener(Net.IPAddress.Loopback, port)
                listener.Start()
                Exit For
            Catch ex As Net.Sockets.SocketException
                listener = Nothing
            End Try
        Next
        Dim received As String = ""
        ' AcceptTcpClient blocks, so the server runs on a worker thread while this thread sends
        ' the mail.
        Dim server = Threading.Tasks.Task.Run(Sub() received = SmtpTake(listener))
        File.WriteAllText(DataDir & "quote.txt", "the quote")
        LOADHEAD()

        ' Host and port go into this computer's pin setup through EmailForm's own settings.
        Dim f As New EmailForm()
        f.HostnameTxt.Text = "127.0.0.1"
        f.FromTxt.Text = "shop@example.com"
        ' Invokes the private handler with the form as sender, just as its button would.
        f.GetType().GetMethod("SaveSettingsbut_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, New Object() {f, EventArgs.Empty})
        ' A user name: the no-user branch asks for Windows default credentials, which Mono lacks.
        ' The listener offers no AUTH, so none is sent.
        f.UserNameBox.Text = "shop"
        f.PassWordBox.Text = "secret"
        f.portBox.Text = port.ToString
        f.GetType().GetMethod("credok_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, New Object() {f, EventArgs.Empty})
        ' Reloads the pin setup from disk, so the host and port come from what the two handlers
        ' saved.
        pinSetup0 = New PinSetup
        loadone("pinSetup1.fil", 0, 1, 26, pinsetupln)

        redone = 0
        Dim result = f.SendSMTPEmail(Trim(pinSetup0.EmailSMTP0), "Here is the quote", "", f.FromTxt.Text, "customer@example.com", "", "Your quote", DataDir & "quote.txt")
        Dim until = Now.AddSeconds(30)
        ' The send may finish asynchronously, so mailSent is polled for up to 30 seconds while
        ' DoEvents lets completion callbacks on this thread run.
        Do While Not mailSent And Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        ' Lets the server thread finish writing the transcript before the assertions read it.
        server.Wait(5000)
        listener.Stop()
        f.Dispose()

        Assert.Equal(EmailForm.EmailModError.None, result)
        Assert.True(mailSent)
        Assert.Equal(0, redone)
        Assert.Contains("customer@example.com", received)
        Assert.Contains("Your quote", received)
        ' The attachment's file name appears in its MIME part header.
        Assert.Contains("quote.txt", received)
    End Sub

    <Fact>
    Public Sub TotalsTabOpenedTwiceListsEachSalespersonOnce()
        TestEnv.Fresh()
        Using main As New invform()
            ClickOn(main.totalBut)
            ClickOn(main.ExittotBut)
            ClickOn(main.totalBut)
            ' Opening the totals tab a second time must not append the salespeople again, so the
            ' list holds 50 entries rather than 100.
            Assert.Equal(50, main.salesCombo.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub TotalsMonthAboveTwelveFallsBackToThisMonth()
        TestEnv.Fresh()
        loaddate()
        Using main As New invform()
            ClickOn(main.totalBut)
            main.monBox.Text = "20"
            Run(main, "monBox_Leave", main.monBox)
            ' 20 is not a month, so the Leave handler puts back the current month as two digits,
            ' for example "03" in March.
            Assert.Equal(Format(Month(Now), "00"), main.monBox.Text)
        End Using
    End Sub

    <Fact>
    Public Sub InvoiceOpenedByNumberIsEmailedToItsAccountsContactThroughSmtp()
        ListsTests.TwoCustomersInvoiced()
        Dim listener As Net.Sockets.TcpListener = Nothing
        Dim port As Integer
        For port = 925 To 999
            Try
                listener = New Net.Sockets.TcpListener(Net.IPAddress.Loopback, port)
                listener.Start()
                Exit For
            Catch ex As Net.Sockets.SocketException
            End Try
        Next
        Dim received As String = ""
        Dim server = Threading.Tasks.Task.Run(Sub() received = SmtpTake(listener))
        Dim fs = Global.Invoice.My.MyProject.Forms
        Pre = "A"
        ' Answers the program's input prompt with invoice 2 of book A.
        TestEnv.InputReply = "A2"
        Run(fs.invform, "loadoldBut_Click", fs.invform.loadoldBut)
        ' When the utility form appears, the HTML e-mail button is pressed.
        WhenShown(fs.utilform, Sub() fs.utilform.EmHtmlBut.PerformClick())
        ' The SMTP host and port entered in the e-mail screen's settings, then Send.
        Dim m = fs.EmailForm
        WhenShown(m, Sub()
                         m.HostnameTxt.Text = "127.0.0.1"
                         m.FromTxt.Text = "shop@example.com"
                         m.SaveSettingsbut.PerformClick()
                         m.UserNameBox.Text = "shop"   ' Mono's SmtpClient takes no default credentials
                         m.portBox.Text = port.ToString
                         m.credOkBut.PerformClick()
                         m.SendMessageBut.PerformClick()
                         ' Registered only after Send, so if a failed send shows the e-mail form
                         ' again, Cancel closes it and the test does not hang.
                         WhenShown(m, Sub() m.Cancelbut.PerformClick())   ' shown again when the send fails
                     End Sub)

        ' This click starts the whole chain: utility form, then the e-mail screen, then the send.
        Run(fs.InvTopForm, "EmailBut_Click", fs.InvTopForm.EmailBut)

        Dim until = Now.AddSeconds(30)
        ' Waits for both the program's sent flag and the server's complete transcript, for at most
        ' 30 seconds.
        Do Until (mailSent And server.IsCompleted) Or Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        listener.Stop()
        Dim mail = received.Replace("=" & Environment.NewLine, "")   ' quoted-printable lines joined
        Assert.Contains("RCPT TO:<Jones@example.com>", mail)
        Assert.Contains("<strong>Tax Invoice</strong>", mail)
        ' In the quoted-printable body "=3D" encodes "=", so this matches the image referenced by
        ' content id white.jpg.
        Assert.Contains("src=3D""cid:white.jpg""", mail)
        Assert.Contains("filename=white.jpg", mail)
        fs.InvTopForm.Hide()
    End Sub

End Class
