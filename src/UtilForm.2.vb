''' <summary>
''' Collects one choice from the user and leaves it in shared variables (P, K, I, Rub, exportboxs)
''' for the code that showed the form. Each button handler writes its codes, hides the form and
''' hides its panels. Several panels (format, print, pick, input) share the window: Load docks them
''' all to fill, so whichever panel the caller made visible before showing the form is the one the
''' user sees. Mouse-enter handlers copy the hovered control's Tag into help boxes on other forms,
''' and the two checkboxes write their setting to the setup file at once.
''' </summary>
Public Class utilform

    Public Sub New()
        InitializeComponent()
        ' These three buttons are wired here, not with Handles, so adding a Handles clause as well
        ' would run the handler twice per click.
        AddHandler xmlBut.Click, AddressOf xmlBut_Click
        AddHandler BulkPDFBut.Click, AddressOf BulkPDFBut_Click
        AddHandler MakePdfBut.Click, AddressOf MakePdfBut_Click
    End Sub

    Private Sub utilform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The title is the current directory followed by "\ Invoices".
        Me.Text = CurDir() & "\ Invoices"
        ' And binds tighter than Or, so this reads (PickPanel And OPTpanel) Or PrintPanel. For
        ' example, PickPanel visible with OPTpanel hidden and PrintPanel hidden gives height 250.
        If PickPanel.Visible And OPTpanel.Visible = True Or PrintPanel.Visible Then
            Me.Height = 316
        Else : Me.Height = 250
        End If
        formatPanel.Top = 0
        formatPanel.Left = 0
        PrintPanel.Top = 0
        PrintPanel.Left = 0
        PickPanel.Top = 0
        PickPanel.Left = 0
        ' With every panel filling the client area, the panels stack in the same space and
        ' visibility alone decides what shows.
        formatPanel.Dock = DockStyle.Fill
        PrintPanel.Dock = DockStyle.Fill
        inputPanel.Dock = DockStyle.Fill
        PickPanel.Dock = DockStyle.Fill
        ' Each pair now shares one spot, so whichever button of the pair is visible appears there.
        BulkPDFBut.Location = defBut.Location
        MakePdfBut.Location = defConBut.Location
    End Sub

    Private Sub Printbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Printbut.Click
        ' The print-panel handlers differ only in the codes they store. Here P is 0 with K 1, the
        ' next two use K 2 and 3, view uses K 4 and condBut uses K 5.
        P = 0 : K = 1 : Me.Hide() : formatPanel.Visible = False : PrintPanel.Visible = False
    End Sub

    Private Sub Printtobut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Printtobut.Click
        P = 0 : K = 2 : Me.Hide() : formatPanel.Visible = False : PrintPanel.Visible = False
    End Sub

    Private Sub Exportbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Exportbut.Click
        P = 0 : K = 3 : Me.Hide() : formatPanel.Visible = False : PrintPanel.Visible = False
    End Sub

    Private Sub PExitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PExitbut.Click
        ' Exiting the print panel sets only K to 0 and leaves P as it was.
        K = 0 : Me.Hide() : formatPanel.Visible = False : PrintPanel.Visible = False
    End Sub

    Private Sub fExitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fExitbut.Click
        I = 0 : Me.Hide() : formatPanel.Visible = False : PrintPanel.Visible = False
    End Sub

    Private Sub pdfbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pdfbut.Click
        I = 1 : Me.Hide() : formatPanel.Visible = False : PrintPanel.Visible = False
    End Sub

    Private Sub Htmlbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Htmlbut.Click
        I = 2 : Me.Hide() : formatPanel.Visible = False : PrintPanel.Visible = False
    End Sub

    Private Sub DocBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocBut.Click
        I = 3 : Me.Hide() : formatPanel.Visible = False : PrintPanel.Visible = False
    End Sub

    Private Sub Jpegbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Jpegbut.Click
        I = 4 : Me.Hide() : formatPanel.Visible = False : PrintPanel.Visible = False
    End Sub

    Private Sub EXCELbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EXCELbut.Click
        I = 5 : Me.Hide() : formatPanel.Visible = False : PrintPanel.Visible = False
    End Sub

    Private Sub PExitbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PExitbut.MouseEnter, Exportbut.MouseEnter, formatPanel.MouseEnter, Jpegbut.MouseEnter, pdfbut.MouseEnter, fExitbut.MouseEnter, Printtobut.MouseEnter, PrintPanel.MouseEnter, Printbut.MouseEnter, condPrintbut.MouseEnter, DocBut.MouseEnter, Htmlbut.MouseEnter, EXCELbut.MouseEnter, viewbut.MouseEnter, condBut.MouseEnter, delivBut.MouseEnter, BackexportBut.MouseEnter
        ' Tag is read late-bound from whichever control raised the event, so every control in this
        ' list shows its own help text.
        listForm.helpbox.Text = sender.tag
        InvTopForm.helpbox.Text = sender.tag
        custForm.helpbox.Text = sender.tag
    End Sub

    Private Sub condPrintbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles condPrintbut.Click
        ' This stores the same codes as delivBut, so the caller cannot tell the two apart.
        P = 1 : K = 1 : Me.Hide() : formatPanel.Visible = False : PrintPanel.Visible = False
    End Sub

    Private Sub utilform_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.Escape Then
            If formatPanel.Visible = True Then fExitbut_Click(Nothing, Nothing)
            If PrintPanel.Visible = True Then PExitbut_Click(Nothing, Nothing)
            If inputPanel.Visible = True Then canBut_Click(Nothing, Nothing)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.F1 Then
            ' F1 opens the help page for this form.
            e.SuppressKeyPress = True : loadhelp("CredPrint.HTM")
        End If
    End Sub

    Private Sub viewbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles viewbut.Click
        ' Viewing also sets exportboxs to 1, as PViewBut does.
        P = 0 : K = 4 : Me.Hide() : formatPanel.Visible = False : PrintPanel.Visible = False : exportboxs = 1
    End Sub

    Private Sub canBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles canBut.Click
        ' Cancelling leaves Rub empty, which is how the caller can tell it apart from OK.
        Rub = "" : TextBox.Text = "" : inputPanel.Visible = False : Me.Hide()
    End Sub

    Private Sub TextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox.KeyDown
        If e.KeyData = Keys.Enter Then
            ' Enter submits the text exactly as the OK button does.
            okBut_Click(sender, e)
            e.SuppressKeyPress = True
        End If
        ' This only applies when dialogkeytag is 1. The trigger is keypad plus (107), Shift with
        ' key 187, or a plain C, and the key press is suppressed so the character is not typed.
        ' The entry has the default tax added: 100 with a default of 15 gives 100 + 15 = 115,
        ' formatted with CF.
        If dialogkeytag = 1 AndAlso (e.KeyValue = 107 Or e.Shift And e.KeyValue = 187 Or e.KeyData = Keys.C) Then
            cost = Val(TextBox.Text) : TaxPer = Val(Trim(AllSetup0.taxdefault0))
            cost = cost + (cost * (TaxPer / 100))
            TextBox.Text = Format(cost, CF) : e.SuppressKeyPress = True : Exit Sub
        End If
    End Sub

    Private Sub okBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okBut.Click
        ' Rub holds the trimmed entry.
        Rub = Trim(TextBox.Text) : Dim determine As String = ""
        ' When the prompt mentions BOOK in any case, only characters found in the A-Z and 0-9 list
        ' are kept. For example, "AB-12 #3" becomes "AB123". The loop counter is the shared I, so
        ' this overwrites I.
        If InStr(UCase(InputLabel.Text), "BOOK") > 0 Then
            For I = 1 To Len(Rub)
                If InStr("ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789", Mid$(Rub, I, 1)) > 0 Then determine &= Mid$(Rub, I, 1)
            Next I : Rub = determine
        End If
        inputPanel.Visible = False : Me.Hide()
    End Sub

    Private Sub allBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles allBut.Click
        ' "All" returns the full uppercase alphabet in Rub rather than a single entry.
        Rub = "ABCDEFGHIJKLMNOPQRSTUVWXYZ" : inputPanel.Visible = False : Me.Hide()
    End Sub

    Private Sub condBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles condBut.Click
        P = 0 : K = 5 : Me.Hide() : formatPanel.Visible = False : PrintPanel.Visible = False
    End Sub

    Private Sub delivBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles delivBut.Click
        P = 1 : K = 1 : Me.Hide() : formatPanel.Visible = False : PrintPanel.Visible = False
    End Sub

    Private Sub PickBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PickBut.Click
        ' The pick buttons use P 2, and PViewBut also sets exportboxs like viewbut.
        P = 2 : K = 1 : Me.Hide() : formatPanel.Visible = False : PrintPanel.Visible = False
    End Sub

    Private Sub PViewBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PViewBut.Click
        P = 2 : K = 4 : Me.Hide() : formatPanel.Visible = False : PrintPanel.Visible = False : exportboxs = 1
    End Sub

    Private Sub BackexportBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackexportBut.Click
        ' P is left as it was.
        K = 6 : Me.Hide() : formatPanel.Visible = False : PrintPanel.Visible = False
    End Sub

    Private Sub EmExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmExit.Click
        ' Exiting from the pick panel also hides the email panel on InvTopForm.
        Me.Hide() : K = 0 : formatPanel.Visible = False : PrintPanel.Visible = False : PickPanel.Visible = False : InvTopForm.emailPanel.Visible = False
    End Sub

    Private Sub EmHtmlBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmHtmlBut.Click
        ' In the email and export handlers, P starts at 0 and is then overridden by the option
        ' buttons. Delivery is tested last, so it wins over Pick. K is 1 here, then 2, 3, 4, 8 and
        ' 9 in the following handlers.
        Me.Hide() : P = 0
        If PickOPT.Checked = True Then P = 2
        If DeliveryOpt.Checked = True Then P = 1
        K = 1 : PickPanel.Visible = False
    End Sub

    Private Sub EmPdfBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmPdfBut.Click
        Me.Hide() : P = 0
        If PickOPT.Checked = True Then P = 2
        If DeliveryOpt.Checked = True Then P = 1
        K = 2 : PickPanel.Visible = False
    End Sub

    Private Sub EmHtmlConBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmHtmlConBut.Click
        Me.Hide() : P = 0
        If PickOPT.Checked = True Then P = 2
        If DeliveryOpt.Checked = True Then P = 1
        K = 3 : PickPanel.Visible = False
    End Sub

    Private Sub EmPdfConBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmPdfConBut.Click
        Me.Hide() : P = 0
        If PickOPT.Checked = True Then P = 2
        If DeliveryOpt.Checked = True Then P = 1
        K = 4 : PickPanel.Visible = False
    End Sub

    Private Sub defBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles defBut.Click
        Me.Hide() : P = 0
        If PickOPT.Checked = True Then P = 2
        If DeliveryOpt.Checked = True Then P = 1
        K = 8 : PickPanel.Visible = False
    End Sub

    Private Sub defConBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles defConBut.Click
        Me.Hide() : P = 0
        If PickOPT.Checked = True Then P = 2
        If DeliveryOpt.Checked = True Then P = 1
        K = 9 : PickPanel.Visible = False
    End Sub

    Private Sub EmExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles defConBut.MouseEnter, EmPdfBut.MouseEnter, ShowCk.MouseEnter, folderCk.MouseEnter, EmPdfConBut.MouseEnter, xmlBut.MouseEnter, EmHtmlBut.MouseEnter, EmHtmlConBut.MouseEnter, defBut.MouseEnter, BulkPDFBut.MouseEnter, MakePdfBut.MouseEnter, EmExit.MouseEnter, DeliveryOpt.MouseEnter, formOpt.MouseEnter, PickOPT.MouseEnter
        ' Unlike the print-panel hover handler, this one leaves custForm's help box alone.
        InvTopForm.helpbox.Text = sender.tag : listForm.helpbox.Text = sender.tag
    End Sub

    Private Sub folderCk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles folderCk.Click
        ' The setting is stored as "1" or "0" and written straight away to the setup file named
        ' for this computer.
        If folderCk.Checked = True Then CompSetup0.ExportView0 = "1" Else CompSetup0.ExportView0 = "0"
        saveone("InvSetup" & computer & ".fil", 0, 1, 7, compsetupln)
    End Sub

    Private Sub ShowCk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowCk.Click
        If ShowCk.Checked = True Then CompSetup0.ExportShow0 = "1" Else CompSetup0.ExportShow0 = "0"
        saveone("InvSetup" & computer & ".fil", 0, 1, 7, compsetupln)
    End Sub

    Private Sub stkSetupBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stkSetupBut.Click
        P = 0 : K = 14 : Me.Hide() : formatPanel.Visible = False : PrintPanel.Visible = False        'SET UP OF sTICKERS
    End Sub

    Private Sub StickBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StickBut.Click
        P = 0 : K = 13 : Me.Hide() : formatPanel.Visible = False : PrintPanel.Visible = False        'PRINT STICKERS
    End Sub

End Class
