' Runs part of an invoice form: saving the invoice before opening a modal document dialog, placing
' and sizing a floating picture panel, toggling the window height, and copying each hovered
' control's Tag into helpbox. A bulk update moves a range of numbered-prefix invoices to today's
' date and carries any unpaid balance forward as an overdue line. A pay button locks the invoice
' header, hands a one-entry payment array to Payform, then unlocks and reloads. Buildmore adds
' built stock to an assembly part and takes the used quantities off its components. Most methods
' work through shared state such as IvTopRec0, ivlist0, partrec0, Pre and InvNumber, so the order
' of loads, edits and saves matters.
Option Explicit On
Partial Public Class InvTopForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Nothing here assigns these two fields; tmaxbut_Click reads topp as the restore Top and Hgt
    ''' as the height for the tall layout.
    ''' </summary>
    Dim Hgt, topp As Integer
#Region "Invoice Doc Managment"
    Private Sub InvDocBut_Click(sender As Object, e As EventArgs) Handles InvDocBut.Click
        ' The form is filled and saved before anything else, so the save happens even when the
        ' customer check below exits.
        fillInvoiceRecToSave()
        saveInvoice(Pre, InvNumber)
        custrecnum = Val(IvTopRec0.Actnum0)
        ' Val of a blank or non-numeric account gives 0, so an invoice with no customer only
        ' beeps.
        If custrecnum < 1 Then Beep() : Exit Sub
        ' The customer record is loaded so that custrec0.name0 can go into the dialog's caption.
        loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
        docmanform.listNameLabel.Text = "For " + Pre + InvNumber.ToString + " " + custrec0.name0
        ' The form is hidden while the modal dialog runs and shown again once ShowDialog returns.
        Me.Visible = False
        DocManType = 1
        docmanform.returnform = 0
        docmanform.ShowDialog()
        Me.Visible = True
        Me.Activate()
        Me.BringToFront()
        ' Both document buttons are recoloured from doctag0 after the dialog: "1" gives
        ' DeepSkyBlue, any other value gives Transparent.
        If IvTopRec0.doctag0 = "1" Then InvDocBut.BackColor = Color.DeepSkyBlue Else InvDocBut.BackColor = Color.Transparent
        If IvTopRec0.doctag0 = "1" Then invDocVBut.BackColor = Color.DeepSkyBlue Else invDocVBut.BackColor = Color.Transparent
    End Sub
    Private Sub invDocVBut_Click(sender As Object, e As EventArgs) Handles invDocVBut.Click
        ' This reuses the whole document flow, then saves the invoice a second time after that
        ' handler returns.
        InvDocBut_Click(sender, e)
        saveInvoice(Pre, InvNumber)
    End Sub
    Private Sub PictureBox1_MouseClick(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseClick
        ' A right click also hides the panel, but the position toggle below still runs.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            picturePanel.Height = 210
            picturePanel.Width = 245
            picturePanel.Visible = False
        End If
        ' Top 61 is the upper spot, so a Top below 70 means the panel is up there and moves down;
        ' otherwise it moves back up. For example, at Top 61 with HotKeyPanel hidden, the new Top
        ' is botpanel.Top - 210.
        If picturePanel.Top < 70 Then
            If HotKeyPanel.Visible = True Then
                picturePanel.Top = HotKeyPanel.Top - picturePanel.Height
            Else
                picturePanel.Top = botpanel.Top - picturePanel.Height
            End If
        Else
            picturePanel.Top = 61
        End If
        picturePanel.Left = 730
        picturePanel.Height = 210
        picturePanel.Width = 265
    End Sub
    Private Sub upPicBut_Click(sender As Object, e As EventArgs) Handles upPicBut.Click
        picturePanel.Top = 61
        picturePanel.Left = 730
        picturePanel.Height = 210
        picturePanel.Width = 265
    End Sub
    Private Sub dnpicBut_Click(sender As Object, e As EventArgs) Handles dnpicbut.Click
        picturePanel.Height = 210
        picturePanel.Width = 265
        ' The panel is docked just above whichever bottom bar is showing, using the height of 210
        ' set above.
        If HotKeyPanel.Visible = True Then
            picturePanel.Top = HotKeyPanel.Top - picturePanel.Height
        Else
            picturePanel.Top = botpanel.Top - picturePanel.Height
        End If
        picturePanel.Left = 730
    End Sub
    Private Sub maxpicBut_Click(sender As Object, e As EventArgs) Handles maxpicBut.Click
        ' Width 400 lies between the small width of 265 and the large width of 576, so this one
        ' button switches between the two sizes.
        If picturePanel.Width > 400 Then
            picturePanel.Height = 210
            picturePanel.Width = 265
            picturePanel.Top = 61
            picturePanel.Left = 730
        Else
            picturePanel.Top = 61
            picturePanel.Left = 420
            picturePanel.Height = 450
            picturePanel.Width = 576
        End If
    End Sub
    Private Sub picBut_Click(sender As Object, e As EventArgs) Handles picBut.Click
        picturePanel.Top = 0
        picturePanel.Left = 0
        ' The panel fills the form with margins of 20 across and 40 down, measured from the form's
        ' outer size.
        picturePanel.Width = Me.Width - 20

        picturePanel.Height = Me.Height - 40
    End Sub
    Private Sub exPicbut_Click(sender As Object, e As EventArgs) Handles exPicbut.Click
        picturePanel.Left = 740
        picturePanel.Height = 210
        picturePanel.Width = 245
        picturePanel.Visible = False
        ' Focus goes back to ScanBox so scanning can go on straight away.
        ScanBox.Select()
    End Sub
    Private Sub PicttopPanel_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles PicttopPanel.MouseDoubleClick
        ' maxpicBut_Click ignores its event args, so passing Nothing is enough here.
        maxpicBut_Click(sender, Nothing)
    End Sub

    Private Sub showPictBut_Click(sender As Object, e As EventArgs) Handles showPictBut.Click
        Dim testvar As String
        ' Any failure, such as a bad plistnum, a missing file or a failed Load, jumps to the sound
        ' at label 1.
        On Error GoTo 1
        testvar = UCase(Trim(parttemp0(plistnum).partpict0))
        ' The text after the last dot is kept; with no dot, LastIndexOf gives -1 and the whole
        ' name stays.
        testvar = testvar.Substring(testvar.LastIndexOf(".") + 1)
        picturePanel.Visible = False
        ' InStr must be greater than 1, so a match at the leading dash is not enough; "JPG" is
        ' found at position 6 and shows, while an empty extension returns 1 and is skipped.
        If InStr("-GIF-JPG-JPEG-BMP-WMF-PNG-ICO", testvar) > 1 Then
            PictureBox1.ImageLocation = NetPath + "Pictures\" + Trim(parttemp0(plistnum).partpict0)
            PictureBox1.Load()
            picturePanel.Left = 730
            picturePanel.Height = 210
            picturePanel.Width = 265
            If HotKeyPanel.Visible = True Then
                picturePanel.Top = HotKeyPanel.Top - picturePanel.Height
            Else
                ' Only the botpanel case leaves an extra 5 pixel gap.
                picturePanel.Top = botpanel.Top - picturePanel.Height - 5
            End If
            picturePanel.Visible = True
            picturePanel.BringToFront()
        End If
        ScanBox.Select()
        Exit Sub
1:      If CompSetup0.Isoundoff0 <> "1" Then
            On Error Resume Next
            Dim WAV As New System.Media.SoundPlayer("POSnot.WAV") : WAV.Play()
        End If
        ScanBox.Select()
    End Sub
    ''' <summary>
    ''' Unlike showPictBut_Click, this does not check the extension, and it places the panel at a
    ''' fixed Top of 313; a blank picture name leaves the panel hidden.
    ''' </summary>
    Private Sub ShowPict()
        On Error GoTo 1
        picturePanel.Visible = False
        If Trim(parttemp0(plistnum).partpict0) <> "" Then
            PictureBox1.ImageLocation = NetPath + "Pictures\" + Trim(parttemp0(plistnum).partpict0)
            PictureBox1.Load()
            picturePanel.Top = 313
            picturePanel.Left = 740
            picturePanel.Height = 210
            picturePanel.Width = 245
            picturePanel.Visible = True
            picturePanel.BringToFront()
        End If
        Exit Sub
1:      On Error GoTo 2 : PictureBox1.ImageLocation = CurDir() + "\no.bmp" : showPictBut.BackColor = Color.Transparent
        On Error Resume Next : picturePanel.Visible = False
2:
    End Sub
    Private Sub Tminbut_Click(sender As Object, e As EventArgs) Handles Tminbut.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub
    Private Sub tmaxbut_Click(sender As Object, e As EventArgs) Handles tmaxbut.Click
        ' There are three cases: smaller than the base size by more than 2 restores Ht and wt;
        ' taller than Ht + 5 also restores; otherwise the form goes tall. For example, with Ht 700
        ' and Hgt 1000 a normal form becomes 980 high at Top 5, and the next click brings it back
        ' to 700.
        If Me.Height < Ht - 2 Or Me.Width < wt - 2 Then
            Me.Top = topp
            Me.Height = Ht
            Me.Width = wt
        Else
            If Me.Height > Ht + 5 Then
                Me.Top = topp
                Me.Height = Ht
                Me.Width = wt
            Else
                Me.Top = 5
                ' The tall height is never less than Ht, even when Hgt is small.
                If Hgt - 20 < Ht Then Me.Height = Ht Else Me.Height = Hgt - 20
                Me.Width = wt
            End If
        End If
    End Sub
    Private Sub helpBut_Click(sender As Object, e As EventArgs) Handles helpBut.Click

        loadhelp("Ivtop.htm")
    End Sub

    Private Sub ExitStockBut_MouseEnter(sender As Object, e As EventArgs) Handles partnumCk.MouseEnter, descripCk.MouseEnter, catalogCk.MouseEnter, groupCk.MouseEnter, noteCk.MouseEnter, AskPriceCk.MouseEnter, askQutCk.MouseEnter, AskDisCk.MouseEnter, SavefindsetBut.MouseEnter, loadStockbookBut.MouseEnter, ExitStockBut.MouseEnter, showPictBut.MouseEnter, hotkeyCk.MouseEnter, listfullCk.MouseEnter, scanbackCk.MouseEnter
        ' These hover handlers all do the same thing: the late-bound Tag becomes the help text,
        ' and CStr turns a Nothing tag into an empty string.
        helpbox.Text = CStr(sender.tag)
    End Sub
    Private Sub SaveBut_MouseEnter(sender As Object, e As EventArgs) Handles AccDocBut.MouseEnter, ServiceBut.MouseEnter, stock2But.MouseEnter, wrapBut.MouseEnter, updateBut.MouseEnter, replaceBut.MouseEnter, emailsaveBut.MouseEnter, VTotBut.MouseEnter, InvDocBut.MouseEnter, SaveBut.MouseEnter, prnSavBut.MouseEnter, spellBut.MouseEnter, noteBut.MouseEnter, CEmailBut.MouseEnter, pay2but.MouseEnter, emailbox.MouseEnter, FindwebBut.MouseEnter, MapBut1.MouseEnter
        helpbox.Text = CStr(sender.tag)
    End Sub

    Private Sub FormExitBut_MouseEnter(sender As Object, e As EventArgs) Handles FormExitBut.MouseEnter, helpbox.MouseEnter, InvDnBut.MouseEnter, InvUpBut.MouseEnter, NewBut.MouseEnter, copyBut.MouseEnter, invDocVBut.MouseEnter, loadoldBut.MouseEnter, EmailBut.MouseEnter, PayInvBut.MouseEnter, viewTotBut.MouseEnter, PrnAllBut.MouseEnter, PrnBut.MouseEnter, marktagCk.MouseEnter, notaxCk.MouseEnter
        helpbox.Text = CStr(sender.tag)
    End Sub
    Private Sub ScanCk_MouseEnter(sender As Object, e As EventArgs) Handles ListSizeSmBut.MouseEnter, ScanBox.MouseEnter, OkScanBut.MouseEnter, FindCk.MouseEnter, ScanCk.MouseEnter, ListSizeLgBut.MouseEnter, Label90.MouseEnter, fileBox.MouseEnter, RefindCK.MouseEnter, ReturnBut.MouseEnter, Panel2.MouseEnter, TradeCk.MouseEnter, BulkCk.MouseEnter, WholeCk.MouseEnter, RetailCk.MouseEnter, Label109.MouseEnter, Label114.MouseEnter, Label116.MouseEnter, Label118.MouseEnter, Label120.MouseEnter, Label138.MouseEnter, reloadBut.MouseEnter, Button1.MouseEnter
        helpbox.Text = CStr(sender.tag)
    End Sub
    Private Sub exPicbut_MouseEnter(sender As Object, e As EventArgs) Handles PictureBox1.MouseEnter, PicttopPanel.MouseEnter, picBut.MouseEnter, upPicBut.MouseEnter, maxpicBut.MouseEnter, dnpicbut.MouseEnter, exPicbut.MouseEnter
        helpbox.Text = CStr(sender.tag)
    End Sub
    Private Sub YesPrintedCk_MouseEnter(sender As Object, e As EventArgs) Handles PaidCk.MouseEnter, InvCk.MouseEnter, BOrderCk.MouseEnter, LaybuyCk.MouseEnter, EstCk.MouseEnter, QuoteCk.MouseEnter, JobCk.MouseEnter, HireCk.MouseEnter, YesEmailedCk.MouseEnter, YesPrintedCk.MouseEnter, TypeLabel.MouseEnter
        helpbox.Text = CStr(sender.tag)
    End Sub
    Private Sub Tminbut_MouseEnter(sender As Object, e As EventArgs) Handles helpBut.MouseEnter, tmaxbut.MouseEnter, texitbut.MouseEnter, Tminbut.MouseEnter, toplabel.MouseEnter, invnumLabel.MouseEnter
        helpbox.Text = CStr(sender.tag)
    End Sub
    ''' <summary>
    ''' Me.MouseEnter is included, so the form background also shows its own tag.
    ''' </summary>
    Private Sub TotalsPanel_MouseEnter(sender As Object, e As EventArgs) Handles Me.MouseEnter, toppanel.MouseEnter, EditTopPanel.MouseEnter, TotalsPanel.MouseEnter, EditButPanel.MouseEnter, ViewButPanel.MouseEnter, Notepanel.MouseEnter
        helpbox.Text = CStr(sender.tag)
    End Sub
    Private Sub namebox_MouseEnter(sender As Object, e As EventArgs) Handles namebox.MouseEnter, firstBox.MouseEnter, contactBox.MouseEnter, PhBox.MouseEnter, CityBox.MouseEnter, addBox.MouseEnter, PostBox.MouseEnter, MobBox.MouseEnter, FaxBox.MouseEnter, OrdBox.MouseEnter, CodeBox.MouseEnter, SpareBox.MouseEnter, CrDateBox.MouseEnter, ABNBox.MouseEnter, jobBox.MouseEnter, RateBox.MouseEnter, TermBox.MouseEnter, AgeBox.MouseEnter, YearBox.MouseEnter, MonBox.MouseEnter, DayBox.MouseEnter, StaffBox.MouseEnter, Timebox.MouseEnter, serviceBox.MouseEnter, ehrsBox.MouseEnter
        helpbox.Text = CStr(sender.tag)
    End Sub

#End Region

#Region "Replace"

    Private Sub replaceBut_Click(sender As Object, e As EventArgs) Handles replaceBut.Click

        ' An open note panel is closed through its own exit handler before the invoice is saved.
        If Notepanel.Visible = True Then noteexitBut_Click(Nothing, Nothing)
        picturePanel.Visible = False
        fillInvoiceRecToSave() : saveInvoice(Pre, InvNumber)
        ' These flags are set before custForm.Show, so they are in place when it opens; this form
        ' is then hidden, not closed.
        newinvtag = 2
        subfind = 0
        custlisttype = 2
        custForm.Show()
        Me.Hide()
    End Sub

    Private Sub updateBut_Click(sender As Object, e As EventArgs) Handles updateBut.Click
        Dim start, start1 As Integer
        ' loaddate runs first; the dateday0, datemonth0 and dateyear0 values are compared and
        ' stamped below.
        loaddate()
        viewBut_Click(sender, e)
        picturePanel.Visible = False
        Me.Cursor = Cursors.WaitCursor
        ' Loading header record 0 gives InvEndi, which is used as the last invoice number in the
        ' loop.
        loadone(Pre + "invtop.iv3", InvEndi, 0, 0, IvTopLn)
        ' Only a prefix with a numeric value goes on; any other prefix falls through to the "not a
        ' Numbered Prefix book" message.
        If Val(Pre) > 0 Then
            start = InvNumber
            If MsgBox("You are about to Update all Paid, Not-Paid and Hire Invoice's" + vbCr + _
            " From " + (start).ToString + " to " + (InvEndi).ToString, MsgBoxStyle.Information Or MsgBoxStyle.OkCancel, "Update") = MsgBoxResult.Cancel Then Me.Cursor = Cursors.Default : Exit Sub
            ' The range runs from the invoice on screen up to InvEndi, both included; if InvNumber
            ' is beyond InvEndi, the loop does not run.
            For start1 = start To InvEndi
                loadInvoice(Pre, start1)
                fillInvoiceBoxs()
                If IvTopRec0.IDay0 = dateday0 And IvTopRec0.IMonth0 = datemonth0 And IvTopRec0.IYear0 = dateyear0 Then
                    ' Answering No skips this invoice with Continue For, so it is not saved.
                    Beep() : If MsgBox("An Update may have been done on this Invoice number " + Str(start1) + vbCr + "OR" + vbCr + "Status has been changed Today! " + vbCr + "Invoice date is the same as today Press YES if its ok to do update", MsgBoxStyle.Critical Or MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "UPDATE THIS INVOICE") = MsgBoxResult.No Then Continue For
                End If
                ' This catches status N or H; an empty Stat0 also matches, because InStr returns 1
                ' for an empty search string.
                If InStr("NH", IvTopRec0.Stat0) > 0 Then
                    Dim i As Integer
                    i = 0
                    ' Old overdue lines are cleared first, so running the update again does not
                    ' pile them up.
                    For i = 1 To 80
                        If Trim(ivlist0(i).partnum0) = "*** OVERDUE ***" Then cleanInvline(ivlist0(i))
                    Next
                    For i = 1 To 80
                        ' Only the first fully blank line of the 80 gets the overdue line; if none
                        ' is blank, no balance is carried, but the date is still reset.
                        If Trim(ivlist0(i).partnum0) = "" And Trim(ivlist0(i).partname0) = "" And Val(ivlist0(i).cost0) = 0 And Val(ivlist0(i).Sell0) = 0 Then
                            ivlist0(i).Qty0 = "" : ivlist0(i).Sell0 = "" : ivlist0(i).TaxBeforMarkup0 = "0" : ivlist0(i).tax0 = "" : ivlist0(i).Retail0 = "0"
                            ' The tax rate is worked back from the totals as (total / (total -
                            ' tax) - 1) * 100; for example, a total of 110 with tax of 10 gives
                            ' 10.
                            If Val(IvTopRec0.invtaxtot0) <> 0 Then ivlist0(i).tax0 = Format(((Val(IvTopRec0.invTotal0) / ((Val(IvTopRec0.invTotal0) - Val(IvTopRec0.invtaxtot0))) - 1) * 100), "#.#") Else ivlist0(i).tax0 = "0"
                            ivlist0(i).partnum0 = "*** OVERDUE ***" : ivlist0(i).partname0 = ". FROM LAST INVOICE"
                            ' Sell0 holds the unpaid balance (total 110, part paid 50 gives 60),
                            ' and cost0 is that balance less GetTaxF's figure at the line's tax
                            ' rate.
                            ivlist0(i).cost0 = ((Val(IvTopRec0.invTotal0)) - (Val(IvTopRec0.PartPaid0)) - GetTaxF(0, ((Val(IvTopRec0.invTotal0)) - (Val(IvTopRec0.PartPaid0))), (Val(ivlist0(i).tax0)), 0)).ToString
                            ivlist0(i).Sell0 = ((Val(IvTopRec0.invTotal0)) - (Val(IvTopRec0.PartPaid0))).ToString
                            Exit For
                        End If
                    Next
                    ' The invoice is re-dated to today, crdate0 is built as year, month and day
                    ' joined together, and the emailed, printed and part-paid markers are reset
                    ' before IvListOrig0 is cleared and InvReTotal runs.
                    IvTopRec0.IDay0 = dateday0 : IvTopRec0.IMonth0 = datemonth0 : IvTopRec0.IYear0 = dateyear0 : IvTopRec0.crdate0 = dateyear0 + datemonth0 + dateday0 : IvTopRec0.sentEmail0 = "0" : IvTopRec0.printStat0 = "0"
                    IvTopRec0.PartPaid0 = "0"
                    For i = 1 To 80 : cleanInvline(IvListOrig0(i)) : Next
                    InvReTotal()
                End If
                ' The N/H branch never sets Stat0 to "P", so an invoice does not pass through both
                ' branches in one round.
                If IvTopRec0.Stat0 = "P" Then
                    Dim i As Integer
                    i = 0
                    For i = 1 To 80
                        If Trim(ivlist0(i).partnum0) = "*** OVERDUE ***" Then cleanInvline(ivlist0(i))
                    Next
                    IvTopRec0.IDay0 = dateday0 : IvTopRec0.IMonth0 = datemonth0 : IvTopRec0.IYear0 = dateyear0 : IvTopRec0.crdate0 = dateyear0 + datemonth0 + dateday0 : IvTopRec0.sentEmail0 = "0" : IvTopRec0.printStat0 = "0"
                    IvTopRec0.PartPaid0 = "0"
                    ' A paid invoice is reopened with no balance carried, and hiretag0 decides
                    ' whether it goes back to hire or not-paid.
                    If IvTopRec0.hiretag0 = "H" Then IvTopRec0.Stat0 = "H" Else IvTopRec0.Stat0 = "N"
                    For i = 1 To 80 : cleanInvline(IvListOrig0(i)) : Next
                    InvReTotal()
                End If
                ' Every invoice that is not skipped is saved, even if neither status branch
                ' changed it.
                saveInvoice(Pre, start1)
            Next
            ' After the loop the last invoice in the range is put on screen.
            InvNumber = InvEndi : fillInvoiceBoxs() : Me.Cursor = Cursors.Default : start = 0 : Exit Sub
        End If
        Beep() : Me.Cursor = Cursors.Default
        MsgBox("This is not a Numbered Prefix book", MsgBoxStyle.Exclamation, "UPDATE")
        Exit Sub
    End Sub
    Private Sub namebox_MouseClick(sender As Object, e As MouseEventArgs) Handles namebox.MouseClick, EditTopPanel.MouseClick, InvCk.MouseClick, firstBox.MouseClick, contactBox.MouseClick, BOrderCk.MouseClick, LaybuyCk.MouseClick, EstCk.MouseClick, QuoteCk.MouseClick, JobCk.MouseClick, HireCk.MouseClick, PhBox.MouseClick, CityBox.MouseClick, addBox.MouseClick, PostBox.MouseClick, MobBox.MouseClick, FaxBox.MouseClick, OrdBox.MouseClick, CodeBox.MouseClick, SpareBox.MouseClick, CrDateBox.MouseClick, ABNBox.MouseClick, jobBox.MouseClick, RateBox.MouseClick, TermBox.MouseClick, AgeBox.MouseClick, YearBox.MouseClick, MonBox.MouseClick, DayBox.MouseClick, StaffBox.MouseClick, YesEmailedCk.MouseClick, YesPrintedCk.MouseClick, Timebox.MouseClick, serviceBox.MouseClick, ehrsBox.MouseClick
        ' Clicking a field while InvMode is 0 switches to edit mode first, then gives focus back
        ' to the clicked control.
        If InvMode = 0 Then editBut_Click(sender, e) : sender.focus()
    End Sub
#End Region
#Region "Deposits"
    Private Sub PayInvBut_Click(sender As Object, e As EventArgs) Handles PayInvBut.Click
        ' Only the header is loaded here, so the status and total checks run before the full
        ' invoice is read.
        loadone(Pre + "invtop.iv3", InvEndi, InvNumber, 20, IvTopLn)
        ' Paid, estimate, quote, back-order and job statuses are refused, and so is an empty
        ' status, because InStr returns 1 for it.
        If InStr("PEQBJ", IvTopRec0.Stat0) > 0 Then MsgBox("Invoice Status must be [Invoice] [Lay By] or [Hire] to Pay or Part Pay." + Chr(13) + "Note: to Part Pay a Job Card change to Invoice then back to Job Card.", MsgBoxStyle.Critical, "Pay Invoice") : Exit Sub

        If (Val(IvTopRec0.invTotal0)) - (Val(IvTopRec0.PartPaid0)) = 0 Then MsgBox("Zero Total Invoices can not be paid to ledger. " + vbCr + "If Need be Manually change to Paid", MsgBoxStyle.Critical, "Pay Invoice") : Exit Sub
        ' A locked invoice needs Yes and then "OK", in any case, typed in; the single-line Else
        ' belongs to the inner If, so an unlocked invoice passes with no prompt.
        If IvTopRec0.locktag0 = "1" Then If MsgBox("This Invoice is tagged as being edited by another user." + Chr(13) + "Please check, if not press Yes to override tag.", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Networking Warning") = MsgBoxResult.No Then Exit Sub Else If UCase(InputBox("Type 'OK' to Enter Network Locked Invoice", " Network Locked Invoice")) <> "OK" Then Exit Sub
        loadInvoice(Pre, InvNumber)
        fillInvoiceBoxs()
        resync = 0
        If Val(Pre) > 0 And IvTopRec0.Stat0 = "H" Then IvTopRec0.hiretag0 = "H"
        ' The lock tag is saved before Payform opens, and it is cleared afterwards on a freshly
        ' loaded header, so header changes made during payment are kept.
        IvTopRec0.locktag0 = "1"
        saveone(Pre + "invtop.iv3", InvEndi, InvNumber, 20, IvTopLn)
        If Trim(IvTopRec0.pda0) = "Done" Then If MsgBox("Do you wish to Re-Sync the Paid Invoice to the Mobile Device", vbYesNo, "Re-Sync") = vbYes Then resync = 1

        ' ReDim (1) gives two slots; only index 0 is used, which matches Paycount = 1.
        ReDim ivpayaray0(1)
        ivpayaray0(0).order0 = " "
        ivpayaray0(0) = IvTopRec0
        ' Only the outstanding amount is offered for payment (for example 110 - 50 = 60), and
        ' GettaxonsubF is given that amount with the full total and tax.
        ivpayaray0(0).invTotal0 = (Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0)).ToString
        ivpayaray0(0).invtaxtot0 = GettaxonsubF(Val(ivpayaray0(0).invTotal0), Val(IvTopRec0.invTotal0), Val(IvTopRec0.invtaxtot0)).ToString
        ivpayaray0(0).PartPaid0 = "0 "
        Paycount = 1
        ' Multiple-invoice payment is turned off, so the dialog handles only this one invoice.
        Payform.multbut.Enabled = False
        Payform.ShowDialog()
        loadone(Pre + "invtop.iv3", InvEndi, InvNumber, 20, IvTopLn)
        IvTopRec0.locktag0 = "0"
        saveone(Pre + "invtop.iv3", InvEndi, InvNumber, 20, IvTopLn)
        loadInvoice(Pre, InvNumber)
        fillInvoiceBoxs()
        Me.Activate()
        Me.BringToFront()
    End Sub
#End Region
    ''' <summary>
    ''' The assembly's build list is loaded and checked, the assembly's stock goes up by BUILDamt,
    ''' and each component goes down by its per-unit quantity times BUILDamt; for example, building
    ''' 3 with a component quantity of 2 takes 6 off that component's stock.
    ''' </summary>
    Private Sub Buildmore(BUILDamt As Decimal) ' Post with new additional qty up to BUILDamt value
        Dim partnum As Integer
        buildpart = UCase(Trim(partrec0.partnum0))
        bldfile = FILENAME + "-" + Trim(partrec0.recordNum0) + ".Bld"
        Loadbuild(bldfile, buildendi, buildln)

        i = 0
        For i = 1 To buildendi
            ' Component names starting with "*" have gone from the main list; a single prompt
            ' covers all of them, and Yes goes on with the build.
            If Mid(PartBuild0(i).partname0, 1, 1) = "*" Then
                If MsgBox("There are Items in the list that have been deleted or changed in the main list," + vbCr + _
                         " The Quantity of stock can not be remove from some items!!." + vbCr + "Continue?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, " ITEMS NOT FOUND ") = MsgBoxResult.No Then Exit Sub
                Exit For
            End If
        Next
        partrecnum = Val(partrec0.recordNum0)
        ' The assembly's new stock is saved before any component is touched, and a copy is kept in
        ' Buildrec0 because loadone reuses partrec0 for each component.
        partrec0.Stock0 = Trim(Str(Val(partrec0.Stock0) + BUILDamt))
        saveone(FILENAME + ".Pbr", 0, partrecnum, 1, 448)
        Buildrec0 = partrec0

        For i = 1 To buildendi
            partnum = Val(PartBuild0(i).Partfilenum0)
            loadone(FILENAME + ".Pbr", 0, partnum, 1, 448)
            partrec0.Stock0 = Trim(Str(Val(partrec0.Stock0) - (Val(PartBuild0(i).PartQty0) * BUILDamt)))

            ' The in-memory part0 entry is updated along with the saved record, so the two stay in
            ' step.
            part0(partnum) = partrec0
            saveone(FILENAME + ".Pbr", 0, partnum, 1, 448)
        Next
        ' partrec0 is restored to the assembly, so callers see the built part rather than the last
        ' component loaded.
        partrec0 = Buildrec0 : part0(partrecnum) = partrec0
    End Sub
End Class
