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
        TestEnv.Fresh()
        TestEnv.Answer = DialogResult.No
        Dim f = CType(Activator.CreateInstance(GetType(invform).Assembly.GetType("Invoice." & name)), Form)
        If name = "invform" Then f.Dispose() : Return
        f.Show()
        Application.DoEvents()
        Assert.True(f.Visible)
        f.Close()
    End Sub

End Class
