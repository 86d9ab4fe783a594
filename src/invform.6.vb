' Drives the invoice-totals tab of the invoice form and the option checkboxes and buttons around
' it. listBut_Click gathers the filter settings into shared module variables, runs LOADInvTotals,
' and shows money figures derived from the totals it accumulates. The prefix, number and date
' boxes clean their own input as focus leaves them. The print buttons hand a doctype and copy
' count to listForm.printtype. Clicking any filter control clears invTotArayEndi, and the totals
' print buttons refuse to run while it is zero. Other handlers launch companion programs, attach
' spell checking through InvTopForm.C1Spell1, or keep paired checkboxes mutually exclusive.
Imports Invoice.invModule

Partial Public Class invform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a caption and a set of filter arguments from the tab's controls, resets the shared
    ''' accumulators, calls LOADInvTotals, then fills the labels from those accumulators. The
    ''' loading label and wait cursor are shown first, and Refresh forces them to paint before the
    ''' load blocks the UI thread.
    ''' </summary>
    Private Sub listBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listBut.Click
        'main total list procedure
        LoadingLabel.Left = 265
        LoadingLabel.Top = 223
        LoadingLabel.Visible = True
        ' toptext grows as each filter applies, e.g. a chosen salesperson, a find text and the
        ' year option give "<name>'s Invoice Totals with <text> in <job name> in Tax Year <year>".
        toptext = "Invoice Totals"
        Me.Refresh()
        Cursor = Cursors.WaitCursor
        IvArayEndi = 0
        ' ReDim without Preserve discards any earlier rows and allows InvPerBook0 + 10 slots for
        ' this run.
        ReDim invtotaray0(Val(AllSetup0.InvPerBook0) + 10)
        Dim invbSal, servbsal As Integer
        ' User0 is indexed as SelectedIndex + 1, so the first combo entry maps to user 1 and a
        ' combo with nothing selected gives 0, the same value as no filter. Each branch zeroes the
        ' other person id, so at most one of invbSal and servbsal is non-zero; if both boxes were
        ' ticked the serviceman branch, run second, wins.
        If salesCk.Checked = False Then
            invbSal = 0
        Else
            servbsal = 0
            invbSal = salesCombo.SelectedIndex + 1
            toptext = Trim(User0(invbSal).username0) & "'s " & toptext
        End If
        If servmanCk.Checked = False Then
            servbsal = 0
        Else
            invbSal = 0
            servbsal = salesCombo.SelectedIndex + 1
            toptext = Trim(User0(servbsal).username0) & "'s " & toptext
        End If
        ' FindType codes passed on: 0 no field, 1 job field, 2 code field, 3 spare field. The
        ' tests run job, spare, code, so a later checked option overrides an earlier one.
        Dim FindType As Integer = 0

        If noFindOpt.Checked = False Then
            FindText = UCase(Trim(FindBox.Text))
            ' An empty find box leaves FindType at 0 and passes an empty FindText, while the
            ' no-find option passes a single space instead.
            If FindText = "" Then
            Else
                toptext = toptext & " with " & BCaseF(FindText, 0, 0)
                If JobOpt.Checked = True Then
                    FindType = 1
                    toptext = toptext & " in " & Trim(AllSetup0.InvjobName0)
                End If
                If SpareOpt.Checked = True Then
                    FindType = 3
                    toptext = toptext & " in " & Trim(AllSetup0.InvSpareName0)
                End If

                If CodeOpt.Checked = True Then
                    FindType = 2
                    toptext = toptext & " in " & Trim(AllSetup0.InvCodeName0)
                End If
            End If
        Else
            FindText = " "
        End If

        ' The job and back-order checkboxes become 1/0 integer flags for LOADInvTotals.
        Dim jbOpt, OrdOpt As Integer
        If jobCk.Checked = True Then
            jbOpt = 1
        Else
            jbOpt = 0
        End If
        If bOrdCk.Checked = True Then
            OrdOpt = 1
        Else
            OrdOpt = 0
        End If
        Dim datemo0 As String = Trim(monBox.Text)
        Dim datey0 As String = Trim(YearBox.Text)
        ' No-date clears both parts; the tax-year option clears only the month, so LOADInvTotals
        ' gets a year alone; month-year passes both strings as typed.
        If noDateOpt.Checked = True Then
            datemo0 = ""
            datey0 = ""
        Else
            If YOpt.Checked = True Then
                datemo0 = ""
            End If
            If YOpt.Checked = True Then
                toptext = toptext & " in Tax Year " & datey0
            End If
            If MYOpt.Checked = True Then
                toptext = toptext & " Dated " & datemo0 & "-" & datey0
            End If
        End If
        ' Val yields 0 for blank or non-numeric text, so an empty range box passes 0.
        Dim TotBookN, FrmBookN As Integer
        TotBookN = Val(toNumBox.Text)
        FrmBookN = Val(FromNumBox.Text)
        ' Both panels are disabled so the filters and tab buttons can't be used while the load
        ' runs; they are re-enabled below.
        TotalPanel.Enabled = False
        TabbutPanel.Enabled = False
        Dim selBkOpt As String = UCase(Trim(PreToTotBox.Text))
        ' These shared totals are zeroed so this run starts from nothing; the labels below read
        ' them after LOADInvTotals returns.
        totsell = 0
        listtot = 0
        listpaid = 0
        listNPaid = 0
        totTax = 0
        totlabour = 0
        PointsTot = 0
        PartPaid = 0
        ProfitXTaxTot = 0
        LOADInvTotals(selBkOpt, FrmBookN, TotBookN, FindText, invbSal, servbsal, jbOpt, OrdOpt, FindType, datemo0, datey0)
        TotalsTopLabel.Text = toptext
        pointsLabel.Text = PointsTot.ToString

        ' Cost is the total less the ex-tax markup and the tax, e.g. listtot 115, totTax 15,
        ' ProfitXTaxTot 30 gives cost 70 and an ex-tax total of 100.
        TotCostLabel.Text = Format((((listtot - ProfitXTaxTot) - totTax)), "c")
        TotMarkExLabel.Text = Format(ProfitXTaxTot, "c")
        ' Parts sell is whatever of the total is not labour: 115 with 40 labour shows 75.
        partsellLabel.Text = Format((listtot - totlabour), "c")
        labsellLabel.Text = Format(totlabour, "c")
        ExTaxTotLabel.Text = Format((listtot - totTax), "c")
        TaxTotLabel.Text = Format(totTax, "c")
        InvTotLabel.Text = Format(listtot, "c")
        PartPaidLabel.Text = Format(listpaid, "c")
        OStandingLabel.Text = Format(listNPaid, "c")

        TabbutPanel.Enabled = True
        TotalPanel.Enabled = True

        LoadingLabel.Visible = False
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The date panel is only needed when some date filter is chosen.
    ''' </summary>
    Private Sub noDateOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles noDateOpt.CheckedChanged
        If noDateOpt.Checked = True Then
            datesetPanel.Visible = False
        Else
            datesetPanel.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Month-year mode shows both boxes. A month outside 1 to 31 falls back to datemonth0, a year
    ''' below 1900 (blank included, as Val gives 0) falls back to dateyear0, and the month is padded
    ''' so "3" becomes "03".
    ''' </summary>
    Private Sub MYOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MYOpt.CheckedChanged
        If MYOpt.Checked = True Then
            datesetPanel.Visible = True
            mLabel.Visible = True
            yLabel.Text = "Year"
            yLabel.Visible = True
            monBox.Visible = True
            YearBox.Visible = True
            If Val(monBox.Text) < 1 Or Val(monBox.Text) > 31 Then
                monBox.Text = datemonth0
            End If

            If Val(YearBox.Text) < 1900 Then
                YearBox.Text = dateyear0
            End If
            monBox.Text = Format(Val(monBox.Text), "00")
        End If

    End Sub

    ''' <summary>
    ''' Tax-year mode hides the month box and defaults any year below 1900 to taxyear rather than
    ''' the calendar year.
    ''' </summary>
    Private Sub YOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YOpt.CheckedChanged
        If YOpt.Checked = True Then
            datesetPanel.Visible = True
            mLabel.Visible = False
            yLabel.Text = "Tax Year"
            yLabel.Visible = True
            monBox.Visible = False
            YearBox.Visible = True
            If Val(YearBox.Text) < 1900 Then
                YearBox.Text = taxyear
            End If
        End If
    End Sub

    ''' <summary>
    ''' On leaving, a month outside 1 to 12 becomes datemonth0, then it is padded to two digits,
    ''' e.g. "13" is replaced and "7" becomes "07".
    ''' </summary>
    Private Sub monBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles monBox.Leave
        If Val(monBox.Text) < 1 Or Val(monBox.Text) > 12 Then
            monBox.Text = datemonth0
        End If
        monBox.Text = Format(Val(monBox.Text), "00")
    End Sub

    ''' <summary>
    ''' The fallback year depends on the mode: taxyear for the tax-year option, dateyear0 otherwise.
    ''' </summary>
    Private Sub YearBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YearBox.Leave
        If YOpt.Checked = True Then
            If Val(YearBox.Text) < 1900 Then
                YearBox.Text = taxyear
            End If
        Else
            If Val(YearBox.Text) < 1900 Then
                YearBox.Text = dateyear0
            End If
        End If
    End Sub

    ''' <summary>
    ''' InStr returns 0 only when the text is not a substring of the allowed list, so one capital
    ''' letter or digit passes, a lowercase "a" becomes "A", and empty text passes and is then
    ''' skipped. Setting Text here raises this event again with the new value. When a prefix passes,
    ''' loadone reads that book's invtop.iv3 into H; 0 means no book, and the prefix reverts to
    ''' CompSetup0.ivprefix0, otherwise the range is set to 1..H.
    ''' </summary>
    Private Sub PreToTotBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreToTotBox.TextChanged
        If InStr("ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789", PreToTotBox.Text) = 0 Then
            PreToTotBox.Text = "A"
        End If
        If Trim(PreToTotBox.Text) = "" Then
        Else
            loadone(PreToTotBox.Text & "invtop.iv3", H, 1, 0, IvTopLn)
            If H = 0 Then
                Beep()
                MsgBox("Book not found please reselect Book Prefix", MsgBoxStyle.Critical, "Error")
                PreToTotBox.Text = CompSetup0.ivprefix0
            Else
                FromNumBox.Text = "1"
                toNumBox.Text = H.ToString
            End If
        End If
    End Sub

    ''' <summary>
    ''' H is re-read for the current prefix so the upper bound can't exceed it, e.g. 500 typed with
    ''' H = 320 becomes "320".
    ''' </summary>
    Private Sub toNumBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toNumBox.Leave
        loadone(PreToTotBox.Text & "invtop.iv3", H, 1, 0, IvTopLn)
        If Val(toNumBox.Text) > H Then
            toNumBox.Text = H.ToString
        End If
    End Sub

    ''' <summary>
    ''' The lower bound resets to 1 when below 1 or above the upper bound, e.g. from 50 with to 20
    ''' gives "1".
    ''' </summary>
    Private Sub FromNumBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FromNumBox.Leave
        If Val(FromNumBox.Text) < 1 Or Val(FromNumBox.Text) > Val(toNumBox.Text) Then
            FromNumBox.Text = "1"
        End If
    End Sub

    ''' <summary>
    ''' Each listed control keeps its help text in Tag; sender.tag is late bound, so it needs Option
    ''' Strict Off.
    ''' </summary>
    Private Sub PreToTotBox_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PreToTotBox.MouseEnter, FromNumBox.MouseEnter, _
    toNumBox.MouseEnter, monBox.MouseEnter, YearBox.MouseEnter, MYOpt.MouseEnter, _
    YOpt.MouseEnter, noDateOpt.MouseEnter, noFindOpt.MouseEnter, JobOpt.MouseEnter, _
    SpareOpt.MouseEnter, CodeOpt.MouseEnter, FindBox.MouseEnter, jobCk.MouseEnter, _
    bOrdCk.MouseEnter, salesCombo.MouseEnter, salesCk.MouseEnter, servmanCk.MouseEnter
        helpbox.Text = sender.tag
    End Sub

    ''' <summary>
    ''' On Error sends a failed start to the message; Dispose only frees the Process object and
    ''' leaves the started calculator running.
    ''' </summary>
    Private Sub calcubut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calcubut.Click
        Rub = "calc.exe"
        On Error GoTo LoadError10

        Dim PCAnywhr As New Process()
        PCAnywhr.StartInfo.FileName = Rub
        PCAnywhr.StartInfo.WindowStyle = ProcessWindowStyle.Normal
        PCAnywhr.Start()
        PCAnywhr.Dispose()
        Exit Sub

