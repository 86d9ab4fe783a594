' Drives the job list form's helper controls: help text for hovered or focused controls, showing
' and hiding the scroll panel, on-screen scroll buttons that send key presses to Listall, and
' printing or emailing list entries. The print and email handlers hand work to listForm by setting
' shared variables first (doctype, copys, CNT, printToT, emailType, P, I, J, pageNum and the
' totals) and then calling its routines. jobAray0 is indexed from 1 while Listall.Items is indexed
' from 0, so item n of the array matches row n-1 of the list. The per-invoice handlers load each
' selected record into IvTopRec0, update it, save it and copy it back into jobAray0.
Option Explicit On

Partial Public Class jobForm
    Inherits System.Windows.Forms.Form

    Private Sub exitfindBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles exitfindBut.MouseEnter, CompleteCk.MouseEnter, ReadyCk.MouseEnter, PendingCk.MouseEnter, odueFindBut.MouseEnter, tomorrFindBut.MouseEnter, allfindBut.MouseEnter, ServiceFindCombo.MouseEnter, classfindCombo.MouseEnter, allCk.MouseEnter, helpBut.MouseEnter, Tminbut.MouseEnter, texitbut.MouseEnter, tmaxbut.MouseEnter, nottagbut.MouseEnter, FindTextBox.MouseEnter, todayFindBut.MouseEnter, QuoteCk.MouseEnter
        ' Reads Tag from whichever control raised the event through late binding on Object, so one
        ' handler serves every control listed.
        helpbox.Text = sender.tag
    End Sub
    ''' <summary>
    ''' Gives keyboard focus the same help text as hovering; bookbox is only covered here, not in
    ''' the hover list.
    ''' </summary>
    Private Sub FindTextBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles FindTextBox.Enter, classfindCombo.Enter, bookbox.Enter, ServiceFindCombo.Enter, QuoteCk.Enter
        helpbox.Text = sender.tag
    End Sub

    Private Sub openSBarBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles openSBarBut.Click, openBut.Click
        ' The two states are exclusive: openSBarBut is visible only while the panel is hidden, so
        ' it acts as the reopen button, and openBut shares this toggle.
        If scrollPanel.Visible = True Then
            scrollPanel.Visible = False
            openSBarBut.Visible = True
        Else
            scrollPanel.Visible = True
            openSBarBut.Visible = False
        End If
    End Sub

    Private Sub PTopBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PTopBut.Click
        ' Focus must move to Listall first because SendKeys delivers to the focused control; the
        ' True argument waits until the key has been processed.
        Listall.Focus()
        My.Computer.Keyboard.SendKeys("{HOME}", True)
    End Sub
    Private Sub PBotBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBotBut.Click
        Listall.Focus()
        My.Computer.Keyboard.SendKeys("{END}", True)
    End Sub

    '
    '       these are the key presses
    '         arrowup, down pgup pgdn home and end.
    '
    Private Sub upBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles upBut.MouseDown
        keyRepeat("{UP}", Listall, Timer1)
    End Sub
    Private Sub DnBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DnBut.MouseDown
        keyRepeat("{DOWN}", Listall, Timer1)
    End Sub
    Private Sub PUpBut_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles PUpBut.MouseDown
        keyRepeat("{PGUP}", Listall, Timer1)
    End Sub
    Private Sub PDnBut_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles PDnBut.MouseDown
        keyRepeat("{PGDN}", Listall, Timer1)
    End Sub
    ''' <summary>
    ''' Releasing and leaving a scroll button both clear keyrept and refocus Listall, so a press
    ''' that ends off the button is treated like a normal release.
    ''' </summary>
    Private Sub upBut_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles upBut.MouseUp, PDnBut.MouseUp, PUpBut.MouseUp, RighBut.MouseUp, LeftBut.MouseUp, DnBut.MouseUp
        keyrept = 0
        Listall.Focus()
    End Sub
    Private Sub upBut_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles upBut.MouseLeave, PDnBut.MouseLeave, PUpBut.MouseLeave, RighBut.MouseLeave, LeftBut.MouseLeave, DnBut.MouseLeave
        keyrept = 0
        Listall.Focus()
    End Sub
    Private Sub LeftBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LeftBut.MouseDown
        keyRepeat("{LEFT}", Listall, Timer1)
    End Sub
    Private Sub RighBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RighBut.MouseDown
        keyRepeat("{RIGHT}", Listall, Timer1)
    End Sub



    ''' <summary>
    ''' Prints the whole list, or only the selection, as a job sheet through listForm.printtype,
    ''' which receives its choices through CNT, doctype, copys and prtlines.
    ''' </summary>
    Private Sub printlistBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintlistBut.Click
        Listall.Select()
        If Listall.Items.Count = 0 Then
            MsgBox("No Items In List ")
            Exit Sub
        End If
        CNT = 0
        If Listall.SelectedIndices.Count > 1 Then

            CNT = MsgBox("Press YES to print Selected Items Only" & vbCr _
                    & "Press NO to print All items.", vbQuestion + vbYesNo, "More than one Item was selected")
            ' CNT ends as 0 (all items) unless the user chose YES, which leaves it at vbYes; with
            ' one or no rows selected no question is asked and CNT stays 0.
            If CNT <> vbYes Then CNT = 0
        End If

        doctype = 5 ' jobs sheets
        copys = 1   'print onece
        ' prtlines stores the raw MsgBox result, vbYes or vbNo, for the print routine to read.
        prtlines = MsgBox("Press YES to print Top 4 lines in list" & vbCr _
                          & "Press NO hide lines.", vbQuestion + vbYesNo, "")

        listForm.printtype()
        ' The print routine belongs to another form, so this form is brought back to the front
        ' afterwards.
        Me.Activate()
        Me.BringToFront()

    End Sub


    ''' <summary>
    ''' Prints each selected invoice: load it, stamp the date on first output, mark it printed and
    ''' save it, pick the layout and copy count from its status, then print once per copy.
    ''' </summary>
    Private Sub printSelbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printSelbut.Click
        PriEmlPanel.Visible = False
        Listall.Focus()
        If Listall.Items.Count = 0 Then
            MsgBox("No Items In List ")
            Exit Sub
        End If
        If Listall.SelectedIndices.Count = 0 Then
            MsgBox("A Invoice Was Not Selected")
            Exit Sub
        End If
        CNT = 0
        If Listall.SelectedIndices.Count > 1 Then
            CNT = MsgBox("Press OK to print Selected Invoices Only" & vbCr _
                    & "Press Cancel to Exit print." & vbCr _
                    & "NOTE: If print 2 times is set in setups" & vbCr & "then you will get 2 Printouts of each." _
                    , vbQuestion + vbOKCancel, "More than one Item was selected")
            ' Only OK continues; Cancel or closing the box leaves without printing anything.
            If CNT <> vbOK Then Exit Sub
        End If
        loaddate()

        Dim itemNum As Integer = 1
        Dim recNum As Integer
        Dim copyNum As Integer
        Dim prnt As String

        ' 6 is vbYes, so prices are shown unless setup asks and the user answers No.
        printToT = 6
        If CompSetup0.AskAmounts0 = "1" Then
            printToT = MsgBox("Do you wish to show item Prices on Invoice?" & vbCr _
                              & vbCr & "NOTE: This message can be turned off in setup", vbQuestion + vbYesNo, "Print Invoice")
            ' prices or not.
        End If

        ' Walks the array up to jobArayEndi and checks row itemNum-1; e.g. itemNum 3 tests Listall
        ' row 2.
        While itemNum <= jobArayEndi
            If Listall.Items(itemNum - 1).Selected Then

                prnt = jobAray0(itemNum).IPre0
                recNum = Val(jobAray0(itemNum).recordnum0)
                loadInvoice(prnt, recNum)

                ' The date is overwritten only when the invoice has never been printed or emailed,
                ' so later reprints keep the first output date.
                If Val(IvTopRec0.printStat0) = 0 And Val(IvTopRec0.sentEmail0) = 0 Then
                    IvTopRec0.IDay0 = dateday0
                    IvTopRec0.IMonth0 = datemonth0
                    IvTopRec0.IYear0 = dateyear0
                End If
                IvTopRec0.printStat0 = "1"      ' update invoice now prnt=1
                saveInvoice(IvTopRec0.IPre0, Val(IvTopRec0.recordnum0))

                copys = 1
                ' Status letters P, N, H or L take the invoice layout, E or Q the quote layout, J
                ' the job layout; any other status keeps the doctype left from before and prints
                ' one copy. An empty Stat0 makes InStr return 1, so both of the first two branches
                ' run and the quote layout wins.
                If InStr("PNHL", IvTopRec0.Stat0) > 0 Then
                    doctype = Val(CompSetup0.InvLayout0)
                    If Val(CompSetup0.IxTwo0) = 1 Then
                        copys = 2
                    Else
                        copys = 1
                    End If
                End If
                If InStr("EQ", IvTopRec0.Stat0) > 0 Then
                    doctype = Val(CompSetup0.QutLayout0)
                    If Val(CompSetup0.QxTwo0) = 1 Then
                        copys = 2
                    Else
                        copys = 1
                    End If
                End If
                If IvTopRec0.Stat0 = "J" Then
                    doctype = Val(CompSetup0.JobLayout0)
                    If Val(CompSetup0.JxTwo0) = 1 Then
                        copys = 2
                    Else
                        copys = 1
                    End If
                End If


                ' Counters and totals are reset before every Print so each copy starts at page 1
                ' with zero totals.
                P = 0

                emailType = 0


                ' The paper source is changed only when a bin has been set; otherwise the
                ' document's default stays.
                If paperbin IsNot Nothing Then listForm.PrintDocument1.DefaultPageSettings.PaperSource = paperbin
                For copyNum = 1 To copys  ' print copy 
                    J = 0
                    I = 0

                    pageNum = 1
                    temptot = 0
                    tot = 0
                    subtot = 0
                    Gtot = 0
                    listForm.PrintDocument1.Print()

                Next copyNum
                copyNum = 0
                ' Copies the updated record back so the in-memory list shows the new print status.
                jobAray0(itemNum) = IvTopRec0

            End If
            itemNum = itemNum + 1
        End While

        Me.Activate()
        Me.BringToFront()
        Listall.Focus()
        Listall.Select()
    End Sub

    ''' <summary>
    ''' Emails the selected invoices in the format picked on utilform, optionally spacing multiple
    ''' sends by a delay, and stamps and saves each invoice whose send is flagged by eSentOkTag.
    ''' </summary>
    Private Sub emailSelBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles emailSelBut.Click
        PriEmlPanel.Visible = False
        Listall.Focus()
        If Listall.Items.Count = 0 Then
            MsgBox("No Items In List ")
            Exit Sub
        End If
        If Listall.SelectedIndices.Count = 0 Then
            MsgBox("A Invoice Was Not Selected")
            Exit Sub
        End If
        CNT = 0
        If Listall.SelectedIndices.Count > 1 Then
            CNT = MsgBox("Press OK to Email Selected Invoices Only" & vbCr _
                    & "Press Cancel to Exit ", vbQuestion + vbOKCancel, "More than one Item was selected")
            ' 1 is vbOK; anything else cancels.
            If CNT <> 1 Then
                Exit Sub
            End If
        End If

        ' The two branches differ only in ShowCk, which is hidden when several invoices are
        ' selected.
        If Listall.SelectedIndices.Count > 1 Then
            utilform.PickPanel.Visible = True
            utilform.defBut.Visible = False
            utilform.defConBut.Visible = False
            utilform.ShowCk.Visible = False

            utilform.xmlBut.Visible = True
        Else

            utilform.PickPanel.Visible = True
            utilform.defBut.Visible = False
            utilform.defConBut.Visible = False
            utilform.ShowCk.Visible = True

            utilform.xmlBut.Visible = True
        End If
        utilform.Width = 239


        ' utilform is shown modally and returns the chosen send type in K; 0 means the user backed
        ' out.
        utilform.ShowDialog()

        ' ShowCk is restored because the multi-selection branch hid it on the shared form.
        utilform.ShowCk.Visible = True
        Me.Activate()
        Me.BringToFront()

        If K = 0 Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        emailType = K
        emailsendlable.Visible = True
        sec = 1

        'get email send speed
        If Listall.SelectedIndices.Count > 1 And K <> 6 Then
            ' Val of a cancelled or non-numeric answer is 0, which falls back to 3; e.g. "90" is
            ' out of range and also becomes 3, while "10" stays 10.
            sec = Val(InputBox("Set time delay between emails default is 3 sec." & vbCr & "( 1 to 60 )", "Send Timer", "3"))
            If sec < 1 Or sec > 60 Then sec = 3

            If MsgBox("Do you wish to have a Email 'Read Receipt' Returned for emailed Invoices?", vbQuestion + vbYesNo, " Read Receipt ") = vbNo Then
                EmailForm.ReadreceiptCk.Checked = False
            Else
                EmailForm.ReadreceiptCk.Checked = True
            End If

            If MsgBox("Do you wish to have a Email COPY Sent to Your Default Email Program?", vbQuestion + vbYesNo, " COPY TO YOU ") = vbNo Then
                EmailForm.copyCk.Checked = False
            Else
                EmailForm.copyCk.Checked = True
            End If
        End If
        loaddate()


        Dim itemNum As Integer = 1
        Dim recNum As Integer
        Dim copyNum As Integer
        Dim prnt As String


        printToT = 6
        If CompSetup0.AskAmounts0 = "1" Then
            printToT = MsgBox("Do you wish to show item Prices on Invoice?" & vbCr _
                              & vbCr & "NOTE: This message can be turned off in setup", vbQuestion + vbYesNo, "Email Invoice")
            ' prices or not.
        End If
        While itemNum <= jobArayEndi
            If Listall.Items(itemNum - 1).Selected Then
                prnt = jobAray0(itemNum).IPre0
                recNum = Val(jobAray0(itemNum).recordnum0)
                loadInvoice(prnt, recNum)
                ' Reads the record from ANamecont.bw1 keyed by the invoice's Actnum0 before the
                ' message is built.
                loadone("ANamecont.bw1", 0, Val(IvTopRec0.Actnum0), 13, 750)
                emailsendlable.Visible = True
                emailsendlable.Text = " Sending Email Invoice " & IvTopRec0.IPre0 & IvTopRec0.recordnum0 & "  " & IvTopRec0.name0
                emailsendlable.Refresh()
                ' Email always produces one copy, so the loop below runs once whatever the print
                ' setup says.
                copys = 1
                If InStr("PNHL", IvTopRec0.Stat0) > 0 Then
                    doctype = Val(CompSetup0.InvLayout0)
                End If
                If InStr("EQ", IvTopRec0.Stat0) > 0 Then
                    doctype = Val(CompSetup0.QutLayout0)
                End If
                If IvTopRec0.Stat0 = "J" Then
                    doctype = Val(CompSetup0.JobLayout0)
                End If
                P = 0
                For copyNum = 1 To copys  ' print copy 
                    J = 0
                    I = 0

                    pageNum = 1
                    temptot = 0
                    tot = 0
                    subtot = 0
                    Gtot = 0
                    ' The form is disabled during sending so the selection cannot change while a
                    ' send is in progress.
                    Me.Enabled = False

                    ' K 2 or 4 exports the document first and then sends; K 1 or 3 sends without
                    ' exporting; K 6 runs the XML routines and sets eSentOkTag itself. emlcnt is 1
                    ' only for a single selection and is cleared after each send.
                    If K = 4 Or K = 2 Then
                        listForm.exportToEmail()
                        If Listall.SelectedIndices.Count = 1 Then
                            emlcnt = 1
                        Else
                            emlcnt = 0
                        End If
                        listForm.emailsSend()
                        emlcnt = 0
                    End If
                    If K = 1 Or K = 3 Then
                        If Listall.SelectedIndices.Count = 1 Then
                            emlcnt = 1
                        Else
                            emlcnt = 0
                        End If
                        listForm.emailsSend()
                        emlcnt = 0
                    End If
                    If K = 6 Then
                        Me.Enabled = False
                        If Val(CompSetup0.useXML20) = 1 Then
                            listForm.xml1()
                            listForm.xml2()
                        Else
                            listForm.xml()
                        End If
                        eSentOkTag = 1
                        Me.Enabled = True
                    End If

                    Me.Enabled = True

                Next copyNum
                copyNum = 0
                ' The invoice is stamped and saved only when eSentOkTag is 1, using the same
                ' first-output date rule as printing.
                If eSentOkTag = 1 Then
                    If Val(IvTopRec0.printStat0) = 0 And Val(IvTopRec0.sentEmail0) = 0 Then
                        IvTopRec0.IDay0 = dateday0
                        IvTopRec0.IMonth0 = datemonth0
                        IvTopRec0.IYear0 = dateyear0
                    End If
                    ' sentEmail0 is set to "2" after an email send, while printing sets printStat0
                    ' to "1".
                    IvTopRec0.sentEmail0 = "2"
                    saveInvoice(IvTopRec0.IPre0, Val(IvTopRec0.recordnum0))
                End If
                ' Copies the loaded record back into the array whether or not it was saved.
                jobAray0(itemNum) = IvTopRec0
            End If
            itemNum = itemNum + 1
        End While

        Me.Cursor = Cursors.Default
        emailsendlable.Visible = False
        Me.Activate()
        Me.BringToFront()
        Listall.Focus()
        Listall.Select()
    End Sub
End Class
