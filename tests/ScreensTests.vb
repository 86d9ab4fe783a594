' Every screen of the program opens under Mono without an exception, created as the program creates
' it (the main form without its Load, which runs the licence check).
Public Class ScreensTests

    <Theory>
    <InlineData("InvTopForm")> <InlineData("Payform")> <InlineData("custForm")> <InlineData("custInputForm")>
    <InlineData("contactform")> <InlineData("Stickerform")> <InlineData("listForm")> <InlineData("partInputForm")>
    <InlineData("catsuppform")> <InlineData("salesForm")> <InlineData("viewform")> <InlineData("ageForm")>
    <InlineData("jobForm")> <InlineData("SerDueForm")> <InlineData("penform")> <InlineData("EmailForm")>
    <InlineData("utilform")> <InlineData("comForm")> <InlineData("PasswordForm")> <InlineData("docmanform")>
    <InlineData("MemoNewForm")> <InlineData("HotKeyEditForm")> <InlineData("invform")>
    Public Sub ScreenOpens(name As String)
        TestEnv.Started()
        ' Any message box the screen raises while opening is answered No.
        TestEnv.Answer = DialogResult.No
        ' Built by reflection from the type name in invform's assembly, as a new instance and not
        ' the project's default form.
        Dim f = CType(Activator.CreateInstance(GetType(invform).Assembly.GetType("Invoice." & name)), Form)
        ' invform is only created and disposed, so its Load and the licence check never run.
        If name = "invform" Then f.Dispose() : Return
        ' Globals the screen reads on opening are set first.
        CallerState(name)
        f.Show()
        Application.DoEvents()
        Assert.True(f.Visible)
        f.Close()
    End Sub

    ''' <summary>What the program has loaded or set by the time it opens these screens.</summary>
    Private Shared Sub CallerState(name As String)
        Select Case name
            ' An empty invoice A1 is saved and loaded; Payform gets that top as the single entry
            ' of ivpayaray0, with Paycount 1.
            Case "InvTopForm", "Payform"
                Pre = "A" : InvNumber = 1
                cleanInvTop(IvTopRec0)
                For i = 1 To 80
                    cleanInvline(ivlist0(i))
                Next
                saveInvoice(Pre, InvNumber)
                loadInvoice(Pre, InvNumber)
                ReDim ivpayaray0(1)
                ivpayaray0(0) = IvTopRec0
                Paycount = 1
            Case "contactform"
                contactaray0.cLine0 = New contactline(4) {}
            Case "Stickerform"
                ReDim custtemparay0(1)
                custlistindex = 0
            Case "partInputForm"
                clearpart(partrec0)
            Case "PasswordForm"
                ' A password level of 11 and a PIN are set before the password screen opens.
                password = 11
                pinSetup0.pinInvoice0 = "1234"
            Case "EmailForm"
                ' Fifty blank users are written to UserName6.fil and loaded back, so the mail
                ' screen has a user list to read.
                For i = 1 To 50
                    User0(i).userNum0 = Format(i, "00") : User0(i).username0 = "" : User0(i).userEmail0 = ""
                    saveNoPath(memoPath & "UserName6.fil", 0, i, 4, Userln)
                Next
                LOADFile(memoPath & "UserName6.fil", 0, 4, Userln)
            Case "ageForm"
                ' After Fresh, custendi is 0, so age0 gets a single slot.
                ReDim age0(custendi)
            Case "viewform"
                viewtype = 8 : doctype = 8
                ReDim invtotaray0(1)
                invTotArayEndi = 0
        End Select
    End Sub

End Class