LoadError10:
        On Error Resume Next
        MsgBox("PROGRAM FILE COULD NOT LOAD " & Rub)
    End Sub

    ''' <summary>
    ''' loadprogram starts a companion executable by file name; the other launcher buttons below use
    ''' it the same way.
    ''' </summary>
    Private Sub creditorsbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles creditorsbut.Click
        loadprogram("Creditors.exe")
    End Sub

    Private Sub lettbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lettbut.Click
        loadprogram("Designer.exe")
    End Sub

    ''' <summary>
    ''' Each note box is attached to the shared spell checker as it gains focus, so checking follows
    ''' typing in that box.
    ''' </summary>
    Private Sub noteBox1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles noteBox1.Enter
        InvTopForm.C1Spell1.CheckTyping(noteBox1)
    End Sub

    Private Sub noteBox2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles noteBox2.Enter
        InvTopForm.C1Spell1.CheckTyping(noteBox2)
    End Sub

    Private Sub notpaidBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles notpaidBox.Enter
        InvTopForm.C1Spell1.CheckTyping(notpaidBox)
    End Sub

    Private Sub LaybuyBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LaybuyBox.Enter
        InvTopForm.C1Spell1.CheckTyping(LaybuyBox)
    End Sub

    Private Sub HireBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles HireBox.Enter
        InvTopForm.C1Spell1.CheckTyping(HireBox)
    End Sub

    Private Sub PaidBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PaidBox.Enter
        InvTopForm.C1Spell1.CheckTyping(PaidBox)
    End Sub

    Private Sub OverdueBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles OverdueBox.Enter
        InvTopForm.C1Spell1.CheckTyping(OverdueBox)
    End Sub

    Private Sub StatementBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles StatementBox.Enter
        InvTopForm.C1Spell1.CheckTyping(StatementBox)
    End Sub

    Private Sub QuoteBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles QuoteBox.Enter
        InvTopForm.C1Spell1.CheckTyping(QuoteBox)
    End Sub

    Private Sub EstBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles EstBox.Enter
        InvTopForm.C1Spell1.CheckTyping(EstBox)
    End Sub

