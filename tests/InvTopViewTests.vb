Public Class InvTopViewTests

    ' Opens the entry screen on a new invoice (it goes straight into editing), types one part line
    ' into row 1 box by box as a user tabs through it, and moves on to row 2, which re-totals.
    <Fact>
    Public Sub TypedPartLineShowsInTheTotals()
        TestEnv.Fresh()
        Pre = "A"
        InvNumber = 1
        IvTopRec0.Stat0 = "N"
        IvTopRec0.Actnum0 = "1"
        For i = 1 To 80
            cleanInvline(ivlist0(i))
        Next
        saveInvoice(Pre, InvNumber)
        loadInvoice(Pre, InvNumber)
        newinvtag = 1

        Dim f As New InvTopForm()
        f.Show()
        Pump()
        Dim grid = f.invBotPanel.Controls.OfType(Of TextBox)().ToList()
        Assert.Equal(400, grid.Count)
        Assert.Equal(80, grid.Select(Function(b) CStr(b.Tag)).Distinct().Count())

        Type(f.TextBox1, "BOLT")
        Type(f.TextBox81, "10")
        Type(f.TextBox161, "10")
        Type(f.TextBox241, Nothing)
        Type(f.TextBox321, "2")
        Type(f.TextBox2, Nothing)

        Assert.Equal(Format(22D, "c"), f.InvTotLabel.Text)
        Assert.Equal(Format(2D, "c"), f.TaxTotLabel.Text)
        Assert.Equal(Format(20D, "c"), f.ExTaxTotLabel.Text)
        Assert.Equal(Format(20D, "c"), f.partscostLabel.Text)
        Assert.Equal(Format(22D, "c"), f.OStandingLabel.Text)
        f.Close()
    End Sub

    ' Focus goes to the box (its Enter runs, and the Leave of the box before it), then the text is
    ' typed; Nothing keeps what the box shows.
    Private Sub Type(box As TextBox, text As String)
        box.Select()
        Pump()
        If text IsNot Nothing Then box.Text = text
    End Sub

    Private Sub Pump()
        For i = 1 To 5
            Application.DoEvents()
        Next
    End Sub

End Class
