' Prepares a pay-to-ledger entry from the first element of ivpayaray0, filling the pay date,
' category, bank, deposit, amount, personal-share and tax fields each time the form is shown. The
' pay month and year live in shared variables (paydatemonth0, paydateyear0), so the month buttons
' and the date label change them and call TaxYearSet. Date fields turn yellow whenever the entry's
' month differs from todayDate0. loadbanklist must fill the bank list before the setup code
' selects an item by index. Exiting only hides the form, so Load runs once while the
' VisibleChanged setup runs again on every showing.
Partial Public Class Payform
    Inherits System.Windows.Forms.Form

    Private Sub inputform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The title is built from the current working directory and bizName.
        Me.Text = CurDir() + "\ Invoices - " + bizName
        mainpanel.Dock = DockStyle.Fill
        mainpanel.Enabled = True
    End Sub

    Private Sub inputform_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
        ' VisibleChanged also fires when the form is hidden, so setup is skipped in that case.
        If Me.Visible = False Then
            Exit Sub
        End If
        namebox.Focus()
        Me.Width = 645
        Me.Height = 579

        ' A pay year or month that evaluates to zero means no pay date has been chosen yet, so
        ' today's parts are used. Otherwise the earlier pay date is kept across showings.
        If Val(paydateyear0) = 0 Or Val(paydatemonth0) = 0 Then
            datelabel.Text = datemonth0 + datedash0 + dateyear0
            paydateyear0 = dateyear0
            paydatemonth0 = datemonth0
            paydateday0 = dateday0
        End If
        filedate0 = paydatemonth0 + datedash0 + paydateyear0
        datelabel.Text = paydatemonth0 + datedash0 + paydateyear0
        ' Both values are compared as plain strings, so they must share the month + datedash0 +
        ' year format.
        If todayDate0 <> filedate0 Then
            datelabel.BackColor = Color.Yellow
        Else
            datelabel.BackColor = Color.White
        End If
        catnum = Val(CompSetup0.incat0)
        ' Valid category numbers are 101 to 150. Anything else falls back to 101 before cat0 is
        ' indexed, including an empty setup value, which Val turns into 0.
        If catnum > 150 Or catnum < 101 Then
            catnum = 101
        End If
        catnamelabel.Text = Trim$(cat0(catnum).catnam0) + " / " + Trim$(cat0(catnum).Field10) + " / " + Trim$(cat0(catnum).Field20) + " / " + Trim$(cat0(catnum).Field30) + " / " + Trim$(cat0(catnum).Field40)
        If catnum > 150 Or catnum < 101 Then
            catnum = 101
        End If
        catnumlabel.Text = Str$(catnum)

        dateMdnbut.Visible = True
        dateMupbut.Visible = True

        topLabel.Text = "  Pay to Ledger"
        banklabel.Text = "To Bank No."
        loadbanklist()
        ' The category's default bank overrides the company default, which overrides any banknum
        ' left from before. A result outside 1 to 40 becomes bank 1. For example, setup 3 with
        ' category 0 gives bank 3 and list index 2.
        If CInt(Val(CompSetup0.inbank0)) > 0 Then
            banknum = Val(CompSetup0.inbank0)
        End If
        If CInt(Val(cat0(catnum).defBank0)) > 0 Then
            banknum = Val(cat0(catnum).defBank0)
        End If
        If banknum > 0 And banknum < 41 Then
            banklistindex = banknum - 1
            bankbox.Text = Trim$(Str$(banknum))
        Else
            banknum = 1
            banklistindex = 0
            bankbox.Text = "1"
        End If
        ' List indexes start at 0 while bank numbers start at 1. This relies on loadbanklist
        ' having added all 40 items.
        banklist.Items(banklistindex).Focused = True
        banklist.Items(banklistindex).Selected = True

        depospanel.Visible = True
        DepRemitLabel.Text = "Include in the Deposit Slip"
        depospanel.Visible = True
        If depyesbut.Checked = True Then
            bknamebox.Enabled = True
            bknamebox.BackColor = Color.White
            bkbranchbox.Enabled = True
            bkbranchbox.BackColor = Color.White
            bkacctbox.Enabled = True
            bkacctbox.BackColor = Color.White
            ' The deposit file name is made from taxyear, "DL", the bank number and ".led". The
            ' label shows the deposit number of the deposit0 entry at deposENDI.
            Call LOADFile(taxyear + "DL" + Trim$(bankbox.Text) + ".led", deposENDI, 7, depln)
            deposlabel.Text = deposit0(deposENDI).deposnum0
        Else
            bknamebox.Enabled = False
            bknamebox.BackColor = RGB(247, 237, 202)
            bkbranchbox.Enabled = False
            bkbranchbox.BackColor = RGB(247, 237, 202)
            bkacctbox.Enabled = False
            bkacctbox.BackColor = RGB(247, 237, 202)
            deposlabel.Text = " "
        End If
        'the above block checks to see if deposit is indicated
        namebox.Text = Trim$(ivpayaray0(0).name0)
        cqhbox.Text = ""
        ' A day already typed is kept. The pay date's day is used only when the box is empty or
        ' zero.
        If Val(daybox.Text) = 0 Then
            daybox.Text = Format(Val(paydateday0), "#00")
        End If
        ' The day is flagged when it is not today's day or when the month differs from the current
        ' one.
        If Val(daybox.Text) <> Microsoft.VisualBasic.Day(Now) Or todayDate0 <> filedate0 Then
            daybox.BackColor = Color.Yellow
        Else
            daybox.BackColor = Color.White
        End If
        amtbox.Text = Format(Val(ivpayaray0(0).invTotal0), "0.00")
        ' The personal share is "c" when the category has a percentage and "0" otherwise.
        ' askPersonal0 = 2 forces "0", and askPersonal0 = 1 computes amount × percent / 100. For
        ' example, 200.00 at 25 gives 50.00.
        If Val(cat0(catnum).catper0) <> 0 Then
            personbox.Text = "c"
        Else
            personbox.Text = "0"
        End If
        If Val(cat0(catnum).askPersonal0) = 2 Then
            personbox.Text = "0"
        End If
        If Val(amtbox.Text) <> 0 And Val(cat0(catnum).catper0) <> 0 And Val(cat0(catnum).askPersonal0) = 1 Then
            I = Val(cat0(catnum).catper0)
            personbox.Text = Format(Val(amtbox.Text) * (I / 100), "0.00")
        End If
        ' Tax starts from GettaxonsubF and is zeroed when asktax0 = 2. When asktax0 = 1 and the
        ' amount is nonzero, it is instead extracted as tax-inclusive: amount / (100 + rate) ×
        ' rate. For example, 110.00 at a rate of 10 gives 10.00.
        taxbox.Text = Format(GettaxonsubF(Val(amtbox.Text), Val(ivpayaray0(0).invTotal0), Val(ivpayaray0(0).invtaxtot0)), "0.00")
        If Val(cat0(catnum).asktax0) = 2 Then
            taxbox.Text = "0"
        End If
        If Val(amtbox.Text) <> 0 Then
            If Val(cat0(catnum).asktax0) = 1 Then
                taxbox.Text = Format(Val(amtbox.Text) / (100 + Val(AllSetup0.taxdefault0)) * Val(AllSetup0.taxdefault0), "0.00")
            End If
        End If

        ' crdate0 is read as a four-character year followed by a two-character month and shown as
        ' YYYY-MM.
        creatbox.Text = Mid(ivpayaray0(0).crdate0, 1, 4) + "-" + Mid(ivpayaray0(0).crdate0, 5, 2)
        custrecnum = Val(ivpayaray0(0).Actnum0)
        ' For account numbers above 1, the customer bank record is loaded into custbank0.
        ' Otherwise custbank0 gets blank bank details and the invoice name.
        If custrecnum > 1 Then
            Call loadone("ANamebank.bw1", 0, custrecnum, 14, 128)
        Else
            custbank0.CustBankName0 = " "
            custbank0.CustBankBranch0 = " "
            custbank0.CustBankActName0 = Trim$(ivpayaray0(0).name0)
        End If
        ' The bank boxes are always blanked here. They are refilled only through depyesbut_Click
        ' further down.
        bknamebox.Text = " "
        bkbranchbox.Text = " "
        bkacctbox.Text = " "

        If custrecnum > 1 Then
            desbox.Text = Trim$(custbank0.description0)
        Else
            desbox.Text = " "
        End If
        ' The "(staff) " tag is prefixed only if it is not already present, so showing the form
        ' again does not add it twice.
        If InStr(desbox.Text, "(" + Trim$(ivpayaray0(0).Staff0) + ") ") = 0 Then
            desbox.Text = "(" + Trim$(ivpayaray0(0).Staff0) + ") " + Trim$(desbox.Text)
        End If
        If depyesbut.Checked = True And custrecnum > 1 Then
            Call depyesbut_Click(e, Nothing)
        End If
        desbox.Focus()
    End Sub

    Private Sub loadbanklist()
        banklist.Items.Clear()
        Call LOADFile("bank.fil", 40, 8, bkln)
        ' Each of the 40 slots gets a two-digit prefix, for example 7 becomes "07 - name". A
        ' nonzero reconlock0 marks the bank as locked and colours it salmon.
        For I = 1 To 40
            If Val(bank0(I).reconlock0) <> 0 Then
                banklist.Items.Add(Microsoft.VisualBasic.Right$("0" + LTrim(Str(I)), 2) + " - " + Trim$(bank0(I).bankname0) + " (locked) ").BackColor = Color.LightSalmon

            Else
                banklist.Items.Add(Microsoft.VisualBasic.Right$("0" + LTrim(Str(I)), 2) + " - " + Trim$(bank0(I).bankname0)).BackColor = Color.LightYellow
            End If
        Next I
    End Sub
    Private Sub dateMupbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dateMupbut.Click
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' The month string is incremented and padded to two digits. "12" becomes "13", which rolls
        ' over to "01" of the next year.
        paydatemonth0 = Microsoft.VisualBasic.Right$("0" + LTrim(Str$(Val(paydatemonth0) + 1)), 2)
        If Val(paydatemonth0) > 12 Then
            paydateyear0 = LTrim(Str$(Val(paydateyear0) + 1))
            paydatemonth0 = "01"
        End If
        ' TaxYearSet runs after the month and year change and before the labels are refreshed.
        Call TaxYearSet()
        datelabel.Text = paydatemonth0 + datedash0 + paydateyear0
        filedate0 = paydatemonth0 + datedash0 + paydateyear0
        If todayDate0 <> filedate0 Then
            datelabel.BackColor = Color.Yellow
            daybox.BackColor = Color.Yellow
        Else
            datelabel.BackColor = Color.White
            ' When the month matches the current one, the day box is still flagged if its day is
            ' not today's.
            If Val(daybox.Text) <> Microsoft.VisualBasic.Day(Now) Then
                daybox.BackColor = Color.Yellow
            Else
                daybox.BackColor = Color.White
            End If
        End If
        namebox.Focus()
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

    Private Sub datelabel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles datelabel.Click
        ' Clicking the date label resets the pay date to today and clears both highlights.
        paydateyear0 = dateyear0
        paydatemonth0 = datemonth0
        paydateday0 = dateday0
        Call TaxYearSet()
        filedate0 = paydatemonth0 + datedash0 + paydateyear0
        datelabel.Text = paydatemonth0 + datedash0 + paydateyear0
        daybox.Text = Format(Val(paydateday0), "#00")
        daybox.BackColor = Color.White
        datelabel.BackColor = Color.White
    End Sub

    Private Sub dateMdnbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dateMdnbut.Click
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' Decrementing "01" gives "00", which rolls back to "12" of the previous year.
        paydatemonth0 = Microsoft.VisualBasic.Right$("0" + LTrim(Str$(Val(paydatemonth0) - 1)), 2)
        If Val(paydatemonth0) < 1 Then
            paydateyear0 = LTrim(Str$(Val(paydateyear0) - 1))
            paydatemonth0 = "12"
        End If
        Call TaxYearSet()
        datelabel.Text = paydatemonth0 + datedash0 + paydateyear0
        filedate0 = paydatemonth0 + datedash0 + paydateyear0
        If todayDate0 <> filedate0 Then
            datelabel.BackColor = Color.Yellow
            daybox.BackColor = Color.Yellow
        Else
            datelabel.BackColor = Color.White
            If Val(daybox.Text) <> Microsoft.VisualBasic.Day(Now) Then
                daybox.BackColor = Color.Yellow
            Else
                daybox.BackColor = Color.White
            End If
        End If
        namebox.Focus()
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

    Private Sub exitinbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitinbut.Click
        ' The form is hidden rather than closed, so its field values persist and the next showing
        ' reruns the VisibleChanged setup.
        namebox.Focus()
        Me.Hide()

    End Sub

End Class
