' Copies the two setup panels' checkboxes and text boxes into the CompSetup0, pinSetup0 and
' AllSetup0 records and writes them to per-computer and shared .fil files. It also switches
' between the main, totals, general-setup and invoice-setup panels. Each switch first closes the
' conditions note panel and saves whichever setup panel is visible, so edits are stored before
' that panel is hidden. Opening either setup panel can be gated by a PIN dialog that reports back
' through the shared password variable. Many enter handlers show the sender's Tag in helpbox, and
' the book button steps the one-character invoice prefix backwards.
Imports RareFind.DigitalDocumentCreation
Imports System.Drawing.Printing
Imports System.ComponentModel
Imports System.Management
Partial Public Class invform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each checkbox becomes a "1" or "0" string flag. CompSetup0 is then written to two files,
    ''' pinSetup0 is read, changed and written, and AllSetup0 is read, changed and written, in that
    ''' order.
    ''' </summary>
    Sub savesetups()
        If AutoTaxRateCk.Checked = True Then CompSetup0.autotax0 = "1" Else CompSetup0.autotax0 = "0"
        If FiveCentCk.Checked = True Then CompSetup0.round0 = "1" Else CompSetup0.round0 = "0"
        ' CF is a .NET numeric format string: "0.00##" shows two to four decimals, so 1.5 gives
        ' "1.50" and 1.23456 gives "1.2346", while "0.00" always shows two.
        If FourDecCk.Checked = True Then CompSetup0.Calc4Dec0 = "1" : CF = "0.00##" Else CompSetup0.Calc4Dec0 = "0" : CF = "0.00"
        If ShowPrintOnlyCk.Checked = True Then CompSetup0.ShowPrintedOnly0 = "1" Else CompSetup0.ShowPrintedOnly0 = "0"
        If PaidOnStateCk.Checked = True Then CompSetup0.showpaid0 = "1" Else CompSetup0.showpaid0 = "0"
        ' The days value is stored trimmed but not checked as a number.
        CompSetup0.PaidOnStateDays0 = Trim(daysOldBox.Text)
        If RepNoPrtCk.Checked = True Then CompSetup0.RepNoPrt0 = "1" Else CompSetup0.RepNoPrt0 = "0"
        If sermanCk.Checked = True Then CompSetup0.servPrt0 = "1" Else CompSetup0.servPrt0 = "0"
        If SpareOnInvCk.Checked = True Then CompSetup0.PrintSpare0 = "1" Else CompSetup0.PrintSpare0 = "0"
        If CodeOnInvCk.Checked = True Then CompSetup0.PrintCode0 = "1" Else CompSetup0.PrintCode0 = "0"
        ' Each stored note and alignment value ends with one appended space, so an empty box
        ' stores " " rather than an empty string.
        CompSetup0.TOPaline0 = Trim(alinetopbox.Text) & " "
        CompSetup0.LEFTaline0 = Trim(alineleftbox.Text) & " "
        ' The notes keep their appended trailing space when saved, because nothing below assigns
        ' them again.
        CompSetup0.invnote10 = Trim(noteBox1.Text) & " "
        CompSetup0.invnote20 = Trim(noteBox2.Text) & " "
        CompSetup0.notPaidNote0 = Trim(notpaidBox.Text) & " "
        CompSetup0.LaybuyNote0 = Trim(LaybuyBox.Text) & " "
        CompSetup0.HireNote0 = Trim(HireBox.Text) & " "
        CompSetup0.paidNote0 = Trim(PaidBox.Text) & " "
        CompSetup0.overDueNote0 = Trim(OverdueBox.Text) & " "
        CompSetup0.StateNote0 = Trim(StatementBox.Text) & " "
        CompSetup0.QuoteNote0 = Trim(QuoteBox.Text) & " "
        CompSetup0.EstNote0 = Trim(EstBox.Text) & " "
        If LHeadChk.Checked = True Then CompSetup0.printLhead0 = "1" Else CompSetup0.printLhead0 = "0"
        If xml2Ck.Checked = True Then CompSetup0.useXML20 = "1" Else CompSetup0.useXML20 = "0"
        If boxsChk.Checked = True Then CompSetup0.printBox0 = "1" Else CompSetup0.printBox0 = "0"
        If DockPrintCk.Checked = True Then CompSetup0.IDockPrint0 = "1" Else CompSetup0.IDockPrint0 = "0"
        If BlueChk.Checked = True Then CompSetup0.blueBox0 = "1" Else CompSetup0.blueBox0 = "0"
        If PayonQuoteCk.Checked = True Then CompSetup0.PayOptOnQuote0 = "1" Else CompSetup0.PayOptOnQuote0 = "0"
        If noEmailPr.Checked = True Then CompSetup0.noEmailPr0 = "1" Else CompSetup0.noEmailPr0 = "0"
        If taxpriceCk.Checked = True Then CompSetup0.PrintTaxPrice0 = "1" Else CompSetup0.PrintTaxPrice0 = "0"
        If TaxxQutCk.Checked = True Then CompSetup0.TaxxQut0 = "1" Else CompSetup0.TaxxQut0 = "0"
        If ItemStateCk.Checked = True Then CompSetup0.ItemizeState0 = "1" Else CompSetup0.ItemizeState0 = "0"
        If RetailCk.Checked = True Then CompSetup0.Printretail0 = "1" Else CompSetup0.Printretail0 = "0"
        If discountChk.Checked = True Then CompSetup0.Prtdiscount0 = "1" Else CompSetup0.Prtdiscount0 = "0"
        If BinCk.Checked = True Then CompSetup0.PrintBin0 = "1" Else CompSetup0.PrintBin0 = "0"
        If PrtCatNumCk.Checked = True Then CompSetup0.PrtCatNum0 = "1" Else CompSetup0.PrtCatNum0 = "0"
        If QtyRightCk.Checked = True Then CompSetup0.QtyAdjust0 = "1" Else CompSetup0.QtyAdjust0 = "0"
        If vlineHideCK.Checked = True Then CompSetup0.vlineJobPrint0 = "1" Else CompSetup0.vlineJobPrint0 = "0"
        If ExtaxTotCk.Checked = True Then CompSetup0.printExTax0 = "1" Else CompSetup0.printExTax0 = "0"
        If UnitWithTaxCk.Checked = True Then CompSetup0.printunitwithTax0 = "1" Else CompSetup0.printunitwithTax0 = "0"
        If buildAskCk.Checked = True Then CompSetup0.buildAskQty0 = "1" Else CompSetup0.buildAskQty0 = "0"
        If NoPartCk.Checked = True Then CompSetup0.printNoPart0 = "1" Else CompSetup0.printNoPart0 = "0"
        If IndentCk.Checked = True Then CompSetup0.ColumnPart0 = "1" Else CompSetup0.ColumnPart0 = "0"
        If LineAmtCk.Checked = True Then CompSetup0.AskAmounts0 = "1" Else CompSetup0.AskAmounts0 = "0"
        If TwoAddressCK.Checked = True Then CompSetup0.TwoAddress0 = "1" Else CompSetup0.TwoAddress0 = "0"
        If WeightCk.Checked = True Then CompSetup0.WeightCalc0 = "1" Else CompSetup0.WeightCalc0 = "0"
        If proformaCk.Checked = True Then CompSetup0.Proforma0 = "1" Else CompSetup0.Proforma0 = "0"
        If noqutCk.Checked = True Then CompSetup0.noPrintQty0 = "1" Else CompSetup0.noPrintQty0 = "0"
        If InvStatementCk.Checked = True Then CompSetup0.InvStatement0 = "1" Else CompSetup0.InvStatement0 = "0"
        If statementTaxInvCk.Checked = True Then CompSetup0.StatementTaxInv0 = "1" Else CompSetup0.StatementTaxInv0 = "0"
        If NoItemsCk.Checked = True Then CompSetup0.HideLines0 = "1" Else CompSetup0.HideLines0 = "0"
        If labourCk.Checked = True Then CompSetup0.labouramt0 = "1" Else CompSetup0.labouramt0 = "0"
        If SignCk.Checked = True Then CompSetup0.Sign40 = "1" Else CompSetup0.Sign40 = "0"
        ' Val gives 0 for empty or non-numeric text, so that case falls back to screen 1, as does
        ' a number above the count of attached screens. For example, entering 3 with two monitors
        ' resets both the box and the setting to "1".
        If Val(scrNoBox.Text) > Screen.AllScreens.Length Or Val(scrNoBox.Text) = 0 Then CompSetup0.ScrNo0 = "1" : scrNoBox.Text = "1"
        ' Val(...).ToString normalises the text, so " 2" is stored as "2".
        CompSetup0.ScrNo0 = Val(scrNoBox.Text).ToString
        ' TOPaline0 and LEFTaline0 are assigned again here without the trailing space, so this
        ' trimmed value is the one that gets saved.
        CompSetup0.TOPaline0 = Trim(alinetopbox.Text)
        CompSetup0.LEFTaline0 = Trim(alineleftbox.Text)
        ' A layout below 4 keeps the trimmed text as typed, and 4 or more falls back to "0". For
        ' example, "5" stores "0", while an empty box has Val 0 and stores "". The delivery layout
        ' falls back to "1" instead.
        If Val(InvFormBox.Text) < 4 Then CompSetup0.InvLayout0 = Trim(InvFormBox.Text) Else CompSetup0.InvLayout0 = "0"
        If Val(JobFormBox.Text) < 4 Then CompSetup0.JobLayout0 = Trim(JobFormBox.Text) Else CompSetup0.JobLayout0 = "0"
        If Val(QuoteFormBox.Text) < 4 Then CompSetup0.QutLayout0 = Trim(QuoteFormBox.Text) Else CompSetup0.QutLayout0 = "0"
        If Val(StateFormBox.Text) < 4 Then CompSetup0.stateLayout0 = Trim(StateFormBox.Text) Else CompSetup0.stateLayout0 = "0"
        If Val(DevFormBox.Text) < 4 Then CompSetup0.DelLayout0 = Trim(DevFormBox.Text) Else CompSetup0.DelLayout0 = "1"
        If I2xCk.Checked = True Then CompSetup0.IxTwo0 = "1" Else CompSetup0.IxTwo0 = "0"
        If j2xCk.Checked = True Then CompSetup0.JxTwo0 = "1" Else CompSetup0.JxTwo0 = "0"
        If Q2xCk.Checked = True Then CompSetup0.QxTwo0 = "1" Else CompSetup0.QxTwo0 = "0"
        If s2xCk.Checked = True Then CompSetup0.SxTwo0 = "1" Else CompSetup0.SxTwo0 = "0"
        If D2xCk.Checked = True Then CompSetup0.DxTwo0 = "1" Else CompSetup0.DxTwo0 = "0"
        If conditionsF2Ck.Checked = True Then CompSetup0.conditionsF20 = "1" Else CompSetup0.conditionsF20 = "0"
        If prnCondCk.Checked = True Then CompSetup0.condPrn0 = "1" Else CompSetup0.condPrn0 = "0"
        If CondPaidCk.Checked = True Then CompSetup0.condPaid0 = "1" Else CompSetup0.condPaid0 = "0"
        If SoundCk.Checked = True Then CompSetup0.Isoundoff0 = "1" Else CompSetup0.Isoundoff0 = "0"
        ' The same record goes to this computer's file and to the shared InvSetup.fil. The shared
        ' copy therefore holds the last saved setups of any computer, which is what the load-last
        ' buttons copy back.
        saveone("InvSetup" & computer & ".fil", 0, 1, 7, compsetupln)
        saveone("InvSetup.fil", 0, 1, 7, compsetupln)
        ' pinSetup is read from the same per-computer file that the next saveone writes, so only
        ' the e-mail flag is set between the read and the write.
        loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        If emailCk.Checked = True Then pinSetup0.useOutlook0 = "1" Else pinSetup0.useOutlook0 = "0"
        saveone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)
        loadone("AllSetup.fil", 0, 1, 6, SUln)
        ' A book size under 100, including empty or non-numeric text, is replaced with 1000. For
        ' example, "50" becomes "1000", while "250" is kept.
        If Val(TotInvBox.Text) < 100 Then TotInvBox.Text = "1000"
        AllSetup0.InvPerBook0 = Trim(TotInvBox.Text)
        ' Val(...).ToString stores only the leading number, so "12abc" becomes "12" and an empty
        ' box becomes "0".
        AllSetup0.PointsPerDoll0 = Val(PointsBox.Text).ToString
        AllSetup0.taxdefault0 = Val(defaultTaxBox.Text).ToString
        ' The custom names for the job, order, code and spare fields are passed through BCaseF
        ' before saving, and the totals panel later shows them in its search option labels.
        AllSetup0.InvjobName0 = BCaseF(Trim(JobBox.Text), 0, 0)
        AllSetup0.InvOrderName0 = BCaseF(Trim(orderBox.Text), 0, 0)
        AllSetup0.InvCodeName0 = BCaseF(Trim(CodeBox.Text), 0, 0)
        AllSetup0.InvSpareName0 = BCaseF(Trim(SpareBox.Text), 0, 0)
        If DnCheckA4Ck.Checked = True Then AllSetup0.checkA4Page0 = "1" Else AllSetup0.checkA4Page0 = "0"
        ' The flag is inverted: a checked GstCk stores "0".
        If GstCk.Checked = True Then AllSetup0.TaxBeforMarkup0 = "0" Else AllSetup0.TaxBeforMarkup0 = "1"
        saveone("AllSetup.fil", 0, 1, 6, SUln)
        ' taxL becomes "GST" exactly when GstCk was checked, because that case stored
        ' TaxBeforMarkup0 as "0".
        If Val(AllSetup0.TaxBeforMarkup0) = 0 Then taxL = "GST" Else taxL = "Tax"
    End Sub
    ''' <summary>
    ''' Returns to the main panel, saving any open setup panel first.
    ''' </summary>
    Private Sub mainbut_Click(sender As Object, e As EventArgs) Handles mainbut.Click
        ' The conditions note panel is closed through its own exit handler, so whatever that
        ' handler does on close still runs.
        If conNotepanel.Visible Then condexitBut_Click(sender, e)
        ' The save must come before the panels are hidden, because the visibility test is the only
        ' check on whether edits are pending.
        If setupPanel.Visible Or invsetupPanel.Visible Then savesetups()
        mainpanel.Visible = True
        TotalPanel.Visible = False
        setupPanel.Visible = False
        invsetupPanel.Visible = False
        addbut.Focus()
    End Sub
    ''' <summary>
    ''' Shows the totals panel after saving any open setup panel and refreshing its labels and
    ''' salesperson list.
    ''' </summary>
    Private Sub totalsBut_Click(sender As Object, e As EventArgs) Handles totalBut.Click
        If conNotepanel.Visible Then condexitBut_Click(sender, e)
        If setupPanel.Visible Or invsetupPanel.Visible Then savesetups()
        setupPanel.Visible = False
        invsetupPanel.Visible = False
        ' The search option captions use the names saved in AllSetup0, so renaming a field in
        ' setup changes these labels on the next visit.
        JobOpt.Text = "&1 Find in " & AllSetup0.InvjobName0
        SpareOpt.Text = "&2 Find in " & AllSetup0.InvSpareName0
        CodeOpt.Text = "&3 Find in " & AllSetup0.InvCodeName0
        ' Users 1 to 50 are listed once, whatever the visits before. Index 0 is not added.
        salesCombo.Items.Clear()
        ' User0 must have at least 51 elements, because indexes 1 to 50 are read.
        For I = 1 To 50
            salesCombo.Items.Add(User0(I).userNum0 & " - " & User0(I).username0)
        Next
        ' The invoice prefix is filled in only when the box is blank, so a prefix the user typed
        ' earlier is kept.
        If Trim(PreToTotBox.Text) = "" Then PreToTotBox.Text = CompSetup0.ivprefix0
        TotalPanel.Visible = True
        mainpanel.Visible = False
        ExittotBut.Focus()
    End Sub
    ''' <summary>
    ''' Opens the general setup panel, first asking for the change PIN when one is set.
    ''' </summary>
    Private Sub setupBut_Click(sender As Object, e As EventArgs) Handles setupBut.Click
        If conNotepanel.Visible Then condexitBut_Click(sender, e)

        ' A non-zero pinChangeIv0 means a PIN is set. password is set to 12 before the modal
        ' dialog, and the handler goes on only if password is non-zero after the dialog closes.
        If Val(Trim(pinSetup0.pinChangeIv0)) <> 0 Then
            PasswordForm.Label2.Text = "Invoice Change Pin"
            password = 12
            PasswordForm.ShowDialog()
            ' Activate and BringToFront return focus to this form after the modal dialog closes.
            Me.Activate()
            Me.BringToFront()
            If password = 0 Then Exit Sub
        End If

        ' The invoice setup panel is saved before loadsetups runs, so its edits are stored before
        ' the setup controls are refreshed from the records.
        If invsetupPanel.Visible Then savesetups()
        loadsetups()
        setupPanel.Visible = True
        mainpanel.Visible = False
        TotalPanel.Visible = False
        invsetupPanel.Visible = False
        okBut.Focus()
    End Sub
    ''' <summary>
    ''' Mirrors setupBut_Click for the invoice setup panel, saving the general setup panel instead
    ''' when that one is open.
    ''' </summary>
    Private Sub invSetupBut_Click(sender As Object, e As EventArgs) Handles invSetupBut.Click
        If conNotepanel.Visible Then condexitBut_Click(sender, e)

        If Val(Trim(pinSetup0.pinChangeIv0)) <> 0 Then
            PasswordForm.Label2.Text = "Invoice Change Pin"
            password = 12
            PasswordForm.ShowDialog()
            Me.Activate()
            Me.BringToFront()
            If password = 0 Then Exit Sub
        End If

        If setupPanel.Visible Then savesetups()
        loadsetups()
        invsetupPanel.Visible = True
        mainpanel.Visible = False
        TotalPanel.Visible = False
        setupPanel.Visible = False
        okBut1.Focus()
    End Sub
    ''' <summary>
    ''' Saves setups, can clear old export files, then ends the process.
    ''' </summary>
    Private Sub mainExitbut_Click(sender As Object, e As EventArgs) Handles mainExitbut.Click
        If setupPanel.Visible Or invsetupPanel.Visible Then savesetups()
        ' CompSetup0 is written to the shared file even when no setup panel was open.
        ' "invSetup.fil" differs from "InvSetup.fil" only in case, which names the same file on a
        ' case-insensitive file system.
        saveone("invSetup.fil", 0, 1, 7, compsetupln)
        ' From here on any runtime error is skipped, so a failing Kill, for example on an empty
        ' folder, does not stop the exit.
        On Error Resume Next
        If emailCleantag = 1 Then
            If MsgBox("It is Recommended to clear all old export and Email files before Ending Invoicing" _
                   & vbCr & vbCr & "Press Yes to Clear Files", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Remove Old Files") = MsgBoxResult.Yes Then
                ' The path is built by plain concatenation, so NetPath must end with a path
                ' separator. Every file in this computer's documents folder is deleted.
                Kill(NetPath & "documents\computer" & computer & "\*.*")
                Application.DoEvents()

            End If
        End If

        Me.Cursor = Cursors.AppStarting

        ' Application.Exit is followed by End, so the process terminates even if other forms
        ' remain open.
        Application.Exit()
        End
    End Sub
    Private Sub texitbut_Click(sender As Object, e As EventArgs) Handles texitbut.Click
        ' 0 is passed as sender, which mainExitbut_Click never reads.
        mainExitbut_Click(0, e)
    End Sub
    Private Sub Tminbut_Click(sender As Object, e As EventArgs) Handles Tminbut.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub
    Private Sub tmaxbut_Click(sender As Object, e As EventArgs) Handles tmaxbut.Click
        ' The window is set to a fixed 942 by 724 size rather than to the maximised state.
        Height = 724
        Width = 942
    End Sub
    ''' <summary>
    ''' Starts a new invoice: sets the working prefix and list mode, then hands control to custForm
    ''' and hides this form.
    ''' </summary>
    Sub addbut_Click(sender As Object, e As EventArgs) Handles addbut.Click
        loaddate()
        subfind = 0
        Pre = CompSetup0.ivprefix0
        custlisttype = 1
        custForm.Show()
        Me.Hide()
    End Sub
    Private Sub listallbut_Click(sender As Object, e As EventArgs) Handles listallbut.Click
        listreturn = 0
        listtype = 2
        listForm.Show()
        Me.Hide()
    End Sub
    ''' <summary>
    ''' The totals array is reset to one element and its end index to 0 before returning to the main
    ''' panel, so the next totals run starts empty.
    ''' </summary>
    Private Sub ExittotBut_Click(sender As Object, e As EventArgs) Handles ExittotBut.Click
        invTotArayEndi = 0
        ReDim invtotaray0(0)
        mainbut_Click(sender, e)
    End Sub
    Private Sub noteBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles noteBox1.KeyDown
        ' Enter and Down move forward through the tab order with wrap-around, and Up moves
        ' backward. SuppressKeyPress stops the key from reaching the box, so Enter adds no line
        ' break.
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then SelectNextControl(CType(sender, Control), True, True, True, True) : e.SuppressKeyPress = True
        If e.KeyData = Keys.Up Then SelectNextControl(CType(sender, Control), False, True, True, True) : e.SuppressKeyPress = True
    End Sub
    Private Sub helpBut_Click(sender As Object, e As EventArgs) Handles helpBut.Click
        loadhelp("Ivmain.htm")
    End Sub
    Private Sub abkbut_Click(sender As Object, e As EventArgs) Handles abkbut.Click
        loadprogram("Ledger.exe")
    End Sub
    Private Sub addbut_Enter(sender As Object, e As EventArgs) Handles listallbut.MouseEnter, addbut.MouseEnter, helpBut.MouseEnter, tmaxbut.MouseEnter, texitbut.MouseEnter, Tminbut.MouseEnter, abkbut.MouseEnter, calcubut.MouseEnter, lettbut.MouseEnter, pointbut.MouseEnter, ordbut.MouseEnter, pricebut.MouseEnter, phonebut.MouseEnter, diraybut.MouseEnter, mainExitbut.MouseEnter, agepayBut.MouseEnter, setupBut.Enter, totalBut.Enter, mainbut.Enter, invSetupBut.Enter, loadoldBut.MouseEnter, copyBut.MouseEnter, servDueBut.MouseEnter, lastinvbut.MouseEnter, creditorsbut.MouseEnter, wagesBut.MouseEnter, memoBut.MouseEnter, menuBut.MouseEnter, jobBut.MouseEnter, Button1.MouseEnter, listAllInvBut.MouseEnter, notpaidlistBut.MouseEnter, NameFontBut.MouseEnter, BookUpbut.MouseEnter, bookDnBut.MouseEnter, PreBox.MouseEnter, loadedLabel.MouseEnter
        ' Every help handler copies the sender's Tag into helpbox. Casting to Object makes this a
        ' late-bound property read, so any control with a Tag works.
        helpbox.Text = CType(sender, Object).tag
    End Sub
    Private Sub LheadBut_Enter(sender As Object, e As EventArgs)
        helpbox.Text = CType(sender, Object).tag
    End Sub
    Private Sub ExitAgeBut_Enter(sender As Object, e As EventArgs) Handles ExittotBut.Enter, ExittotBut.MouseEnter, printBut.MouseEnter, printBut.Enter, listBut.MouseEnter, listBut.Enter, defaultTaxBox.MouseEnter, RepNoPrtCk.MouseEnter, sermanCk.MouseEnter
        helpbox.Text = CType(sender, Object).tag
    End Sub
    Private Sub TotInvBox_MouseEnter(sender As Object, e As EventArgs) Handles emailCk.MouseEnter, FiveCentCk.MouseEnter, GstCk.MouseEnter, FourDecCk.MouseEnter, TotInvBox.MouseEnter, TotInvBox.Enter, AutoTaxRateCk.MouseEnter, ShowPrintOnlyCk.MouseEnter, daysOldBox.MouseEnter, daysOldBox.Enter, PaidOnStateCk.MouseEnter, CodeBox.MouseEnter, CodeBox.Enter, SpareBox.MouseEnter, SpareBox.Enter, JobBox.MouseEnter, JobBox.Enter, orderBox.MouseEnter, orderBox.Enter, CodeOnInvCk.MouseEnter, SpareOnInvCk.MouseEnter, SoundCk.MouseEnter
        helpbox.Text = CType(sender, Object).tag
    End Sub
    Private Sub noteBox1_MouseEnter(sender As Object, e As EventArgs) Handles HireBox.MouseEnter, LaybuyBox.MouseEnter, EstBox.MouseEnter, QuoteBox.MouseEnter, StatementBox.MouseEnter, OverdueBox.MouseEnter, PaidBox.MouseEnter, notpaidBox.MouseEnter, noteBox2.MouseEnter, noteBox1.MouseEnter, PointsBox.MouseEnter, PointsBox.Enter, Label48.MouseEnter
        helpbox.Text = CType(sender, Object).tag
    End Sub
    Private Sub okBut_MouseEnter(sender As Object, e As EventArgs) Handles helpbox.MouseEnter, mainpanel.MouseEnter, setupPanel.MouseEnter, TotalPanel.MouseEnter, invsetupPanel.MouseEnter, lettHeadBut.MouseEnter, lettHeadBut.Enter, okBut.MouseEnter, okBut.Enter, PrintSetBut.MouseEnter, PrintSetBut.Enter, loadLastBut.MouseEnter, loadLastBut.Enter, DelLastInvbut.MouseEnter, DelLastInvbut.Enter, WeightCk.MouseEnter
        helpbox.Text = CType(sender, Object).tag
    End Sub
    Private Sub okBut1_MouseEnter(sender As Object, e As EventArgs) Handles LheadBut.MouseEnter, LheadBut.Enter, PictureBox5.MouseEnter, PictureBox4.MouseEnter, PictureBox3.MouseEnter, PictureBox2.MouseEnter, CondishBut.MouseEnter, CondishBut.Enter, loadLastBut1.MouseEnter, loadLastBut1.Enter, PrintSetBut1.MouseEnter, PrintSetBut1.Enter, okBut1.MouseEnter, okBut1.Enter, BackPrnBut.MouseEnter, BackPrnBut.Enter
        helpbox.Text = CType(sender, Object).tag
    End Sub
    Private Sub alinetopbox_MouseEnter(sender As Object, e As EventArgs) Handles alineleftbox.MouseEnter, alineleftbox.Enter, alinetopbox.MouseEnter, alinetopbox.Enter, InvFormBox.MouseEnter, InvFormBox.Enter, StateFormBox.MouseEnter, StateFormBox.Enter, QuoteFormBox.MouseEnter, QuoteFormBox.Enter, JobFormBox.MouseEnter, JobFormBox.Enter, DevFormBox.MouseEnter, DevFormBox.Enter, D2xCk.MouseEnter, s2xCk.MouseEnter, Q2xCk.MouseEnter, j2xCk.MouseEnter, I2xCk.MouseEnter, DockPrintCk.MouseEnter, posBut.MouseEnter, PayonQuoteCk.MouseEnter, TwoAddressCK.MouseEnter, proformaCk.MouseEnter
        helpbox.Text = CType(sender, Object).tag
    End Sub
    Private Sub LHeadChk_MouseEnter(sender As Object, e As EventArgs) Handles BlueChk.MouseEnter, boxsChk.MouseEnter, LHeadChk.MouseEnter, RetailCk.MouseEnter, ItemStateCk.MouseEnter, NoItemsCk.MouseEnter, InvStatementCk.MouseEnter, IndentCk.MouseEnter, LineAmtCk.MouseEnter, NoPartCk.MouseEnter, ExtaxTotCk.MouseEnter, prnCondCk.MouseEnter, taxpriceCk.MouseEnter, labourCk.MouseEnter, noqutCk.MouseEnter, statementTaxInvCk.MouseEnter, UnitWithTaxCk.MouseEnter, DnCheckA4Ck.MouseEnter, xml2Ck.MouseEnter, buildAskCk.MouseEnter, TaxxQutCk.MouseEnter, PrtCatNumCk.MouseEnter, CondPaidCk.MouseEnter, FontCombo.MouseEnter, noEmailPr.MouseEnter, QtyRightCk.MouseEnter
        helpbox.Text = CType(sender, Object).tag
    End Sub
    ''' <summary>
    ''' Choosing no part clears and disables the indent option, and unchecking it enables indent
    ''' again without restoring its previous state.
    ''' </summary>
    Private Sub NoPartCk_CheckedChanged(sender As Object, e As EventArgs) Handles NoPartCk.CheckedChanged
        If NoPartCk.Checked Then IndentCk.Checked = False : IndentCk.Enabled = False Else IndentCk.Enabled = True
    End Sub
    ''' <summary>
    ''' Both OK buttons behave exactly like the main button, including saving the open setup panel.
    ''' </summary>
    Private Sub okBut1_Click(sender As Object, e As EventArgs) Handles okBut.Click, okBut1.Click
        mainbut_Click(sender, e)
    End Sub
    Private Sub PrintSetBut1_Click(sender As Object, e As EventArgs) Handles PrintSetBut.Click, PrintSetBut1.Click
        ' The dialog result is not checked, so any changed printer settings stay in PrintDialog1's
        ' settings object.
        PrintDialog1.ShowDialog()
        Me.Activate()
        Me.BringToFront()
    End Sub
    Private Sub lettHeadBut_Click(sender As Object, e As EventArgs) Handles LheadBut.Click, lettHeadBut.Click
        loadprogram("Designer.exe")
    End Sub
    Private Sub loadLastBut_Click(sender As Object, e As EventArgs) Handles loadLastBut.Click, loadLastBut1.Click
        ' The default button is Cancel, so pressing Enter does not overwrite the current setups.
        If MsgBox("You are about to load the last saved setups ", MsgBoxStyle.OkCancel + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Question) = vbCancel Then Exit Sub
        ' The shared setups are copied into this computer's file and then pushed into the controls
        ' by loadsetups.
        loadone("InvSetup.fil", 0, 1, 7, compsetupln)
        saveone("InvSetup" & computer & ".fil", 0, 1, 7, compsetupln)
        loadsetups()
    End Sub
    ''' <summary>
    ''' Steps the prefix back one place in the cycle 9, 8, ..., 1, 0, Z, Y, ..., A, 9. Only the
    ''' first character is tested and the result is one character. For example, "C" or "c" becomes
    ''' "B", "0" becomes "Z", "A" becomes "9", and any other first character becomes "A".
    ''' </summary>
    Private Sub BookUpbut_Click(sender As Object, e As EventArgs) Handles BookUpbut.Click
        If Asc(UCase(CompSetup0.ivprefix0)) > 48 And Asc(UCase(CompSetup0.ivprefix0)) < 58 Then CompSetup0.ivprefix0 = Chr(Asc(UCase(CompSetup0.ivprefix0)) - 1) : GoTo 45
        If Asc(UCase(CompSetup0.ivprefix0)) = 48 Then CompSetup0.ivprefix0 = "Z" : GoTo 45
        If Asc(UCase(CompSetup0.ivprefix0)) > 65 And Asc(UCase(CompSetup0.ivprefix0)) < 91 Then CompSetup0.ivprefix0 = Chr(Asc(UCase(CompSetup0.ivprefix0)) - 1) : GoTo 45
        If Asc(UCase(CompSetup0.ivprefix0)) = 65 Then CompSetup0.ivprefix0 = "9" : GoTo 45
        CompSetup0.ivprefix0 = "A"
45:
        ' All branches join here, and the new prefix is shown and made the working prefix.
        PreBox.Text = Trim(CompSetup0.ivprefix0)
        Pre = Trim(CompSetup0.ivprefix0)
        ' The invoice top file for the new prefix is read, and InvEndi is then shown as that
        ' book's last invoice number.
        loadone(Pre & "invtop.iv3", InvEndi, 1, 0, IvTopLn)
        loadedLabel.Text = "Last Invoice   " & Pre & InvEndi.ToString & "  "
        ' Only this computer's setup file gets the new prefix, and the shared InvSetup.fil is left
        ' unchanged until the next full save.
        saveone("InvSetup" & computer & ".fil", 0, 1, 7, compsetupln)
    End Sub
End Class