#Region "Options tab panel view"
    ''' <summary>
    ''' Shared by the five form-number boxes: a numeric value above 3 or below 0 becomes "0";
    ''' non-numeric text gives Val 0 and is left as typed.
    ''' </summary>
    Private Sub InvFormBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles _
    DevFormBox.Leave, InvFormBox.Leave, JobFormBox.Leave, QuoteFormBox.Leave, StateFormBox.Leave

        If Val(sender.text) > 3 Or Val(sender.text) < 0 Then
            sender.text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Fills the conditions note from condition.fil (mode 0) and the short condition from
    ''' CompSetup0, then shows the panel above other controls.
    ''' </summary>
    Private Sub CondishBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CondishBut.Click
        With conditNoteBox
            loadfiletext("condition.fil", .Text, 0)
        End With
        conNotepanel.Left = 53
        conNotepanel.Top = 256
        conNotepanel.Visible = True
        conNotepanel.BringToFront()
        condBox.Text = Trim(CompSetup0.condition0)
    End Sub

    ''' <summary>
    ''' Writes the note back through loadfiletext with mode 1; condition0 gets a trailing space,
    ''' which the Trim on the next open strips.
    ''' </summary>
    Private Sub condexitBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles condexitBut.Click
        With conditNoteBox
            loadfiletext("condition.fil", .Text, 1)
        End With
        CompSetup0.condition0 = condBox.Text & " "
        conNotepanel.Visible = False
    End Sub

    ''' <summary>
    ''' Ticking the print-conditions box opens the conditions panel so the text can be checked
    ''' before printing.
    ''' </summary>
    Private Sub prnCondCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles prnCondCk.Click
        If prnCondCk.Checked = True Then
            CondishBut_Click(sender, e)
        End If
    End Sub

    Private Sub conditNoteBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles conditNoteBox.Enter
        InvTopForm.C1Spell1.CheckTyping(conditNoteBox)
    End Sub

    ''' <summary>
    ''' Checks the short condition, then the note; a cancel in the first dialog skips the second,
    ''' and the finished message shows only when neither was cancelled.
    ''' </summary>
    Private Sub spellnoteBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles spellnoteBut.Click
        condBox.Text = InvTopForm.C1Spell1.CheckString(condBox.Text, CType(1, C1.Win.C1Spell.BadWordDialogEnum))
        If InvTopForm.C1Spell1.CancelSpelling = False Then
            conditNoteBox.Text = InvTopForm.C1Spell1.CheckString(conditNoteBox.Text, CType(1, C1.Win.C1Spell.BadWordDialogEnum))
            If InvTopForm.C1Spell1.CancelSpelling = False Then
                MessageBox.Show("**** SPELL CHECKING FINISHED. ****", "Spelling", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If
        End If

    End Sub

    Private Sub condBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles condBox.Enter
        InvTopForm.C1Spell1.CheckTyping(condBox)
    End Sub
#End Region

#Region "Total Page prn"
    ''' <summary>
    ''' payoptPrn becomes 1 only on a Yes answer. utilform then asks for a page count; 0, blank or
    ''' non-numeric gives copys 0 and returns without printing.
    ''' </summary>
    Private Sub BackPrnBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackPrnBut.Click
        payoptPrn = 0


        If MsgBox("Do you wish to Print " & "Payment Details as well as Conditions of Sales.", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Print Conditions") = MsgBoxResult.Yes Then
            payoptPrn = 1
        End If

        utilform.inputPanel.Visible = True
        utilform.InputLabel.Text = "How many pages do you wish to print?"
        utilform.InputLabel.BackColor = System.Drawing.Color.LightGray
        utilform.TextBox.Text = "1"
        utilform.Width = 239
        utilform.ShowDialog()
        copys = Val(utilform.TextBox.Text)
        If copys = 0 Then
            Activate()
            BringToFront()
            Exit Sub
        End If
        doctype = 6 ' conditions of sale invoice directly of sold items
        listForm.printtype()
        Activate()
        BringToFront()
    End Sub

    ''' <summary>
    ''' A zero invTotArayEndi means no current totals (any filter click clears it). With more than
    ''' one row, entries 1..invTotArayEndi are sorted with selector 1 before doctype 9 prints.
    ''' </summary>
    Private Sub ActTotPrtBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActTotPrtBut.Click
        If invTotArayEndi = 0 Then
            MsgBox("You will need to re-total again, Press the 'Total as Selected' button.", MsgBoxStyle.DefaultButton1, "Re-total Needed")
            Exit Sub
        End If
        doctype = 9
        copys = 1



        If invTotArayEndi > 1 Then
            ArraySort(invtotaray0, 1, 1, invTotArayEndi)
        End If
        listForm.printtype()

        Activate()
        BringToFront()
    End Sub

    ''' <summary>
    ''' Same guard as above, but sorts with selector 2 and prints doctype 8.
    ''' </summary>
    Private Sub listTotBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listTotBut.Click
        If invTotArayEndi = 0 Then
            MsgBox("You will need to re-total again, Press the 'Total as Selected' button.", MsgBoxStyle.DefaultButton1, "Re-total Needed")
            Exit Sub
        End If
        doctype = 8
        copys = 1

        If invTotArayEndi > 1 Then
            ArraySort(invtotaray0, 2, 1, invTotArayEndi)
        End If
        listForm.printtype()
        Activate()
        BringToFront()
    End Sub

    ''' <summary>
    ''' Same guard; doctype 7 prints the rows in their current order without sorting.
    ''' </summary>
    Private Sub printBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printBut.Click
        If invTotArayEndi = 0 Then
            MsgBox("You will need to re-total again, Press the 'Total as Selected' button.", MsgBoxStyle.DefaultButton1, "Re-total Needed")
            Exit Sub
        End If
        doctype = 7
        copys = 1

        listForm.printtype()

        Activate()
        BringToFront()
    End Sub

    Private Sub posBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles posBut.Click
        comForm.ShowDialog()
        Activate()
        BringToFront()
    End Sub

    Private Sub pricebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pricebut.Click
        loadprogram("Stock.exe")
    End Sub

    Private Sub ordbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ordbut.Click
        loadprogram("Order.exe")
    End Sub

    Private Sub phonebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles phonebut.Click
        loadprogram("Phone.exe")
    End Sub

    Private Sub diraybut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles diraybut.Click
        loadprogram("Diary.exe")
    End Sub

    ''' <summary>
    ''' Escape and F1 reuse the main and help button handlers with 0 as sender, and SuppressKeyPress
    ''' keeps the key from reaching the focused control.
    ''' </summary>
    Private Sub invform_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.Escape Then
            mainbut_Click(0, e)
            e.SuppressKeyPress = True
        End If

        If e.KeyData = Keys.F1 Then
            helpBut_Click(0, e)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub pointbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pointbut.Click
        loadprogram("point.exe")
    End Sub
#End Region

    ''' <summary>
    ''' Same single-character test as PreToTotBox: text not found in the list becomes "A".
    ''' </summary>
    Private Sub PreBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreBox.TextChanged
        If InStr("ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789", PreBox.Text) = 0 Then
            PreBox.Text = "A"
        End If
    End Sub

    ''' <summary>
    ''' PreviewKeyDown runs before the key is handled, so a typed character replaces the whole
    ''' prefix instead of being appended.
    ''' </summary>
    Private Sub PreToTotBox_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles PreToTotBox.PreviewKeyDown
        PreToTotBox.SelectAll()
    End Sub

    ''' <summary>
    ''' Tax-inclusive unit prices and the ex-tax total can't be on together: ticking this clears and
    ''' locks ExtaxTotCk.
    ''' </summary>
    Private Sub UnitWithTaxCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnitWithTaxCk.CheckedChanged
        If UnitWithTaxCk.Checked = True Then
            ExtaxTotCk.Checked = False
            ExtaxTotCk.Enabled = False
        Else
            ExtaxTotCk.Enabled = True
        End If
    End Sub

    Private Sub wagesBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wagesBut.Click
        loadprogram("Wages.exe")
    End Sub

    ''' <summary>
    ''' Raising Top from 3 to 1 lifts the hovered button two pixels; MouseLeave puts it back at 3.
    ''' </summary>
    Private Sub mainbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles mainbut.MouseEnter, setupBut.MouseEnter, totalBut.MouseEnter, invSetupBut.MouseEnter
        sender.top = 1
        helpbox.Text = sender.tag
    End Sub

    Private Sub mainbut_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles mainbut.MouseLeave, setupBut.MouseLeave, totalBut.MouseLeave, invSetupBut.MouseLeave
        sender.top = 3
    End Sub

    Private Sub memoBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles memoBut.Click
        loadprogram("memomail.exe")
    End Sub

    Private Sub menuBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuBut.Click
        loadprogram("menu.exe")
    End Sub

    Private Sub jobBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles jobBut.Click
        jobForm.Show()
    End Sub

    ''' <summary>
    ''' TaxxQutCk is only usable while taxpriceCk is ticked, and unticking clears it.
    ''' </summary>
    Private Sub taxpriceCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles taxpriceCk.CheckedChanged
        If taxpriceCk.Checked = False Then
            TaxxQutCk.Checked = False
            TaxxQutCk.Enabled = False
        Else
            TaxxQutCk.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Retail and bin are exclusive: retail clears and locks BinCk, and discountChk is enabled only
    ''' with retail, being cleared when retail is unticked.
    ''' </summary>
    Private Sub RetailCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RetailCk.CheckedChanged
        If RetailCk.Checked = True Then
            BinCk.Checked = False
            BinCk.Enabled = False
            discountChk.Enabled = True
        Else
            BinCk.Enabled = True
            discountChk.Enabled = False
            discountChk.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' The reverse lock: ticking bin clears and disables RetailCk.
    ''' </summary>
    Private Sub BinCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BinCk.CheckedChanged
        If BinCk.Checked = True Then
            RetailCk.Checked = False
            RetailCk.Enabled = False
        Else
            RetailCk.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' A mouse click on any filter control marks the totals stale so the print buttons demand a
    ''' re-total; keyboard edits raise no Click and leave the flag as it was.
    ''' </summary>
    Private Sub PreToTotBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PreToTotBox.Click, FromNumBox.Click, toNumBox.Click, monBox.Click, YearBox.Click, MYOpt.Click, _
    YOpt.Click, noDateOpt.Click, noFindOpt.Click, JobOpt.Click, SpareOpt.Click, CodeOpt.Click, FindBox.Click, jobCk.Click, bOrdCk.Click, salesCk.Click, servmanCk.Click, salesCombo.Click
        invTotArayEndi = 0
    End Sub

    ''' <summary>
    ''' Shows the flash image and the picture's Tag help text while the mouse is over it.
    ''' </summary>
    Private Sub PictureBox1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseEnter
        flash.Visible = True
        helpbox.Text = sender.tag
    End Sub

    Private Sub PictureBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        flash.Visible = False
    End Sub

    ''' <summary>
    ''' Salesperson and serviceman filters share salesCombo, so ticking one unticks the other.
    ''' </summary>
    Private Sub salesCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles salesCk.CheckedChanged
        If salesCk.Checked = True Then
            servmanCk.Checked = False
        End If

    End Sub

    Private Sub servmanCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles servmanCk.CheckedChanged
        If servmanCk.Checked = True Then
            salesCk.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Sets the shared list globals for an unfiltered invoice list, swaps to listForm with its
    ''' panels disabled, then runs its all-invoices handler directly.
    ''' </summary>
    Private Sub listAllInvBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listAllInvBut.Click
        InvNumber = 0
        listreturn = 0
        listtype = 2
        custrecnum = 0
        custrecnum = 0
        listForm.Show()
        Me.Hide()
        listForm.howToLabel.Visible = False
        listForm.FindTopLabel.Text = "List Invoices For All Accounts"
        toptext = "Invoices For All Accounts"
        listForm.listPanel.Enabled = False
        listForm.toppanel.Enabled = False
        listForm.AllBut_Click(Nothing, Nothing)
    End Sub


    ''' <summary>
    ''' PrintFont0 is assigned before the Try, so it keeps the new name even when building the font
    ''' fails and the save is skipped.
    ''' </summary>
    Private Sub FontCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FontCombo.SelectedIndexChanged
        CompSetup0.PrintFont0 = Trim(FontCombo.Text)

        Try
            FontCombo.Font = New Font(Trim(CompSetup0.PrintFont0), 10, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            saveone("InvSetup" & computer & ".fil", 0, 1, 7, compsetupln)
        Catch ex As Exception
            MsgBox("Can't load Font Select Another" & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same set-up as listing all invoices, but runs listForm's not-paid handler.
    ''' </summary>
    Private Sub notpaidlistBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles notpaidlistBut.Click
        InvNumber = 0
        listreturn = 0
        listtype = 2
        custrecnum = 0
        custrecnum = 0
        listForm.Show()
        Me.Hide()
        listForm.howToLabel.Visible = False
        listForm.FindTopLabel.Text = "List Invoices For All Accounts"
        toptext = "Invoices For All Accounts"
        listForm.listPanel.Enabled = False
        listForm.toppanel.Enabled = False
        listForm.npaidBut_Click(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' RepNoPrtCk and sermanCk are mutually exclusive; each unticks the other when ticked.
    ''' </summary>
    Private Sub RepNoPrtCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepNoPrtCk.CheckedChanged
        If RepNoPrtCk.Checked = True Then
            sermanCk.Checked = False
        End If

    End Sub

    Private Sub sermanCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sermanCk.CheckedChanged
        If sermanCk.Checked = True Then
            RepNoPrtCk.Checked = False
        End If

    End Sub

End Class
