' Sets up an invoice form whose first paint runs a one-time startup, which can ask for a PIN and
' then loads customer records. Each time the form is shown, it refreshes the date, tax year,
' working arrays, prefix and last invoice number. A background worker sends the UI finishing steps
' to the UI thread and then sets invformloaded.
Partial Public Class invform
    Inherits System.Windows.Forms.Form

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Dim worker As System.ComponentModel.BackgroundWorker = CType(sender, System.ComponentModel.BackgroundWorker)
        ' Invoke blocks until FinishLoadUI has run, so the flag is set only afterwards.
        Me.Invoke(New System.Windows.Forms.MethodInvoker(AddressOf FinishLoadUI))
        invformloaded = 1
    End Sub

    Private Sub FinishLoadUI()
        InvTopForm.Activate()
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    Private Sub invform_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Hiding the form also raises this event, so the reload is skipped then.
        If Me.Visible = False Then Exit Sub
        botdatepan.Text = Format(Now, "Long Date")
        loaddate()
        TaxYearSet()
        ' ReDim without Preserve clears each array to two elements.
        ReDim current(1)
        ReDim Due(1)
        ReDim overDue(1)
        Pre = Trim(CompSetup0.ivprefix0)
        loadone(Pre + "invtop.iv3", InvEndi, 1, 0, IvTopLn)
        loadedLabel.Text = "Last Invoice   " & Pre & InvEndi.ToString & "  "
        PreBox.Text = Pre
        ' Setting and clearing TopMost raises the form without pinning it on top.
        Me.TopMost = True
        Me.TopMost = False
        keyrept = 0
    End Sub

    Private Sub invform_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' loadtest limits this block to the first paint only.
        If loadtest = 0 Then
            loadtest = 1
            If Val(Trim(pinSetup0.pinInvoice0)) <> 0 Then
                PasswordForm.Label2.Text = "Bizz Wizz Invoice Pin"
                password = 11
                PasswordForm.ShowDialog()
                ' End stops the whole application if the dialog leaves password at 0.
                If password = 0 Then End
            End If
            Application.DoEvents()
            Loadcust("Anamedata.bw3", custendi, custln)
            custrecnum = 1
            Me.Activate()
            Me.BringToFront()
        End If
    End Sub

End Class
