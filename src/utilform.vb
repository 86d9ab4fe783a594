''' <summary>
''' A dialog form that gets one choice from the user and returns it through shared variables instead
''' of a return value. Each button writes codes into P, K, I, Rub or exportboxs and then hides the
''' form, so the caller reads those variables once the form is no longer visible. Which panel is
''' showing (print, format, text input or pick) decides which buttons the user can reach. Hiding the
''' form hides the optional buttons again, so every showing starts from the same layout. Two
''' checkboxes are loaded from CompSetup0 on each showing and saved to a per-computer setup file
''' when clicked.
''' </summary>
Public Class utilform
    Private Sub utilform_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
        ' Hiding resets the optional print buttons to hidden and Exportbut to shown, so whatever
        ' shows the form next must make visible again the buttons it wants.
        If Me.Visible = False Then
            Me.condPrintbut.Visible = False
            Me.viewbut.Visible = False
            Me.condBut.Visible = False
            Me.delivBut.Visible = False
            Me.BackexportBut.Visible = False
            Me.PickBut.Visible = False
            Me.PViewBut.Visible = False
            Me.BulkPDFBut.Visible = False
            Me.MakePdfBut.Visible = False
            Me.StickBut.Visible = False
            Me.stkSetupBut.Visible = False
            Me.Exportbut.Visible = True
        Else
            formOpt.Checked = True
            ' The taller 316 height is used when both the pick and option panels are visible, or
            ' the print panel is; otherwise 250. The same test is repeated in Load.
            If (PickPanel.Visible = True And OPTpanel.Visible = True) Or PrintPanel.Visible = True Then
                Me.Height = 316
            Else
                Me.Height = 250
            End If

            ' Appending "" turns a Nothing setting into an empty string before comparing with "1".
            ' A box that is not visible always ends up unchecked, whatever the setting says.
            If CompSetup0.ExportView0 & "" = "1" And folderCk.Visible = True Then
                folderCk.Checked = True
            Else
                folderCk.Checked = False
            End If
            If CompSetup0.ExportShow0 & "" = "1" And ShowCk.Visible = True Then
                ShowCk.Checked = True
            Else
                ShowCk.Checked = False
            End If
            Me.SetTopLevel(True)
            ' Selecting all the text lets the user's first keystroke replace the previous entry.
            If inputPanel.Visible = True Then
                TextBox.SelectAll()
                TextBox.Select()
            End If
            If Me.Visible = True Then
                ' The sound plays unless Isoundoff0 is "1". Under On Error Resume Next, a missing
                ' or unplayable posmbox.wav, resolved against the current directory, is skipped
                ' without an error.
                If CompSetup0.Isoundoff0 & "" <> "1" Then
                    On Error Resume Next
                    Dim Sndbox As Media.SoundPlayer
                    Sndbox = New Media.SoundPlayer("posmbox.wav")
                    Sndbox.Play()

                End If

            End If
        End If
    End Sub

    Private Sub utilform_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' The caption shows the current working directory, which can change while the program
        ' runs.
        Me.Text = CurDir() & "\ Invoices"

        If (PickPanel.Visible = True And OPTpanel.Visible = True) Or PrintPanel.Visible = True Then
            Me.Height = 316
        Else
            Me.Height = 250
        End If
        ' All panels are pinned to the top-left corner and docked to fill the form, so they
        ' overlap and whichever panel is visible covers the client area.
        formatPanel.Top = 0
        formatPanel.Left = 0
        PrintPanel.Top = 0
        PrintPanel.Left = 0
        PickPanel.Top = 0
        PickPanel.Left = 0
        formatPanel.Dock = DockStyle.Fill
        PrintPanel.Dock = DockStyle.Fill
        inputPanel.Dock = DockStyle.Fill
        PickPanel.Dock = DockStyle.Fill
        ' The two PDF buttons take the screen positions of defBut and defConBut, so each pair
        ' shares one spot.
        BulkPDFBut.Location = defBut.Location
        MakePdfBut.Location = defConBut.Location
    End Sub

    Private Sub Printbut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Printbut.Click
        ' P picks the document variant and K picks the action. The caller reads both after Hide;
        ' here they are P = 0 and K = 1.
        P = 0
        K = 1
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub

    Private Sub Printtobut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Printtobut.Click
        P = 0
        K = 2
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub
    Private Sub Exportbut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Exportbut.Click
        P = 0
        K = 3
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub

    Private Sub PExitbut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PExitbut.Click
        ' K = 0 tells the caller that nothing was chosen. P keeps whatever value it had.
        K = 0
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub

    Private Sub fExitbut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles fExitbut.Click
        I = 0
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub

    Private Sub pdfbut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pdfbut.Click
        I = 1
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub

    Private Sub Htmlbut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Htmlbut.Click
        I = 2
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False

    End Sub

    Private Sub DocBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DocBut.Click
        I = 3
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub

    Private Sub Jpegbut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Jpegbut.Click
        I = 4
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False

    End Sub

    Private Sub EXCELbut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EXCELbut.Click
        I = 5
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub
    Private Sub PExitbut_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles PExitbut.MouseEnter, pdfbut.MouseEnter, Jpegbut.MouseEnter, Htmlbut.MouseEnter, Exportbut.MouseEnter, EXCELbut.MouseEnter, DocBut.MouseEnter, formatPanel.MouseEnter, delivBut.MouseEnter, BackexportBut.MouseEnter, PrintPanel.MouseEnter, Printtobut.MouseEnter, Printbut.MouseEnter, condPrintbut.MouseEnter, fExitbut.MouseEnter, viewbut.MouseEnter, condBut.MouseEnter
        ' Shared hover handler that copies the control's Tag into the help box on three forms. The
        ' late-bound sender.tag works only with Option Strict off.
        listForm.helpbox.Text = sender.tag
        InvTopForm.helpbox.Text = sender.tag
        custForm.helpbox.Text = sender.tag
    End Sub

    Private Sub condPrintbut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles condPrintbut.Click
        ' This writes the same codes as delivBut (P = 1, K = 1), so the caller cannot tell the two
        ' buttons apart.
        P = 1
        K = 1
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub

    Private Sub utilform_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' The panels are tested one after another, not with ElseIf. fExitbut_Click hides the
        ' format and print panels, so the later PrintPanel test then finds it hidden and
        ' PExitbut_Click does not run as well.
        If (e.KeyData = Keys.Escape) Then
            If formatPanel.Visible = True Then
                fExitbut_Click(Nothing, Nothing)
            End If
            If PrintPanel.Visible = True Then
                PExitbut_Click(Nothing, Nothing)
            End If
            If inputPanel.Visible = True Then
                canBut_Click(Nothing, Nothing)
            End If
            If PickPanel.Visible = True Then
                EmExit_Click(Nothing, Nothing)
            End If
            ' Suppressing the key stops Escape from also reaching the focused control.
            e.SuppressKeyPress = True
        End If
        If (e.KeyData = Keys.F1) Then
            e.SuppressKeyPress = True
            loadhelp("CredPrint.HTM")
        End If


    End Sub


    Private Sub viewbut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles viewbut.Click
        P = 0
        K = 4
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
        ' Only viewbut and PViewBut set exportboxs to 1.
        exportboxs = 1
    End Sub

    Private Sub canBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles canBut.Click
        ' Cancel leaves Rub empty, which is how the caller sees that no text was entered.
        Rub = ""
        TextBox.Text = ""
        inputPanel.Visible = False
        Me.Hide()
    End Sub
    Private Sub TextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox.KeyDown
        If (e.KeyData = Keys.Enter) Then
            ' Enter acts like OK, and suppressing it stops a beep or newline in the box.
            okBut_Click(sender, e)
            e.SuppressKeyPress = True
        End If
        ' When dialogkeytag is 1, numpad plus, Shift with the plus/equals key, or an unshifted C
        ' adds tax to the typed amount. For example, 100 with taxdefault0 = "15" gives 100 + 100 ×
        ' 15 / 100 = 115, formatted with CF. Val reads only the leading number, so "100abc" is
        ' taken as 100.
        If dialogkeytag = 1 AndAlso (e.KeyValue = Keys.Add Or (e.Shift And e.KeyValue = Keys.Oemplus) Or e.KeyData = Keys.C) Then
            cost = Val(TextBox.Text)
            TaxPer = Val(Trim$(AllSetup0.taxdefault0))
            cost = cost + cost * (TaxPer / 100)
            TextBox.Text = Format$(cost, CF)
            e.SuppressKeyPress = True
        End If

    End Sub

    Private Sub okBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles okBut.Click
        Rub = Trim$(TextBox.Text)
        Dim Narr1 As String = ""
        If InStr(UCase$(InputLabel.Text), "BOOK") > 0 Then
            Dim rubLength As Integer = Len(Rub)
            I = 1
            Do While I <= rubLength
                If InStr("ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789", Mid$(Rub, I, 1) & "") > 0 Then
                    Narr1 = Narr1 & Mid$(Rub, I, 1)
                End If
                I = I + 1
            Loop
            Rub = Narr1
        End If

        inputPanel.Visible = False
        Me.Hide()
    End Sub

    Private Sub allBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles allBut.Click
        ' "All" returns the whole capital alphabet in Rub, instead of a single entry.
        Rub = "ABCDEFGHIJKLMNOPQRSTUVWXYZ"
        inputPanel.Visible = False
        Me.Hide()
    End Sub

    Private Sub condBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles condBut.Click
        P = 0
        K = 5
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub

    Private Sub delivBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles delivBut.Click
        P = 1
        K = 1
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub

    Private Sub PickBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PickBut.Click
        P = 2
        K = 1
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False

    End Sub

    Private Sub PViewBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PViewBut.Click
        P = 2
        K = 4
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
        exportboxs = 1

    End Sub

    Private Sub BackexportBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BackexportBut.Click
        K = 6
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub

    Private Sub EmExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EmExit.Click
        ' Besides giving K = 0, this exit also hides the email panel on InvTopForm.
        Me.Hide()
        K = 0
        formatPanel.Visible = False
        PrintPanel.Visible = False
        PickPanel.Visible = False
        InvTopForm.emailPanel.Visible = False

    End Sub

    Private Sub EmHtmlBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EmHtmlBut.Click
        Me.Hide()

        ' Every pick-panel handler works out P the same way: 0 by default, 2 for PickOPT, and 1
        ' for DeliveryOpt. DeliveryOpt is tested last, so it wins if both are checked. K then
        ' identifies the button: 1, 2, 3, 4, 8 or 9 here, and 7, 10 and 6 further down.
        P = 0
        If PickOPT.Checked Then P = 2
        If DeliveryOpt.Checked Then P = 1
        K = 1
        'email

        PickPanel.Visible = False

    End Sub

    Private Sub EmPdfBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EmPdfBut.Click
        Me.Hide()

        P = 0
        If PickOPT.Checked Then P = 2
        If DeliveryOpt.Checked Then P = 1
        K = 2
        'email 
        PickPanel.Visible = False

    End Sub

    Private Sub EmHtmlConBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EmHtmlConBut.Click
        Me.Hide()

        P = 0
        If PickOPT.Checked Then P = 2
        If DeliveryOpt.Checked Then P = 1
        K = 3
        'email
        PickPanel.Visible = False

    End Sub
    Private Sub EmPdfConBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EmPdfConBut.Click
        Me.Hide()

        P = 0
        If PickOPT.Checked Then P = 2
        If DeliveryOpt.Checked Then P = 1
        K = 4
        'email
        PickPanel.Visible = False

    End Sub

    Private Sub defBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles defBut.Click
        Me.Hide()

        P = 0
        If PickOPT.Checked Then P = 2
        If DeliveryOpt.Checked Then P = 1
        K = 8
        'email
        PickPanel.Visible = False

    End Sub

    Private Sub BulkPDFBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BulkPDFBut.Click

        ' Kill raises an error when no files match or when a file is locked. Resume Next skips
        ' that error, and the rest of the handler still sets P and K.
        On Error Resume Next
        If MsgBox("It is Recommended to clear all old export and Email files" & Chr(13) & Chr(13) & "Press YES to CLEAR Files" & Chr(13) & "Press NO to KEEP Files", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Remove Old Files") = MsgBoxResult.Yes Then
            Kill(NetPath & "documents\computer" & computer & "\*.*")
        End If
        ' Only the bulk path empties the email attachment list before the run; MakePdfBut leaves
        ' it as it is.
        EmailForm.Attachlst.Items.Clear()
        EmailForm.Attachments = Nothing
        Me.Hide()

        P = 0
        If PickOPT.Checked Then P = 2
        If DeliveryOpt.Checked Then P = 1
        K = 7
        'email
        PickPanel.Visible = False

    End Sub

    Private Sub MakePdfBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MakePdfBut.Click
        'make pdf
        On Error Resume Next
        If MsgBox("It is Recommended to clear all old export and Email files" & Chr(13) & Chr(13) & "Press YES to CLEAR Files" & Chr(13) & "Press NO to KEEP Files", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Remove Old Files") = MsgBoxResult.Yes Then
            Kill(NetPath & "documents\computer" & computer & "\*.*")
        End If
        Me.Hide()
        P = 0
        If PickOPT.Checked Then P = 2
        If DeliveryOpt.Checked Then P = 1
        K = 10
        'save bulk pdf
        PickPanel.Visible = False
    End Sub

    Private Sub defConBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles defConBut.Click
        Me.Hide()

        P = 0
        If PickOPT.Checked Then P = 2
        If DeliveryOpt.Checked Then P = 1
        K = 9
        'email
        PickPanel.Visible = False

    End Sub

    ''' <summary>
    ''' Hover handler for the pick-panel controls. Unlike the handler above, it updates the help box
    ''' on only two forms.
    ''' </summary>
    Private Sub EmExit_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles EmExit.MouseEnter, EmHtmlBut.MouseEnter, xmlBut.MouseEnter, EmPdfBut.MouseEnter, PickOPT.MouseEnter, DeliveryOpt.MouseEnter, EmHtmlConBut.MouseEnter, EmPdfConBut.MouseEnter, folderCk.MouseEnter, ShowCk.MouseEnter, formOpt.MouseEnter, defBut.MouseEnter, defConBut.MouseEnter, MakePdfBut.MouseEnter, BulkPDFBut.MouseEnter
        InvTopForm.helpbox.Text = sender.tag
        listForm.helpbox.Text = sender.tag

    End Sub

    Private Sub xmlBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles xmlBut.Click
        'save as xml

        On Error Resume Next
        Me.Hide()
        P = 0
        ' K = 6 is the same code BackexportBut writes. Here P is also reset to 0, while
        ' BackexportBut leaves P unchanged.
        K = 6
        PickPanel.Visible = False
    End Sub

    Private Sub folderCk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles folderCk.Click
        ' Each click writes the setting back to InvSetup<computer>.fil at once through saveone, so
        ' it carries over to the next showing and the next session.
        If folderCk.Checked Then CompSetup0.ExportView0 = "1" Else CompSetup0.ExportView0 = "0"
        Dim k1 As String = "InvSetup" & computer & ".fil"
        Dim R1 As Integer = 0
        Dim R2 As Integer = 1
        saveone(k1, R1, R2, 7, compsetupln)

    End Sub

    Private Sub ShowCk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ShowCk.Click
        If ShowCk.Checked Then CompSetup0.ExportShow0 = "1" Else CompSetup0.ExportShow0 = "0"
        Dim k1 As String = "InvSetup" & computer & ".fil"
        Dim R1 As Integer = 0
        Dim R2 As Integer = 1
        saveone(k1, R1, R2, 7, compsetupln)
    End Sub

    Private Sub stkSetupBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles stkSetupBut.Click
        P = 0
        ' Codes 14 and 13, for this button and StickBut, are only ever written by these two
        ' handlers in this form.
        K = 14
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub

    Private Sub StickBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles StickBut.Click
        P = 0
        K = 13
        Me.Hide()
        formatPanel.Visible = False
        PrintPanel.Visible = False
    End Sub
End Class
