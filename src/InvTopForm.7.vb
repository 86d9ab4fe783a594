' Switches the invoice screen between a read-only view mode and an edit mode, and copies the
' loaded invoice header record into the on-screen controls. InvMode is the shared state: 0 means
' viewing, 1 means editing. Entering edit mode reloads the header record and checks its lock tag,
' the status-based change PIN and the mobile-unit flag before it sets the lock and saves it back.
' Leaving edit mode saves the invoice and may warn about the credit limit. fillInvoiceBoxs also
' reloads the customer record into custrec0, and the credit-limit check in viewBut_Click reads
' that record.
Partial Public Class InvTopForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the invoice number whose customer memo was last considered in editBut_Click, so a
    ''' starred memo pops up once per invoice rather than on every switch into edit mode.
    ''' </summary>
    Dim memoshowtag As Integer

    Friend WithEvents WordRapCk As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Leaves edit mode, saving first only when the form was actually in a non-zero mode, then
    ''' restyles the form for viewing and makes the header read-only.
    ''' </summary>
    Private Sub viewBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles viewBut.Click
        If Notepanel.Visible = True Then noteexitBut_Click(Nothing, Nothing)
        custlisttype = 1
        ReturnBut_Click(sender, e)
        HotkeyExit_Click(sender, e)
        If InvMode <> 0 Then
            ' Clears the highlight on the current row's boxes and on row 1 before Row is reset, so
            ' no line stays tinted as the active line.
            partbox(Row).BackColor = RGB(240, 240, 240)
            costbox(Row).BackColor = RGB(240, 240, 240)
            taxbox(Row).BackColor = RGB(240, 240, 240)
            sellbox(Row).BackColor = RGB(240, 240, 240)
            Qtybox(Row).BackColor = RGB(240, 240, 240)
            Row = 1
            partbox(Row).BackColor = RGB(240, 240, 240)
            costbox(Row).BackColor = RGB(240, 240, 240)
            taxbox(Row).BackColor = RGB(240, 240, 240)
            sellbox(Row).BackColor = RGB(240, 240, 240)
            Qtybox(Row).BackColor = RGB(240, 240, 240)
            InvMode = 0
            partbox(1).Select()
            namebox.Select()
            fillInvoiceRecToSave()
            saveInvoice(Pre, InvNumber)
            ' The credit check runs only for the statuses listed in the string, because InStr
            ' returns 0 when stat0 is not one of them.
            If InStr("NHLBJ", IvTopRec0.stat0) > 0 Then
                findDue()
                ' A limit of zero or blank means no limit, since the second test skips it.
                ' Example: limit 1000, Due(0) 800 and overDue(0) 300 give 1100, so the message
                ' reports over by 100.
                If Due(0) + overDue(0) > Val(custrec0.CredLimit0) And Val(custrec0.CredLimit0) > 0 Then
                    MsgBox("This Customer has gone over their Credit Limit !" + Chr(13) + "Do you have Permission to Exceed the " + Format(Val(custrec0.CredLimit0), "c") + " Limit!" + Chr(13) + "If Not Please Fix!    OVER BY " + Format(Due(0) + overDue(0) - Val(custrec0.CredLimit0), "c"), MsgBoxStyle.Exclamation, "Danger")
                End If
            End If
        End If
        ' Set again here because the branch above is skipped when the form was already in view
        ' mode.
        InvMode = 0
        StockPanel.Visible = False
        Me.BackColor = RGB(230, 209, 173)
        Me.BackgroundImage = BrPan.BackgroundImage
        Panel1.BackgroundImage = barBr.BackgroundImage
        TopPanelEnabled(False)
        Label87.Left = 134
        Label88.Width = 12
        EditButPanel.Visible = False
        EditTopPanel.Visible = True
        ViewButPanel.Visible = True
        FindOPTPanel.Visible = False
        picturePanel.Visible = False
        newinvtag = 0

    End Sub
    ''' <summary>
    ''' Enters edit mode for the current invoice, after the lock, PIN and mobile-unit checks. Any
    ''' refusal exits before InvMode changes, so the form stays in view mode.
    ''' </summary>
    Private Sub editBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editBut.Click
        If InvMode = 1 Then Exit Sub
        If Notepanel.Visible = True Then noteexitBut_Click(Nothing, Nothing)
        ReturnBut_Click(sender, e)
        HotkeyExit_Click(sender, e)
        ' Existing invoices are rechecked from disk: only newinvtag <= 0 with InvMode other than 2
        ' reaches the lock and PIN checks. Record InvNumber of invtop.iv3 is read so a lock set by
        ' another workstation is seen.
        If (newinvtag <= 0) And (InvMode <> 2) Then
            loadone(Pre + "invtop.iv3", 0, InvNumber, 20, IvTopLn)
            If IvTopRec0.locktag0 = "1" Then
                If MsgBox("This Invoice is tagged as being edited by another user." + Chr(13) + _
                          "Please check, if not press Yes to override tag.", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Networking Warning") = MsgBoxResult.Yes Then
                    ' Overriding the lock needs both a Yes answer and typing OK; UCase makes "ok"
                    ' or "Ok" count too. Anything else abandons the edit.
                    If UCase(inputboxf(Me, " Network Locked Invoice", "Type in the word 'OK' to Enter Network Locked Invoice", "")) = "OK" Then
                        loadInvoice(Pre, InvNumber)
                        fillInvoiceBoxs()

                    Else
                        Exit Sub
                    End If

                Else
                    Exit Sub

                End If
            End If
            If InStr("NJLHB", IvTopRec0.stat0) > 0 Then
                ' A pin value that Val reads as 0, including blank, turns the PIN prompt off.
                ' PasswordForm is expected to leave password at 0 when entry fails, which cancels
                ' the edit.
                If Val(Trim(pinSetup0.pinChangeIv0)) <> 0 Then
                    PasswordForm.Label2.Text = "Invoice Change Pin"
                    password = 12
                    PasswordForm.ShowDialog()
                    Me.Activate()
                    Me.BringToFront()
                    If password = 0 Then Exit Sub
                End If

            End If
        End If
        If InvMode = 0 Then
            loadInvoice(Pre, InvNumber)
            fillInvoiceBoxs()
        End If
        ' With memoshowtag already equal to InvNumber, the memo step is skipped. Only a memo whose
        ' first character is "*" is shown, and only for an existing invoice opened from view mode.
        If memoshowtag <> InvNumber Then
            If (InvMode = 0) And (newinvtag = 0) Then
                loadone("ANameMemo.bw1", 0, custrecnum, 11, 256)
                If Mid(memo0.TextMemo0, 1, 1) = "*" Then MsgBox(memo0.TextMemo0, , "Customers Memo")
            End If
            memoshowtag = InvNumber
        End If
        ' Records the prefixed number of the last invoice opened for editing in this computer's
        ' own setup file.
        CompSetup0.LastEditIvNum0 = Pre + InvNumber.ToString
        saveone("InvSetup" + computer + ".fil", 0, 1, 7, compsetupln)
        ' Invoices not flagged SENT skip straight to cont. For SENT ones, answering No leaves
        ' without changing mode.
        If UCase(Trim(IvTopRec0.pda0)) <> "SENT" Then GoTo cont
        If MsgBox(" THIS INVOICE HAS BEEN SENT TO A MOBILE UNIT " + Chr(13) + _
                  " And Should Not Be Changed ! " + Chr(13) + _
                         " Press YES to Change " + Chr(13) + _
                         " Press NO to Exit", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.SystemModal, "Warning Invoice Should Not Be Changed ") = MsgBoxResult.No Then Exit Sub
cont:

        InvMode = 1
        picturePanel.Visible = False
        StockPanel.Visible = False
        TopPanelEnabled(True)
        Me.BackColor = RGB(215, 238, 187)
        Me.BackgroundImage = GrPan.BackgroundImage
        Panel1.BackgroundImage = barGr.BackgroundImage
        Label87.Left = 258
        Label88.Width = 138
        If CompSetup0.wordRAP0 = "1" Then
            WordRapCk.Checked = True
        Else
            WordRapCk.Checked = False
        End If
        EditTopPanel.Visible = True
        ViewButPanel.Visible = False
        EditButPanel.Visible = True
        FindOPTPanel.Visible = False
        ' Writing locktag0 = "1" back to invtop.iv3 is what makes the warning above appear for
        ' other users who open this invoice for editing.
        IvTopRec0.locktag0 = "1"
        saveone(Pre + "invtop.iv3", 0, InvNumber, 20, IvTopLn)

        ' Focus goes to the name box for a new invoice still on account 1 and for paid invoices.
        ' Otherwise it goes to the part box of the current line.
        If (newinvtag = 1) And (Val(IvTopRec0.Actnum0) = 1) Then
            namebox.Select()
            Exit Sub
        End If
        If IvTopRec0.stat0 = "P" Then
            namebox.Select()
            Exit Sub
        End If
        partbox(Row).Select()
    End Sub
    ''' <summary>
    ''' Passing False makes the header fields read-only and disables the combos, status panel and
    ''' printed/emailed boxes. True reverses this.
    ''' </summary>
    Sub TopPanelEnabled(ByVal tf As Boolean)
        namebox.ReadOnly = Not tf
        firstBox.ReadOnly = Not tf
        contactBox.ReadOnly = Not tf
        addBox.ReadOnly = Not tf
        CityBox.ReadOnly = Not tf
        PostBox.ReadOnly = Not tf
        PhBox.ReadOnly = Not tf
        FaxBox.ReadOnly = Not tf
        MobBox.ReadOnly = Not tf
        ABNBox.ReadOnly = Not tf
        OrdBox.ReadOnly = Not tf
        jobBox.ReadOnly = Not tf
        SpareBox.ReadOnly = Not tf
        CodeBox.ReadOnly = Not tf
        DayBox.ReadOnly = Not tf
        MonBox.ReadOnly = Not tf
        YearBox.ReadOnly = Not tf
        CrDateBox.ReadOnly = Not tf
        AgeBox.ReadOnly = Not tf
        TermBox.ReadOnly = Not tf
        RateBox.ReadOnly = Not tf
        StaffBox.ReadOnly = Not tf
        AddressCombo.Enabled = tf
        pdaBox.Enabled = tf
        jobStatCombo.Enabled = tf
        StatPanel.Enabled = tf
        YesEmailedCk.Enabled = tf
        YesPrintedCk.Enabled = tf
    End Sub

    ''' <summary>
    ''' Totals are recalculated first, then every header control is filled from IvTopRec0, which
    ''' must already be loaded.
    ''' </summary>
    Private Sub fillInvoiceBoxs()
        Dim ex As Exception
        InvReTotal()
        Try
            ' A linked account is shown in brackets first, for example "(12) 45 - " followed by
            ' the name. If the account number cannot be used to index custaray0, the exception is
            ' caught and only the number is shown.
            If Val(IvTopRec0.LinkedActnum0) > 0 Then
                toplabel.Text = "(" + Trim(IvTopRec0.LinkedActnum0) + ") " + Trim(IvTopRec0.Actnum0) + " - " + Trim(custaray0(Val(IvTopRec0.Actnum0)).name0)
            Else
                toplabel.Text = Trim(IvTopRec0.Actnum0) + " " + Trim(custaray0(Val(IvTopRec0.Actnum0)).name0)
            End If
        Catch ex
            MsgBox("No Account was found for this Account Number", MsgBoxStyle.Exclamation)
            toplabel.Text = Trim(IvTopRec0.Actnum0)
        End Try
        ' Val drops padding from the stored record number, so a stored "0042" with prefix "A"
        ' displays as A42.
        invnumLabel.Text = IvTopRec0.IPre0 + (Val(IvTopRec0.recordnum0)).ToString
        namebox.Text = Trim(IvTopRec0.name0)
        firstBox.Text = Trim(IvTopRec0.first0)
        ' add2tag0 of 0 selects the main address (combo index 0); any other value shows the
        ' delivery address fields (index 1). checkstop is 1 only while the index is set.
        If Val(IvTopRec0.add2tag0) = 0 Then
            checkstop = 1
            AddressCombo.SelectedIndex = 0
            checkstop = 0
            addBox.Text = Trim(IvTopRec0.add0)
            CityBox.Text = Trim(IvTopRec0.city0)
            PostBox.Text = Trim(IvTopRec0.post0)
        Else
            checkstop = 1
            AddressCombo.SelectedIndex = 1
            checkstop = 0
            addBox.Text = Trim(IvTopRec0.Dadd0)
            CityBox.Text = Trim(IvTopRec0.Dcity0)
            PostBox.Text = Trim(IvTopRec0.Dpost0)
        End If
        ABNBox.Text = Trim(IvTopRec0.taxnum0)
        OrdBox.Text = Trim(IvTopRec0.order0)
        jobBox.Text = Trim(IvTopRec0.job0)
        ' RTrim on the second part keeps its leading spaces, which separate it from the first
        ' part.
        SpareBox.Text = Trim(IvTopRec0.spare10) + RTrim(IvTopRec0.spare20)
        CodeBox.Text = Trim(IvTopRec0.code0)
        DayBox.Text = Trim(IvTopRec0.IDay0)
        MonBox.Text = Trim(IvTopRec0.IMonth0)
        YearBox.Text = Trim(IvTopRec0.IYear0)
        ' crdate0 is stored year-first (characters 1–4 year, 5–6 month, 7–8 day) and is rearranged
        ' into day-month-year order with dashes.
        CrDateBox.Text = Mid(Trim(IvTopRec0.crdate0), 7, 2) + "-" + Mid(Trim(IvTopRec0.crdate0), 5, 2) + "-" + Mid(Trim(IvTopRec0.crdate0), 1, 4)
        AgeBox.Text = Trim(IvTopRec0.md0)
        TermBox.Text = Trim(IvTopRec0.term0)
        TextBox401.Text = Trim(IvTopRec0.PaymentType0)
        checkstop = 1
        RateBox.Text = Trim(IvTopRec0.rate0)
        checkstop = 0
        StaffBox.Text = Trim(IvTopRec0.Staff0)
        contactNumbox.Text = IvTopRec0.contactnum0
        contactBox.Text = Trim(IvTopRec0.contact0)
        PhBox.Text = Trim(IvTopRec0.ph0)
        FaxBox.Text = Trim(IvTopRec0.fax0)
        MobBox.Text = Trim(IvTopRec0.MOB0)
        ' The staff and service boxes hold user numbers used to index User0. A blank box gives Val
        ' of 0 and so reads entry 0.
        salespL.Text = ("Sales = " + Trim(User0(Val(StaffBox.Text)).username0))
        serviceBox.Text = Trim(IvTopRec0.ServiceMan0)
        serviceLabel.Text = ("Service = " + Trim(User0(Val(serviceBox.Text)).username0))
        Timebox.Text = Trim(IvTopRec0.time0)
        ehrsBox.Text = Trim(IvTopRec0.JobHours0)
        ' A blank pda flag is replaced with "None" in the record itself. Any value other than
        ' SYNC, SENT or DONE (any case) leaves the combo at index 0.
        If UCase(IvTopRec0.pda0.Trim) = "" Then IvTopRec0.pda0 = "None"

        pdaBox.SelectedIndex = 0
        If UCase(IvTopRec0.pda0.Trim) = "SYNC" Then pdaBox.SelectedIndex = 1
        If UCase(IvTopRec0.pda0.Trim) = "SENT" Then pdaBox.SelectedIndex = 2
        If UCase(IvTopRec0.pda0.Trim) = "DONE" Then pdaBox.SelectedIndex = 3
        jobStatCombo.SelectedIndex = CInt(Val(IvTopRec0.JobStat0))
        Label104.Text = "Created Date"
        If Val(IvTopRec0.printStat0) = 1 Then YesPrintedCk.Checked = True Else YesPrintedCk.Checked = False
        ' The emailed box is ticked only for a sentEmail0 value of 2, while the printed box needs
        ' 1.
        If Val(IvTopRec0.sentEmail0) = 2 Then YesEmailedCk.Checked = True Else YesEmailedCk.Checked = False
        ' Paid invoices show the payment type in place of the age field. Every other status
        ' restores the age field and the printed-date caption.
        If IvTopRec0.stat0 = "P" Then
            checkstop = 1
            PaidCk.Checked = True
            ' When TaxBeforMarkup0 reads as 0, the "Tax" wording is used on receipts and invoices.
            If Val(AllSetup0.TaxBeforMarkup0) = 0 Then statName = "Tax Invoice Receipt" Else statName = "Receipt"
            Label110.Text = "Paid Date D-M-Y"
            Label105.Visible = False
            AgeBox.Visible = False
            Label84.Visible = True
            TextBox401.Visible = True

        Else
            TextBox401.Visible = False
            Label84.Visible = False
            AgeBox.Visible = True
            Label105.Visible = True
            Label110.Text = "Printed Date D-M-Y"
        End If
        ' Each status sets only its own checkbox and statName, and checkstop stays at 1 until
        ' after TypeLabel is set. A status matching none of these keeps whatever statName held
        ' before.
        If IvTopRec0.stat0 = "N" Then
            checkstop = 1
            InvCk.Checked = True
            If Val(AllSetup0.TaxBeforMarkup0) = 0 Then statName = "Tax Invoice" Else statName = "Invoice"
        End If
        If IvTopRec0.stat0 = "Q" Then
            checkstop = 1
            QuoteCk.Checked = True
            statName = "Quote"
        End If
        If IvTopRec0.stat0 = "L" Then
            checkstop = 1
            LaybuyCk.Checked = True
            If Val(AllSetup0.TaxBeforMarkup0) = 0 Then statName = "Lay By Tax Invoice" Else statName = "Lay By Invoice"
        End If
        If IvTopRec0.stat0 = "J" Then
            checkstop = 1
            JobCk.Checked = True
            statName = "Job Card"
            Label104.Text = "  Job Date"

        End If
        If IvTopRec0.stat0 = "H" Then
            checkstop = 1
            HireCk.Checked = True
            If Val(AllSetup0.TaxBeforMarkup0) = 0 Then statName = "Hire Tax Invoice" Else statName = "Hire Invoice"
        End If
        If IvTopRec0.stat0 = "E" Then
            checkstop = 1
            EstCk.Checked = True
            statName = "Estimate"
        End If
        If IvTopRec0.stat0 = "B" Then
            checkstop = 1
            BOrderCk.Checked = True
            statName = "Back Order"

        End If
        TypeLabel.Text = statName
        checkstop = 0
        ' Scrolls the invoice lines panel back to the top for the newly shown invoice.
        invBotPanel.AutoScrollPosition = New System.Drawing.Point(0, 0)
        If IvTopRec0.doctag0 = "1" Then invDocVBut.BackColor = Color.DeepSkyBlue Else invDocVBut.BackColor = Color.Transparent
        If IvTopRec0.doctag0 = "1" Then InvDocBut.BackColor = Color.DeepSkyBlue Else InvDocBut.BackColor = Color.Transparent

        ' Reloads the account's customer record into custrec0. The document-button colour and the
        ' credit check in viewBut_Click both read that record.
        custrecnum = Val(IvTopRec0.Actnum0)
        loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
        If custrec0.doc0 = "1" Then AccDocBut.BackColor = Color.DeepSkyBlue Else AccDocBut.BackColor = Color.Silver
        ' An address qualifies only if "@" is found after at least one character (InStr above 1).
        ' Either the customer's or the invoice's own address lights the email buttons.
        If InStr(custrec0.email0, "@") > 1 Or InStr(IvTopRec0.emailIv0, "@") > 1 Then
            EmailBut.BackColor = Color.LawnGreen
            emailsaveBut.BackColor = Color.LawnGreen
            CEmailBut.BackColor = Color.LawnGreen
        Else
            EmailBut.BackColor = Color.Transparent
            emailsaveBut.BackColor = Color.Transparent
            CEmailBut.BackColor = Color.Silver
        End If

    End Sub


End Class
