' Settings and navigation code for the invoicing form. It copies the option controls into the
' shared setup records CompSetup0, AllSetup0 and pinSetup0, and writes them to setup files. It
' switches between the main, totals and two setup panels, and it can require a PIN before either
' setup panel opens. Every panel switch saves the visible setup panel before another one loads, so
' edits are not overwritten. The remaining handlers show hover help from control tags and step the
' invoice book prefix through a 0-9, A-Z cycle.
Imports RareFind.DigitalDocumentCreation
Imports RareFind.DigitalDocumentCreation.DigitalDocument
Imports RareFind.DigitalDocumentCreation.TextItem
Imports RareFind.DigitalDocumentCreation.BarCodeItem
Imports System.Drawing.Printing
Imports System.Math
Imports System.Net.Mime.MediaTypeNames
Imports System.Net.Mime
Imports System.Net.Mail
Imports System.Object
Imports System.String
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic
Imports System.Drawing.Color

Partial Public Class invform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Turns each check box into a "1"/"0" text flag and each text box into a trimmed string on
    ''' CompSetup0, then saves that record twice. After that it loads, edits and saves the pin
    ''' record and the AllSetup record in the same way. The panel-switch handlers call it before
    ''' hiding a setup panel, so anything left on screen is kept.
    ''' </summary>
    Sub savesetups()
        If AutoTaxRateCk.Checked = True Then
            CompSetup0.autotax0 = "1"
        Else
            CompSetup0.autotax0 = "0"
        End If

        If FiveCentCk.Checked = True Then
            CompSetup0.round0 = "1"
        Else
            CompSetup0.round0 = "0"
        End If

        ' The string assigned in each branch changes together with the flag, so the two never
        ' disagree. "0.00##" allows up to two extra decimals, while "0.00" keeps exactly two.
        If FourDecCk.Checked = True Then
            CompSetup0.Calc4Dec0 = "1"

            CF = "0.00##"

        Else
            CompSetup0.Calc4Dec0 = "0"

            CF = "0.00"

        End If

        If ShowPrintOnlyCk.Checked = True Then
            CompSetup0.ShowPrintedOnly0 = "1"
        Else
            CompSetup0.ShowPrintedOnly0 = "0"
        End If

        If PaidOnStateCk.Checked = True Then
            CompSetup0.showpaid0 = "1"
        Else
            CompSetup0.showpaid0 = "0"
        End If
        ' The days value is stored as trimmed text with no numeric check.
        CompSetup0.PaidOnStateDays0 = Trim(daysOldBox.Text)

        If RepNoPrtCk.Checked = True Then
            CompSetup0.RepNoPrt0 = "1"
        Else
            CompSetup0.RepNoPrt0 = "0"
        End If
        If sermanCk.Checked = True Then
            CompSetup0.servPrt0 = "1"
        Else
            CompSetup0.servPrt0 = "0"
        End If

        If SpareOnInvCk.Checked = True Then
            CompSetup0.PrintSpare0 = "1"
        Else
            CompSetup0.PrintSpare0 = "0"
        End If

        If CodeOnInvCk.Checked = True Then
            CompSetup0.PrintCode0 = "1"
        Else
            CompSetup0.PrintCode0 = "0"
        End If

        ' The note texts keep a trailing space. The two alignment values set here are assigned
        ' again further down without the space, and that later value is the one that gets saved.
        CompSetup0.TOPaline0 = Trim(alinetopbox.Text) + " "
        CompSetup0.LEFTaline0 = Trim(alineleftbox.Text) + " "
        CompSetup0.invnote10 = Trim(noteBox1.Text) + " "
        CompSetup0.invnote20 = Trim(noteBox2.Text) + " "
        CompSetup0.notPaidNote0 = Trim(notpaidBox.Text) + " "

        CompSetup0.LaybuyNote0 = Trim(LaybuyBox.Text) + " "

        CompSetup0.HireNote0 = Trim(HireBox.Text) + " "

        CompSetup0.paidNote0 = Trim(PaidBox.Text) + " "

        CompSetup0.overDueNote0 = Trim(OverdueBox.Text) + " "
        CompSetup0.StateNote0 = Trim(StatementBox.Text) + " "

        CompSetup0.QuoteNote0 = Trim(QuoteBox.Text) + " "

        CompSetup0.EstNote0 = Trim(EstBox.Text) + " "
        If LHeadChk.Checked = True Then
            CompSetup0.printLhead0 = "1"
        Else
            CompSetup0.printLhead0 = "0"
        End If
        If xml2Ck.Checked = True Then
            CompSetup0.useXML20 = "1"
        Else
            CompSetup0.useXML20 = "0"
        End If

        If boxsChk.Checked = True Then
            CompSetup0.printBox0 = "1"
        Else
            CompSetup0.printBox0 = "0"
        End If

        If DockPrintCk.Checked = True Then
            CompSetup0.IDockPrint0 = "1"
        Else
            CompSetup0.IDockPrint0 = "0"
        End If
        If BlueChk.Checked = True Then
            CompSetup0.blueBox0 = "1"
        Else
            CompSetup0.blueBox0 = "0"
        End If
        If PayonQuoteCk.Checked = True Then
            CompSetup0.PayOptOnQuote0 = "1"
        Else
            CompSetup0.PayOptOnQuote0 = "0"
        End If

        If noEmailPr.Checked = True Then
            CompSetup0.noEmailPr0 = "1"
        Else
            CompSetup0.noEmailPr0 = "0"
        End If

        If taxpriceCk.Checked = True Then
            CompSetup0.PrintTaxPrice0 = "1"
        Else
            CompSetup0.PrintTaxPrice0 = "0"
        End If
        If TaxxQutCk.Checked = True Then
            CompSetup0.TaxxQut0 = "1"
        Else
            CompSetup0.TaxxQut0 = "0"
        End If
        If ItemStateCk.Checked = True Then
            CompSetup0.ItemizeState0 = "1"
        Else
            CompSetup0.ItemizeState0 = "0"
        End If
        If RetailCk.Checked = True Then
            CompSetup0.Printretail0 = "1"
        Else
            CompSetup0.Printretail0 = "0"
        End If
        If discountChk.Checked = True Then
            CompSetup0.Prtdiscount0 = "1"
        Else
            CompSetup0.Prtdiscount0 = "0"

        End If

        If BinCk.Checked = True Then
            CompSetup0.PrintBin0 = "1"
        Else
            CompSetup0.PrintBin0 = "0"

        End If


        If PrtCatNumCk.Checked = True Then
            CompSetup0.PrtCatNum0 = "1"
        Else
            CompSetup0.PrtCatNum0 = "0"
        End If

        If QtyRightCk.Checked = True Then
            CompSetup0.QtyAdjust0 = "1"
        Else
            CompSetup0.QtyAdjust0 = "0"
        End If
        If vlineHideCK.Checked = True Then
            CompSetup0.vlineJobPrint0 = "1"
        Else
            CompSetup0.vlineJobPrint0 = "0"
        End If
        If ExtaxTotCk.Checked = True Then
            CompSetup0.printExTax0 = "1"
        Else
            CompSetup0.printExTax0 = "0"
        End If
        If UnitWithTaxCk.Checked = True Then
            CompSetup0.printunitwithTax0 = "1"
        Else
            CompSetup0.printunitwithTax0 = "0"
        End If

        If buildAskCk.Checked = True Then
            CompSetup0.buildAskQty0 = "1"
        Else
            CompSetup0.buildAskQty0 = "0"
        End If
        If NoPartCk.Checked = True Then
            CompSetup0.printNoPart0 = "1"
        Else
            CompSetup0.printNoPart0 = "0"
        End If
        If IndentCk.Checked = True Then
            CompSetup0.ColumnPart0 = "1"
        Else
            CompSetup0.ColumnPart0 = "0"
        End If
        If LineAmtCk.Checked = True Then
            CompSetup0.AskAmounts0 = "1"
        Else
            CompSetup0.AskAmounts0 = "0"
        End If
        If TwoAddressCK.Checked = True Then
            CompSetup0.TwoAddress0 = "1"
        Else
            CompSetup0.TwoAddress0 = "0"
        End If
        If WeightCk.Checked = True Then
            CompSetup0.WeightCalc0 = "1"
        Else
            CompSetup0.WeightCalc0 = "0"
        End If
        If proformaCk.Checked = True Then
            CompSetup0.Proforma0 = "1"

        Else
            CompSetup0.Proforma0 = "0"
        End If
        If noqutCk.Checked = True Then
            CompSetup0.noPrintQty0 = "1"
        Else
            CompSetup0.noPrintQty0 = "0"
        End If
        If InvStatementCk.Checked = True Then
            CompSetup0.InvStatement0 = "1"
        Else
            CompSetup0.InvStatement0 = "0"
        End If
        If statementTaxInvCk.Checked = True Then
            CompSetup0.StatementTaxInv0 = "1"
        Else
            CompSetup0.StatementTaxInv0 = "0"
        End If
        If NoItemsCk.Checked = True Then
            CompSetup0.HideLines0 = "1"
        Else
            CompSetup0.HideLines0 = "0"
        End If
        If labourCk.Checked = True Then
            CompSetup0.labouramt0 = "1"
        Else
            CompSetup0.labouramt0 = "0"
        End If

        If SignCk.Checked = True Then
            CompSetup0.Sign40 = "1"
        Else
            CompSetup0.Sign40 = "0"
        End If
        ' Entries of zero, or above the number of attached screens, fall back to screen 1. For
        ' example, with 2 screens "3" becomes "1", "abc" also becomes "1" because Val gives 0, and
        ' "2" is kept.
        If Val(scrNoBox.Text) > Screen.AllScreens.Length Or Val(scrNoBox.Text) = 0 Then
            CompSetup0.ScrNo0 = "1"
            scrNoBox.Text = "1"
        End If

        ' Val strips any trailing text, so "2 " or "2x" is stored as "2".
        CompSetup0.ScrNo0 = Val(scrNoBox.Text).ToString
        CompSetup0.TOPaline0 = Trim(alinetopbox.Text)
        CompSetup0.LEFTaline0 = Trim(alineleftbox.Text)


        ' Layouts 0 to 3 keep the trimmed box text itself, not the parsed number, and anything
        ' from 4 up is stored as "0". For example, "2" stays "2" and "7" becomes "0".
        If Val(InvFormBox.Text) < 4 Then
            CompSetup0.InvLayout0 = Trim(InvFormBox.Text)
        Else
            CompSetup0.InvLayout0 = "0"
        End If

        If Val(JobFormBox.Text) < 4 Then
            CompSetup0.JobLayout0 = Trim(JobFormBox.Text)
        Else
            CompSetup0.JobLayout0 = "0"
        End If

        If Val(QuoteFormBox.Text) < 4 Then
            CompSetup0.QutLayout0 = Trim(QuoteFormBox.Text)
        Else
            CompSetup0.QutLayout0 = "0"
        End If
        If Val(StateFormBox.Text) < 4 Then
            CompSetup0.stateLayout0 = Trim(StateFormBox.Text)
        Else
            CompSetup0.stateLayout0 = "0"
        End If
        ' Unlike the other four layouts, the delivery layout falls back to "1" instead of "0".
        If Val(DevFormBox.Text) < 4 Then
            CompSetup0.DelLayout0 = Trim(DevFormBox.Text)
        Else
            CompSetup0.DelLayout0 = "1"
        End If


        If I2xCk.Checked = True Then
            CompSetup0.IxTwo0 = "1"
        Else
            CompSetup0.IxTwo0 = "0"

        End If
        If j2xCk.Checked = True Then
            CompSetup0.JxTwo0 = "1"
        Else
            CompSetup0.JxTwo0 = "0"

        End If
        If Q2xCk.Checked = True Then
            CompSetup0.QxTwo0 = "1"
        Else
            CompSetup0.QxTwo0 = "0"

        End If
        If s2xCk.Checked = True Then
            CompSetup0.SxTwo0 = "1"
        Else
            CompSetup0.SxTwo0 = "0"

        End If
        If D2xCk.Checked = True Then
            CompSetup0.DxTwo0 = "1"
        Else
            CompSetup0.DxTwo0 = "0"

        End If
        If conditionsF2Ck.Checked = True Then
            CompSetup0.conditionsF20 = "1"
        Else
            CompSetup0.conditionsF20 = "0"

        End If


        If prnCondCk.Checked = True Then
            CompSetup0.condPrn0 = "1"
        Else
            CompSetup0.condPrn0 = "0"
        End If
        If CondPaidCk.Checked = True Then
            CompSetup0.condPaid0 = "1"
        Else
            CompSetup0.condPaid0 = "0"
        End If
        If SoundCk.Checked = True Then
            CompSetup0.Isoundoff0 = "1"
        Else
            CompSetup0.Isoundoff0 = "0"
        End If

        ' The same record goes to a file named with the computer value and to the shared
        ' InvSetup.fil. loadLastBut_Click later copies the shared file back over the per-computer
        ' one.
        saveone("InvSetup" + computer + ".fil", 0, 1, 7, compsetupln)

        saveone("InvSetup.fil", 0, 1, 7, compsetupln)


        ' The pin record is reloaded from its file before the e-mail flag is changed, and then
        ' written back.
        loadone("pinSetup" + computer + ".fil", 0, 1, 26, pinsetupln)
        If emailCk.Checked = True Then
            pinSetup0.useOutlook0 = "1"
        Else
            pinSetup0.useOutlook0 = "0"
        End If
        saveone("pinSetup" + computer + ".fil", 0, 1, 26, pinsetupln)

        ' AllSetup.fil has no computer suffix, so these values are shared by every computer that
        ' reads that file.
        loadone("AllSetup.fil", 0, 1, 6, SUln)
        ' Any count below 100 is replaced. For example, "50" or an empty box becomes "1000", while
        ' "250" is kept.
        If Val(TotInvBox.Text) < 100 Then
            TotInvBox.Text = "1000"
        End If
        AllSetup0.InvPerBook0 = Trim(TotInvBox.Text)
        ' Val followed by ToString keeps only the leading number. For example, "12abc" is stored
        ' as "12" and empty text as "0".
        AllSetup0.PointsPerDoll0 = Val(PointsBox.Text).ToString
        AllSetup0.taxdefault0 = Val(defaultTaxBox.Text).ToString

        AllSetup0.InvjobName0 = BCaseF(Trim(JobBox.Text), 0, 0)
        AllSetup0.InvOrderName0 = BCaseF(Trim(orderBox.Text), 0, 0)
        AllSetup0.InvCodeName0 = BCaseF(Trim(CodeBox.Text), 0, 0)
        AllSetup0.InvSpareName0 = BCaseF(Trim(SpareBox.Text), 0, 0)
        If DnCheckA4Ck.Checked = True Then
            AllSetup0.checkA4Page0 = "1"
        Else
            AllSetup0.checkA4Page0 = "0"
        End If
        ' This flag is inverted: a ticked box stores "0" and a clear box stores "1".
        If GstCk.Checked = True Then
            AllSetup0.TaxBeforMarkup0 = "0"
        Else
            AllSetup0.TaxBeforMarkup0 = "1"
        End If

        saveone("AllSetup.fil", 0, 1, 6, SUln)

        ' The tax label follows the inverted flag, so a ticked GstCk gives "GST" and a clear one
        ' gives "Tax".
        If Val(AllSetup0.TaxBeforMarkup0) = 0 Then
            taxL = "GST"
        Else
            taxL = "Tax"
        End If

    End Sub

    ''' <summary>
    ''' Returns to the main panel and is the common exit path for the OK buttons and the totals
    ''' exit.
    ''' </summary>
    Private Sub mainbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mainbut.Click
        ' The conditions panel is closed through its own exit handler, so that handler's work runs
        ' before the panels change.
        If conNotepanel.Visible = True Then
            Call condexitBut_Click(sender, e)
        End If
        ' Setups are saved only when a setup panel is the one being left.
        If setupPanel.Visible = True Or invsetupPanel.Visible = True Then
            Call savesetups()
        End If
        mainpanel.Visible = True
        TotalPanel.Visible = False
        setupPanel.Visible = False
        invsetupPanel.Visible = False
        addbut.Focus()

    End Sub

    Private Sub totalsBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles totalBut.Click
        If conNotepanel.Visible = True Then
            Call condexitBut_Click(sender, e)
        End If
        If setupPanel.Visible = True Or invsetupPanel.Visible = True Then
            Call savesetups()
        End If
        setupPanel.Visible = False
        invsetupPanel.Visible = False

        ' The "&" makes the next character an Alt access key in Windows Forms, so Alt+1, Alt+2 and
        ' Alt+3 pick these options.
        JobOpt.Text = "&1 Find in " & AllSetup0.InvjobName0
        SpareOpt.Text = "&2 Find in " & AllSetup0.InvSpareName0
        CodeOpt.Text = "&3 Find in " & AllSetup0.InvCodeName0


        ' The list is refilled with User0 entries 1 to 50 each time the totals panel opens. Entry 0 is not listed.
        salesCombo.Items.Clear()
        For I = 1 To 50
            salesCombo.Items.Add(User0(I).userNum0 & " - " & User0(I).username0)
        Next
        ' An empty prefix box is filled with the current invoice book prefix.
        If Trim(PreToTotBox.Text) = "" Then
            PreToTotBox.Text = CompSetup0.ivprefix0
        End If
        TotalPanel.Visible = True

        mainpanel.Visible = False

        ExittotBut.Focus()

    End Sub

    ''' <summary>
    ''' Opens the general setup panel, asking for the PIN first when one is set.
    ''' </summary>
    Private Sub setupBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles setupBut.Click
        If conNotepanel.Visible = True Then
            Call condexitBut_Click(sender, e)
        End If
        ' A nonzero PIN setting makes the handler set password to 12 and show PasswordForm
        ' modally. The shared password value is read when the dialog returns, and 0 cancels the
        ' switch.
        If Val(Trim(pinSetup0.pinChangeIv0)) <> 0 Then
            PasswordForm.Label2.Text = "Invoice Change Pin"
            password = 12
            PasswordForm.ShowDialog()
            Me.Activate()
            Me.BringToFront()
            If password = 0 Then
                Exit Sub
            End If
        End If

        ' The other setup panel is saved before loadsetups refills the controls. Reversing these
        ' two calls would drop any edits made on that panel.
        If invsetupPanel.Visible = True Then
            Call savesetups()
        End If
        Call loadsetups()

        setupPanel.Visible = True
        mainpanel.Visible = False
        TotalPanel.Visible = False
        invsetupPanel.Visible = False
        okBut.Focus()
    End Sub


    Private Sub invSetupBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles invSetupBut.Click
        If conNotepanel.Visible = True Then
            Call condexitBut_Click(sender, e)
        End If
        ' Uses the same PIN handshake as setupBut_Click.
        If Val(Trim(pinSetup0.pinChangeIv0)) <> 0 Then
            PasswordForm.Label2.Text = "Invoice Change Pin"
            password = 12
            PasswordForm.ShowDialog()
            Me.Activate()
            Me.BringToFront()
            If password = 0 Then
                Exit Sub
            End If
        End If

        ' Saves the general setup panel before reloading, for the same reason as in
        ' setupBut_Click.
        If setupPanel.Visible = True Then
            Call savesetups()
        End If
        Call loadsetups()

        invsetupPanel.Visible = True
        mainpanel.Visible = False
        TotalPanel.Visible = False
        setupPanel.Visible = False
        okBut1.Focus()


    End Sub

    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texitbut.Click
        ' Passes 0 as the sender and hands all exit handling to mainExitbut_Click.
        mainExitbut_Click(0, e)
        Exit Sub

    End Sub

    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click

        WindowState = FormWindowState.Minimized

    End Sub

    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmaxbut.Click

        ' Applies a fixed 942 by 724 size instead of maximizing the window.
        Height = 724
        Width = 942


    End Sub


    ''' <summary>
    ''' Loads the date, sets the shared values the customer list reads (no sub-find, current prefix,
    ''' list type 1), then shows custForm and hides this form.
    ''' </summary>
    Public Sub addbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addbut.Click
        loaddate()
        subfind = 0
        Pre = CompSetup0.ivprefix0
        custlisttype = 1

        custForm.Show()
        Me.Hide()
    End Sub


    Private Sub listallbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listallbut.Click

        ' Sets the shared list values (no return target, type 2) before showing listForm.
        listreturn = 0
        listtype = 2

        listForm.Show()
        Me.Hide()
    End Sub


    Private Sub ExittotBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExittotBut.Click
        ' Shrinks the totals array to a single slot at index 0 before returning to the main panel.
        invTotArayEndi = 0
        ReDim invtotaray0(invTotArayEndi)


        Call mainbut_Click(sender, e)

    End Sub
    ''' <summary>
    ''' Enter and Down move focus forward through tab stops, and Up moves it backward. Nested
    ''' controls are included and the order wraps at the ends.
    ''' </summary>
    Private Sub noteBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(DirectCast(sender, Control), True, True, True, True)

            ' Suppressing the key stops the control from also acting on it, such as adding a new
            ' line.
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(DirectCast(sender, Control), False, True, True, True)

            e.SuppressKeyPress = True
        End If

    End Sub


    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("Ivmain.htm")
    End Sub

    Private Sub abkbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles abkbut.Click

        loadprogram("Ledger.exe")

    End Sub

    ''' <summary>
    ''' Each hover and focus handler below copies the control's Tag into helpbox. Tag is read
    ''' late-bound through sender, so the help text comes from whatever each control's Tag holds.
    ''' The handlers differ only in which controls they are grouped under.
    ''' </summary>
    Private Sub addbut_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles listallbut.MouseEnter, addbut.MouseEnter, helpBut.MouseEnter, tmaxbut.MouseEnter, texitbut.MouseEnter, Tminbut.MouseEnter, abkbut.MouseEnter, calcubut.MouseEnter, lettbut.MouseEnter, pointbut.MouseEnter, ordbut.MouseEnter, pricebut.MouseEnter, phonebut.MouseEnter, diraybut.MouseEnter, mainExitbut.MouseEnter, agepayBut.MouseEnter, setupBut.Enter, totalBut.Enter, mainbut.Enter, invSetupBut.Enter, loadoldBut.MouseEnter, copyBut.MouseEnter, servDueBut.MouseEnter, lastinvbut.MouseEnter, creditorsbut.MouseEnter, wagesBut.MouseEnter, memoBut.MouseEnter, menuBut.MouseEnter, jobBut.MouseEnter, Button1.MouseEnter, listAllInvBut.MouseEnter, notpaidlistBut.MouseEnter, NameFontBut.MouseEnter, BookUpbut.MouseEnter, bookDnBut.MouseEnter, PreBox.MouseEnter, loadedLabel.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    Private Sub LheadBut_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        helpbox.Text = sender.tag
    End Sub

    Private Sub ExitAgeBut_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExittotBut.MouseEnter, ExittotBut.Enter, printBut.Enter, printBut.MouseEnter, listBut.Enter, listBut.MouseEnter, defaultTaxBox.MouseEnter, RepNoPrtCk.MouseEnter, sermanCk.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    Private Sub TotInvBox_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles emailCk.MouseEnter, FiveCentCk.MouseEnter, GstCk.MouseEnter, FourDecCk.MouseEnter, TotInvBox.Enter, TotInvBox.MouseEnter, AutoTaxRateCk.MouseEnter, ShowPrintOnlyCk.MouseEnter, daysOldBox.Enter, daysOldBox.MouseEnter, PaidOnStateCk.MouseEnter, CodeBox.Enter, CodeBox.MouseEnter, SpareBox.Enter, SpareBox.MouseEnter, JobBox.Enter, JobBox.MouseEnter, orderBox.Enter, orderBox.MouseEnter, CodeOnInvCk.MouseEnter, SpareOnInvCk.MouseEnter, SoundCk.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    Private Sub noteBox1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles HireBox.MouseEnter, LaybuyBox.MouseEnter, EstBox.MouseEnter, QuoteBox.MouseEnter, StatementBox.MouseEnter, OverdueBox.MouseEnter, PaidBox.MouseEnter, notpaidBox.MouseEnter, noteBox2.MouseEnter, noteBox1.MouseEnter, PointsBox.Enter, PointsBox.MouseEnter, Label48.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    Private Sub okBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles helpbox.MouseEnter, mainpanel.MouseEnter, setupPanel.MouseEnter, TotalPanel.MouseEnter, invsetupPanel.MouseEnter, lettHeadBut.Enter, lettHeadBut.MouseEnter, okBut.Enter, okBut.MouseEnter, PrintSetBut.Enter, PrintSetBut.MouseEnter, loadLastBut.Enter, loadLastBut.MouseEnter, DelLastInvbut.Enter, DelLastInvbut.MouseEnter, WeightCk.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    Private Sub okBut1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LheadBut.Enter, LheadBut.MouseEnter, PictureBox5.MouseEnter, PictureBox4.MouseEnter, PictureBox3.MouseEnter, PictureBox2.MouseEnter, CondishBut.Enter, CondishBut.MouseEnter, loadLastBut1.Enter, loadLastBut1.MouseEnter, PrintSetBut1.Enter, PrintSetBut1.MouseEnter, okBut1.Enter, okBut1.MouseEnter, BackPrnBut.Enter, BackPrnBut.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    Private Sub alinetopbox_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles alineleftbox.Enter, alineleftbox.MouseEnter, alinetopbox.Enter, alinetopbox.MouseEnter, InvFormBox.Enter, InvFormBox.MouseEnter, StateFormBox.Enter, StateFormBox.MouseEnter, QuoteFormBox.Enter, QuoteFormBox.MouseEnter, JobFormBox.Enter, JobFormBox.MouseEnter, DevFormBox.Enter, DevFormBox.MouseEnter, D2xCk.MouseEnter, s2xCk.MouseEnter, Q2xCk.MouseEnter, j2xCk.MouseEnter, I2xCk.MouseEnter, DockPrintCk.MouseEnter, posBut.MouseEnter, PayonQuoteCk.MouseEnter, TwoAddressCK.MouseEnter, proformaCk.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    Private Sub LHeadChk_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BlueChk.MouseEnter, boxsChk.MouseEnter, LHeadChk.MouseEnter, RetailCk.MouseEnter, ItemStateCk.MouseEnter, NoItemsCk.MouseEnter, InvStatementCk.MouseEnter, IndentCk.MouseEnter, LineAmtCk.MouseEnter, NoPartCk.MouseEnter, ExtaxTotCk.MouseEnter, prnCondCk.MouseEnter, taxpriceCk.MouseEnter, labourCk.MouseEnter, noqutCk.MouseEnter, statementTaxInvCk.MouseEnter, UnitWithTaxCk.MouseEnter, DnCheckA4Ck.MouseEnter, xml2Ck.MouseEnter, buildAskCk.MouseEnter, TaxxQutCk.MouseEnter, PrtCatNumCk.MouseEnter, CondPaidCk.MouseEnter, FontCombo.MouseEnter, noEmailPr.MouseEnter, QtyRightCk.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    ''' <summary>
    ''' "No part" and "indent" are kept exclusive. Ticking NoPartCk clears and locks IndentCk, and
    ''' clearing it unlocks IndentCk without ticking it again.
    ''' </summary>
    Private Sub NoPartCk_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NoPartCk.CheckedChanged
        If NoPartCk.Checked = True Then
            IndentCk.Checked = False
            IndentCk.Enabled = False
        Else
            IndentCk.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Both OK buttons go through mainbut_Click, so leaving a setup panel this way always saves it.
    ''' </summary>
    Private Sub okBut1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okBut.Click, okBut1.Click
        Call mainbut_Click(sender, e)
    End Sub

    Private Sub PrintSetBut1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintSetBut.Click, PrintSetBut1.Click
        ' The print dialog is modal, and the form is activated again afterwards so it regains
        ' focus.
        PrintDialog1.ShowDialog()
        Me.Activate()
        Me.BringToFront()
    End Sub

    Private Sub lettHeadBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LheadBut.Click, lettHeadBut.Click

        loadprogram("Designer.exe")
    End Sub

    Private Sub loadLastBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles loadLastBut.Click, loadLastBut1.Click
        ' Cancel is the default button, so pressing Enter does not overwrite the current settings.
        If MsgBox("You are about to load the last saved setups ", vbOKCancel + vbQuestion + vbDefaultButton2) = vbCancel Then
            Exit Sub
        End If

        ' The shared InvSetup.fil is read into the record and written over this computer's setup
        ' file. loadsetups then shows the restored values in the controls.
        loadone("InvSetup.fil", 0, 1, 7, compsetupln)
        saveone("InvSetup" + computer + ".fil", 0, 1, 7, compsetupln)
        Call loadsetups()

    End Sub

    ''' <summary>
    ''' Steps the prefix back one place in a cycle that runs 0-9 then A-Z. Only the first character
    ''' is looked at, and it is upper-cased. For example, "C" becomes "B", "1" becomes "0", "0"
    ''' wraps to "Z", and "A" becomes "9". Any other character resets the prefix to "A".
    ''' </summary>
    Private Sub BookUpbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BookUpbut.Click
        If Asc(UCase(CompSetup0.ivprefix0)) > 48 And Asc(UCase(CompSetup0.ivprefix0)) < 58 Then
            CompSetup0.ivprefix0 = Chr(Asc(UCase(CompSetup0.ivprefix0)) - 1)
        ElseIf Asc(UCase(CompSetup0.ivprefix0)) = 48 Then
            CompSetup0.ivprefix0 = "Z"
        ElseIf Asc(UCase(CompSetup0.ivprefix0)) > 65 And Asc(UCase(CompSetup0.ivprefix0)) < 91 Then
            CompSetup0.ivprefix0 = Chr(Asc(UCase(CompSetup0.ivprefix0)) - 1)
        ElseIf Asc(UCase(CompSetup0.ivprefix0)) = 65 Then
            CompSetup0.ivprefix0 = "9"
        Else
            CompSetup0.ivprefix0 = "A"
        End If
        PreBox.Text = Trim(CompSetup0.ivprefix0)
        Pre = Trim(CompSetup0.ivprefix0)
        ' Reads the last invoice number for the new prefix into InvEndi, so the label shows, for
        ' example, "B" followed by that number.
        loadone(Pre & "invtop.iv3", InvEndi, 1, 0, IvTopLn)
        loadedLabel.Text = "Last Invoice   " + Pre + InvEndi.ToString + "  "


        ' Only the per-computer setup file records the chosen book, so the shared InvSetup.fil
        ' keeps its prefix.
        saveone("InvSetup" + computer + ".fil", 0, 1, 7, compsetupln)

    End Sub

    ''' <summary>
    ''' Steps the prefix forward through the same cycle. For example, "8" becomes "9", "9" becomes
    ''' "A", "Y" becomes "Z", and "Z" wraps to "0". Any other character resets the prefix to "A".
    ''' </summary>
    Private Sub bookDnBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bookDnBut.Click

        If Asc(UCase(CompSetup0.ivprefix0)) > 47 And Asc(UCase(CompSetup0.ivprefix0)) < 57 Then
            CompSetup0.ivprefix0 = Chr(Asc(UCase(CompSetup0.ivprefix0)) + 1)
        ElseIf Asc(UCase(CompSetup0.ivprefix0)) = 57 Then
            CompSetup0.ivprefix0 = "A"
        ElseIf Asc(UCase(CompSetup0.ivprefix0)) > 64 And Asc(UCase(CompSetup0.ivprefix0)) < 90 Then
            CompSetup0.ivprefix0 = Chr(Asc(UCase(CompSetup0.ivprefix0)) + 1)
        ElseIf Asc(UCase(CompSetup0.ivprefix0)) = 90 Then
            CompSetup0.ivprefix0 = "0"
        Else
            CompSetup0.ivprefix0 = "A"
        End If
        PreBox.Text = Trim(CompSetup0.ivprefix0)
        Pre = Trim(CompSetup0.ivprefix0)
        ' Loads and shows the last invoice number for the new prefix, as BookUpbut_Click does.
        loadone(Pre & "invtop.iv3", InvEndi, 1, 0, IvTopLn)
        loadedLabel.Text = "Last Invoice   " + Pre + InvEndi.ToString + "  "
        saveone("InvSetup" + computer + ".fil", 0, 1, 7, compsetupln)


    End Sub

End Class
