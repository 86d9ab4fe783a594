' Copies the invoice form's fields into the shared record IvTopRec0 before saving, and shows one
' invoice line from ivlist0 in the per-row boxes. The save path first recalculates totals through
' InvReTotal, so the totsell, totlabour and totTax fields it formats are current. Most text fields
' are trimmed and given a trailing space. The address boxes are written to either the billing or
' the delivery address, chosen by AddressCombo. calcBotLine retotals only when its row differs
' from lastrow.
Partial Public Class InvTopForm
    Inherits System.Windows.Forms.Form

    Private Sub fillInvoiceRecToSave()
        InvReTotal()
        IvTopRec0.name0 = BCaseF(Trim(namebox.Text), 0, 0) & " "
        If Trim(IvTopRec0.name0) = "" Then
            ' A blank name falls back to the customer entry indexed by the account number, and the
            ' name is shown again in namebox.
            IvTopRec0.name0 = custaray0(Val(IvTopRec0.Actnum0)).name0
            namebox.Text = Trim(IvTopRec0.name0)

        End If
        'first
        IvTopRec0.first0 = BCaseF(Trim(firstBox.Text), 0, 0) & " "

        'contact
        IvTopRec0.contact0 = BCaseF(Trim(contactBox.Text), 0, 0) & " "
        ' Index 0 stores the boxes as the billing address and sets add2tag0 to "0". Any other
        ' index stores them as the delivery address and sets the tag to "1".
        If AddressCombo.SelectedIndex = 0 Then
            IvTopRec0.add2tag0 = "0"
            IvTopRec0.add0 = BCaseF(Trim(addBox.Text), 0, 0) & " "
            IvTopRec0.city0 = BCaseF(Trim(CityBox.Text), 0, 0) & " "
            IvTopRec0.post0 = Trim(PostBox.Text) & " "
        Else
            IvTopRec0.add2tag0 = "1"
            IvTopRec0.Dadd0 = BCaseF(Trim(addBox.Text), 0, 0) & " "
            IvTopRec0.Dcity0 = BCaseF(Trim(CityBox.Text), 0, 0) & " "
            IvTopRec0.Dpost0 = Trim(PostBox.Text) & " "
        End If
        IvTopRec0.ph0 = Trim(PhBox.Text) & " "
        IvTopRec0.fax0 = Trim(FaxBox.Text) & " "
        IvTopRec0.MOB0 = Trim(MobBox.Text) & " "
        IvTopRec0.taxnum0 = Trim(ABNBox.Text) & " "
        IvTopRec0.order0 = Trim(OrdBox.Text) & " "
        IvTopRec0.job0 = Trim(jobBox.Text) & " "
        ' SpareBox is padded and split in two: the first 16 characters go to spare10 and the next
        ' 10 go to spare20. Anything past 26 characters is dropped.
        IvTopRec0.spare10 = Mid(SpareBox.Text + Space(26), 1, 16)
        IvTopRec0.spare20 = Mid(SpareBox.Text + Space(26), 17, 10)
        IvTopRec0.code0 = Trim(CodeBox.Text) & " "
        IvTopRec0.IDay0 = Trim(DayBox.Text)
        IvTopRec0.IMonth0 = Trim(MonBox.Text)
        IvTopRec0.IYear0 = Trim(YearBox.Text)

        ' Reorders text in dd/mm/yyyy form into yyyymmdd by taking characters 7–10, then 4–5, then
        ' 1–2.
        IvTopRec0.crdate0 = Mid(Trim(CrDateBox.Text), 7, 4) & Mid(Trim(CrDateBox.Text), 4, 2) & Mid(Trim(CrDateBox.Text), 1, 2)
        'today date
        IvTopRec0.md0 = Trim(AgeBox.Text)
        'age
        IvTopRec0.term0 = Format(Val(TermBox.Text), "00")
        'Terms
        IvTopRec0.rate0 = Trim(RateBox.Text)
        'hourly rate

        IvTopRec0.Staff0 = Trim(StaffBox.Text) & " "
        IvTopRec0.contactnum0 = contactNumbox.Text
        'salesperson
        IvTopRec0.ServiceMan0 = Trim(serviceBox.Text) & " "
        'serviceman
        IvTopRec0.time0 = Trim(Timebox.Text) & " "
        IvTopRec0.JobHours0 = Trim(ehrsBox.Text) & " "
        IvTopRec0.pda0 = BCaseF(pdaBox.Text, 0, 0)
        ' A blank pda value is stored as "None".
        If IvTopRec0.pda0.Trim() = "" Then IvTopRec0.pda0 = "None"
        IvTopRec0.JobStat0 = jobStatCombo.SelectedIndex.ToString ' jobstatcombo
        ' Rounds the total to the nearest five cents using its last digit. For example, 12.37 has
        ' cents 0.07, which gives 12.37 − 0.02 = 12.35. A total of 12.38 becomes 12.40, and 12.32
        ' becomes 12.30. sgn mirrors this for negatives, so −12.37 becomes −12.35.
        If Val(CompSetup0.round0) = 1 Then
            IvTopRec0.invTotal0 = Format(totsell, "0.00")
            tot = Val(IvTopRec0.invTotal0)
            Dim cents As Decimal = Val(Strings.Right(IvTopRec0.invTotal0, 1)) / 100
            Dim sgn As Decimal = 1
            If tot < 0 Then sgn = -1
            If cents < 0.03 Then tot = tot - sgn * cents
            If cents > 0.02 And cents < 0.08 Then tot = tot - sgn * (cents - 0.05)
            If cents > 0.07 Then tot = tot - sgn * (cents - 0.1)
            IvTopRec0.invTotal0 = Format(tot, "0.00")
        Else
            IvTopRec0.invTotal0 = Format(totsell, "0.00")
        End If
        IvTopRec0.PartPaid0 = Format(Val(IvTopRec0.PartPaid0), "0.00")
        IvTopRec0.LabourTot0 = Format(totlabour, "0.00")
        IvTopRec0.invtaxtot0 = Format(totTax, CF)
        ' Profit excluding tax is the labour margin plus the parts margin, minus the tax total.
        IvTopRec0.ProfitXTaxTot0 = Format(totlabour - labourcost + totparts - Partscost - totTax, "0.00")
        ' Fix truncates toward zero, so 12.9 points are stored as 12.
        IvTopRec0.pointBAL0 = Format(Fix(PointsTot), "0")

        IvTopRec0.locktag0 = "0"
        If YesPrintedCk.Checked = True Then
            IvTopRec0.printStat0 = "1"
        Else
            IvTopRec0.printStat0 = "0"
        End If
        If YesEmailedCk.Checked = True Then
            ' Emailed is stored as "2", while printed uses "1".
            IvTopRec0.sentEmail0 = "2"
        Else
            IvTopRec0.sentEmail0 = "0"
        End If
        ' Each checked box overwrites the one before it, so when several are checked, the last one
        ' in this order sets Stat0.
        If PaidCk.Checked Then IvTopRec0.Stat0 = "P"
        If InvCk.Checked Then IvTopRec0.Stat0 = "N"
        If QuoteCk.Checked Then IvTopRec0.Stat0 = "Q"
        If LaybuyCk.Checked Then IvTopRec0.Stat0 = "L"
        If JobCk.Checked Then IvTopRec0.Stat0 = "J"
        If HireCk.Checked Then IvTopRec0.Stat0 = "H"
        If EstCk.Checked Then IvTopRec0.Stat0 = "E"
        If BOrderCk.Checked Then IvTopRec0.Stat0 = "B"
        custForm.RecentListAadd()
    End Sub

    Private Sub calcBotLine(ByRef ivline As Integer)

        If ivline = 0 Then
            MsgBox(ivline)
        End If
        ' A line with a FileName puts a space between the part number and the name. Otherwise the
        ' two are joined directly.
        If Trim(ivlist0(ivline).FileName0) <> "" Then
            partbox(ivline).Text = RTrim(ivlist0(ivline).partnum0 & " " & ivlist0(ivline).partname0)
        Else
            partbox(ivline).Text = RTrim(ivlist0(ivline).partnum0 & ivlist0(ivline).partname0)
        End If

        sell = Val(ivlist0(ivline).Sell0)
        TaxPer = Val(ivlist0(ivline).tax0)
        cost = Val(ivlist0(ivline).cost0)
        tax = cost * TaxPer / 100
        nogst = Val(ivlist0(ivline).TaxBeforMarkup0)
        qty = Val(ivlist0(ivline).Qty0)
        ' A Qty0 that is not numeric, for example blank, counts as 1, while an explicit "0" stays
        ' 0.
        If qty = 0 And Trim(ivlist0(ivline).Qty0) <> "0" Then qty = 1
        tax = GetTaxF(cost, sell, TaxPer, nogst)
        ' With sell 11, tax 1 and qty 2, the box shows 20, which is the pre-tax line value.
        costbox(ivline).Text = CY & Format((sell - tax) * qty, CF)
        taxbox(ivline).Text = Trim(ivlist0(ivline).tax0)
        sellbox(ivline).Text = (Format(sell * qty, "c"))
        Qtybox(ivline).Text = Trim(ivlist0(ivline).Qty0)
        ' Retotals only when the row changes, and records that row in lastrow.
        If ivline <> lastrow Then
            InvReTotal()
            lastrow = ivline
        End If
    End Sub


End Class
