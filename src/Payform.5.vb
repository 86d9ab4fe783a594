' Records a payment against one or more selected invoices when OK is pressed, updating the invoice
' records, building a ledger entry and crediting supplier points. The handler works through shared
' variables. ivpayaray0 holds the payment summary at index 0 and the selected invoices at 1 to
' Paycount. Pre and InvNumber name the last invoice, which alone takes any part payment or
' discount. That invoice is loaded, changed and saved through rwmod before the loop reuses
' IvTopRec0 for the other invoices, so saveInvoice must run before the loop.
Partial Public Class Payform
    Inherits System.Windows.Forms.Form

    Private Sub okbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut.Click
        ' The warning appears only while tagpay1 is 0, and tagpay1 is set before the prompt, so a
        ' second click skips it even if the first was cancelled.
        If Paycount > 1 And tagpay1 = 0 Then
            tagpay1 = 1
            If MsgBox("When paying multiple Invoices its recommended to pay as Multiple" & vbCr & "This is to track Invoices better in ledger" & vbCr & "IF YOU STILL WISH TO CONTINUE PRESS OK ", MsgBoxStyle.Information + MsgBoxStyle.OkCancel, "INFORMATION") = MsgBoxResult.Cancel Then Exit Sub
        End If
        'speciat non remit tag and nonlagne ledger
        On Error Resume Next
        ' Under On Error Resume Next, a runtime error in any later statement is skipped and
        ' execution carries on, so a failed load or save does not stop the payment. Category
        ' numbers outside 101 to 150 fall back to 101.
        If catnum > 150 Or catnum < 101 Then catnum = 101
        CompSetup0.incat0 = catnum.ToString
        ' The setup takes the form's bank number only when the chosen category has no default bank
        ' of its own.
        If Val(cat0(catnum).defBank0) = 0 Then
            CompSetup0.inbank0 = banknum.ToString
        End If
        ' The setup and bank detail records are written here, before the amount and box checks
        ' below, so they stay saved even when a check ends the click.
        rwmod.saveone("InvSetup" & computer & ".fil", 0, 1, 7, compsetupln)
        If Trim(bknamebox.Text) <> "" Then custbank0.CustBankName0 = BCaseF(LCase(Trim(bknamebox.Text)), 0, 0) & " "
        If Trim(bkbranchbox.Text) <> "" Then custbank0.CustBankBranch0 = BCaseF(LCase(Trim(bkbranchbox.Text)), 0, 0) & " "
        If Trim(bkacctbox.Text) <> "" Then custbank0.CustBankActName0 = BCaseF(LCase(Trim(bkacctbox.Text)), 0, 0) & " "
        ' LastIndexOf returns -1 when there is no ")", so istart becomes 0 and the whole
        ' description is kept; otherwise only the text after the last ")" is stored.
        Dim istart As Integer = desbox.Text.LastIndexOf(")") + 1
        If Trim(desbox.Text) <> "" Then custbank0.description0 = BCaseF(LCase(Trim(desbox.Text.Substring(istart))), 0, 0) & " "
        rwmod.saveone("ANamebank.bw1", 0, custrecnum, 14, 128)
        If Val(amtbox.Text) = 0 Then
            MsgBox(" You can not continue without an Amount ")
            amtbox.Focus()
            Exit Sub
        End If
        ' A tax or personal box left as "C" blocks the payment until a number, 0 included, is
        ' typed.
        If UCase(Trim(taxbox.Text)) = "C" Then
            MsgBox(" You must enter an Amount into the Tax Box or put in a [ 0 ]. ")
            taxbox.Focus()
            Exit Sub
        End If
        If UCase(Trim(personbox.Text)) = "C" Then
            MsgBox(" You must enter an Amount into the Personal Box or put in a [ 0 ]. ")
            personbox.Focus()
            Exit Sub
        End If
        If Trim(bankbox.Text) = "" Then
            MsgBox(" You must enter an Bank Number into the Bank Box. ")
            bankbox.Focus()
            Exit Sub
        End If
        desbox.Focus()
        ' tot is the gap between the summary total at index 0 and the amount paid: positive when
        ' underpaid, negative when overpaid, zero when exact.
        tot = Val(ivpayaray0(0).invTotal0) - Val(amtbox.Text)
        rwmod.loadInvoice(Pre, InvNumber)
        ' Characters 7 to 8 of the last invoice's creation date are kept in A for the ledger's
        ' ivDaydate0.
        A = Mid(IvTopRec0.crdate0, 7, 2)
        If tot <> 0 Then
            rwmod.loadInvoice(Pre, InvNumber)
            ' The shortfall must fit in what the last invoice still owes. For example, a selected
            ' total of 500 with 300 paid gives tot 200; a last invoice of 150 with nothing part
            ' paid owes 150, so the payment stops.
            If tot > Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0) Then
                MsgBox("The Last Invoice that was selected will hold the part payment amount" & vbCr & "This Invoice is to small an amount to do this and Payment will be stopped!" & vbCr & "TIP: Do not Select Credit notes last " & vbCr & _
                       "      OR if amount outstanding is to big, drop of last invoice from select list.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Last Invoice To Small") : Exit Sub
            End If
            ' NO writes the shortfall off as a discount line on the last invoice; YES records it
            ' there as a part payment.
            If MsgBox("Press YES to do a Part Payment" & vbCr & "Press NO to Pay full with Discount", MsgBoxStyle.YesNo, "Full Amount not Paid") = MsgBoxResult.No Then
                If IvTopRec0.PageLen0 >= 80 Then MsgBox("The Last Invoice that was selected Has no lines left to hold Discount" & vbCr & "Do Discount Manually First", MsgBoxStyle.Critical, "Last Invoice Full") : Exit Sub
                IvTopRec0.PageLen0 = (Val(IvTopRec0.PageLen0) + 1).ToString
                ivlist0(Val(IvTopRec0.PageLen0)).partname0 = Format(tot, "c") & " Discounted on " & daybox.Text & "-" & filedate0
                ' The tax in the payment becomes a percentage of the net: paying 110 with 10 tax
                ' gives (110-10)/10 = 10, then 100/10 = 10 percent.
                tax = GettaxonsubF(Val(amtbox.Text), Val(ivpayaray0(0).invTotal0), Val(ivpayaray0(0).invtaxtot0))
                tax = (100 / ((Val(amtbox.Text) - tax) / tax))
                nogst = Val(AllSetup0.TaxBeforMarkup0)
                ' The discount line carries negative values so it lowers the invoice: Sell0 is the
                ' whole shortfall and cost0 is the shortfall less the tax worked out by GetTaxF.
                ivlist0(Val(IvTopRec0.PageLen0)).cost0 = (-(tot - GetTaxF(tot, tot, tax, nogst))).ToString
                ivlist0(Val(IvTopRec0.PageLen0)).Sell0 = (-(tot)).ToString
                ivlist0(Val(IvTopRec0.PageLen0)).tax0 = tax.ToString
                ivlist0(Val(IvTopRec0.PageLen0)).TaxBeforMarkup0 = AllSetup0.TaxBeforMarkup0
                IvTopRec0.PartPaid0 = "0.00"
                tot = (Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0)) - tot
                IvTopRec0.Stat0 = "P"
                If Trim(IvTopRec0.pda0) = "Done" And resync = 1 Then resync = 1 : IvTopRec0.pda0 = "Sync"
                IvTopRec0.PaymentType0 = Trim(cqhbox.Text)
                ' The day is written as two digits; the month comes from the first two characters
                ' of filedate0 and the year from its last four.
                IvTopRec0.IDay0 = Format(Val(daybox.Text), "00") : IvTopRec0.IMonth0 = Strings.Left(filedate0, 2) : IvTopRec0.IYear0 = Strings.Right(filedate0, 4)
            Else
                ' An invoice holds at most 80 lines, and the part payment note needs one more.
                If Val(IvTopRec0.PageLen0) >= 80 Then MsgBox("The Last Invoice that was selected Has no lines left to hold the Part Payment" & vbCr & "Do Part Payment Manually First", MsgBoxStyle.Critical, "Last Invoice Full") : Exit Sub
                ' Turns tot into the share of the payment that lands on the last invoice: owing
                ' 150 with a shortfall of 100 gives 50, which is added to PartPaid0. Stat0 is left
                ' as it was.
                tot = (Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0)) - tot
                IvTopRec0.PartPaid0 = Format(Val(IvTopRec0.PartPaid0) + tot, "0.00") : IvTopRec0.PaymentType0 = Trim(cqhbox.Text)
                If Trim(IvTopRec0.pda0) = "Done" And resync = 1 Then IvTopRec0.pda0 = "Sync"
                ' A blank payment type is shown as CASH in the part payment note.
                IvTopRec0.PageLen0 = (Val(IvTopRec0.PageLen0) + 1).ToString : If Trim(cqhbox.Text) = "" Then cqhbox.Text = "CASH"
                ivlist0(Val(IvTopRec0.PageLen0)).partname0 = Format(Val(amtbox.Text), "c") & " Part Paid on " & daybox.Text & "-" & filedate0 & " by " & Trim(cqhbox.Text)
            End If
        Else 'this is for full payments
            IvTopRec0.PartPaid0 = "0.00" : IvTopRec0.Stat0 = "P"
            If Trim(IvTopRec0.pda0) = "Done" And resync = 1 Then resync = 1 : IvTopRec0.pda0 = "Sync"
            IvTopRec0.PaymentType0 = Trim(cqhbox.Text) : IvTopRec0.IDay0 = Format(Val(daybox.Text), "#00") : IvTopRec0.IMonth0 = Strings.Left(filedate0, 2) : IvTopRec0.IYear0 = Strings.Right(filedate0, 4)
        End If
        ' For 2 to 25 invoices, the invoicenums list goes onto one or two extra lines of the last
        ' invoice: characters 1 to 15 into partnum0 and 16 to 60 into partname0, then 61 to 75 and
        ' 76 to 120 when the list runs past 60 and a line is free. Padding with Space keeps Mid
        ' from returning short text.
        If Paycount > 1 And Paycount < 26 And Val(IvTopRec0.PageLen0) < 79 Then
            IvTopRec0.PageLen0 = (Val(IvTopRec0.PageLen0) + 1).ToString
            ivlist0(Val(IvTopRec0.PageLen0)).partnum0 = Mid((invoicenums) & Space(17), 1, 15)
            ivlist0(Val(IvTopRec0.PageLen0)).partname0 = Mid((invoicenums) & Space(60), 16, 45)
            If Len(invoicenums) > 60 Then If Val(IvTopRec0.PageLen0) < 80 Then IvTopRec0.PageLen0 = (Val(IvTopRec0.PageLen0) + 1).ToString : ivlist0(Val(IvTopRec0.PageLen0)).partnum0 = Mid((invoicenums) & Space(77), 61, 15) : ivlist0(Val(IvTopRec0.PageLen0)).partname0 = Mid((invoicenums) & Space(120), 76, 45)
        End If
        'do ledger record
        If Val(catnumlabel.Text) > 150 Or Val(catnumlabel.Text) < 101 Then catnumlabel.Text = "101"
        LEDrec0.cat0 = Trim(Format(Val(catnumlabel.Text), "000"))
        LEDrec0.mon0 = Strings.Left(filedate0, 2)
        ' For example, prefix "A" with record number 12 gives "A0012".
        LEDrec0.inv0 = ivpayaray0(0).IPre0 & Format(Val(ivpayaray0(0).recordnum0), "0000")
        Call Trim(ivpayaray0(0).order0)
        LEDrec0.order0 = ascClean(Mid(ivpayaray0(0).order0 & Space(12), 1, 12))
        desbox.Text = UCase(Mid(desbox.Text, 1, 1)) & LCase(Mid(desbox.Text, 2))
        ' Padded and cut to exactly 30 characters; the same fixed-width pattern gives order0 12
        ' characters and chk0 10.
        LEDrec0.dis0 = Mid(desbox.Text & Space(30), 1, 30)
        LEDrec0.nam0 = BCaseF(LCase(Trim(namebox.Text)), 0, 0) & " "
        LEDrec0.day0 = Format(Val(daybox.Text), "00")
        LEDrec0.BANK0 = Trim(Format(Val(bankbox.Text), "00"))
        If Trim(cqhbox.Text) = "" Then cqhbox.Text = "CASH"
        LEDrec0.chk0 = Mid(UCase(cqhbox.Text) & Space(10), 1, 10)
        ' For example, 123.4 is stored as "00000123.40".
        LEDrec0.RecTot0 = Trim(Format(Val(amtbox.Text), "#00000000.00"))
        LEDrec0.RecPer0 = Trim(Format(Val(personbox.Text), "#00000000.00"))
        LEDrec0.tax0 = Trim(Format(Val(taxbox.Text), "#000000.00"))
        LEDrec0.remit0 = "0000-000"
        LEDrec0.deposit0 = Format(Val(deposlabel.Text), "#00000000")
        LEDrec0.bkrec0 = "0"
        ' Takes characters 1 to 4 and 6 to 7 of creatbox, dropping the separator between year and
        ' month; a blank result or a year below 2000 falls back to the summary entry's year and
        ' month.
        LEDrec0.crdate0 = Mid(Trim(creatbox.Text), 1, 4) & Mid(Trim(creatbox.Text), 6, 2)
        If Trim(LEDrec0.crdate0) = "" Or Val(Mid(LEDrec0.crdate0, 1, 4)) < 2000 Then LEDrec0.crdate0 = ivpayaray0(0).IYear0 & ivpayaray0(0).IMonth0 : MsgBox(" Creation Date was reset to " & ivpayaray0(0).IYear0 & "-" & ivpayaray0(0).IMonth0)
        LEDrec0.year0 = Strings.Right(filedate0, 4)
        LEDrec0.bankname0 = BCaseF(LCase(Trim(bknamebox.Text)), 0, 0) & " "
        LEDrec0.branchdep0 = BCaseF(LCase(Trim(bkbranchbox.Text)), 0, 0) & " "
        LEDrec0.accountdep0 = BCaseF(LCase(Trim(bkacctbox.Text)), 0, 0) & " "
        ' custrecnum still holds the bank record number used above; it is replaced by the
        ' invoice's account number just after the ledger slot is found.
        LEDrec0.AcctSuppNum0 = Format(custrecnum, "00000")
        LEDrec0.reconDate0 = "          "
        LEDrec0.araynum0 = " " : LEDrec0.locktag0 = "0"
        LEDrec0.ivDaydate0 = A
        LEDrec0.bulkdep0 = "  "
        If Paycount > 1 Then LEDrec0.pay1tag0 = "1" Else LEDrec0.pay1tag0 = "0"
        LEDrec0.colltotrecnum0 = "     "
        LEDrec0.spare10 = " "
        'create Ledger record
        rwmod.FindEmptyLedRec(filedate0 & ".LG3", H, ledrecnum, 320)
        ' H of 0 means no empty ledger record was found, and the click stops before the invoice is
        ' saved.
        If H = 0 Then
            MsgBox(LEDrec0.inv0 & " could not be saved. ", MsgBoxStyle.Critical, "File full or Error") : Exit Sub
        End If
        'do supplier point go here
        custrecnum = Val(IvTopRec0.Actnum0)
        If custrecnum > 1 Then
            rwmod.loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
            ' Points are credited only for invoices with status "P" from suppliers flagged for
            ' points, so a part payment adds none unless the invoice was already "P".
            If custrec0.pointYN0 = "1" And IvTopRec0.Stat0 = "P" Then 'if invoic yiedls points these ar non stock retuns only
                If custrec0.locktag0 = "1" Then
                    ' OK just reloads the record; the lock is then cleared by writing locktag0 as
                    ' 0 along with the new point balance.
                    MsgBox("THIS SUPPLIER IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & vbCr & "THAT NO OTHER USER HAS THIS RECORD OPEN " & vbCr & _
                                "Press OK if safe.", MsgBoxStyle.Information)
                    rwmod.loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
                End If
                ' The invoice's point balance is added to the supplier's and stored as a whole
                ' number.
                tot = Val(IvTopRec0.pointBAL0) : custrec0.pointBAL0 = Format(Val(custrec0.pointBAL0) + tot, "0") : custrec0.locktag0 = 0
                rwmod.saveone("Anamedata.bw3", 0, custrecnum, 10, custln)
            End If
        End If
        'save the file with new totals and details
        rwmod.saveInvoice(Pre, InvNumber)

        'now do rest of the payments if mutiple
        If Paycount > 1 Then
            ' Each pass reloads IvTopRec0, which is why the last invoice was saved first; it is
            ' skipped here by matching prefix and number.
            For I = 1 To Paycount
                If Pre = ivpayaray0(I).IPre0 And InvNumber = Val(ivpayaray0(I).recordnum0) Then Continue For
                rwmod.loadone(ivpayaray0(I).IPre0 & "invtop.iv3", InvEndi, Val(ivpayaray0(I).recordnum0), 20, IvTopLn)
                If IvTopRec0.locktag0 = "1" Then MsgBox("Invoice " & ivpayaray0(I).IPre0 & Val(ivpayaray0(I).recordnum0).ToString & " May be Open to Edit by Another User PLESAE CHECK! if so close before pressing OK", MsgBoxStyle.Exclamation, "Please Check Network Users") : rwmod.loadone(ivpayaray0(I).IPre0 & "invtop.iv3", InvEndi, Val(ivpayaray0(I).recordnum0), 20, IvTopLn) : IvTopRec0.locktag0 = "0"
                ' Every other selected invoice is marked fully paid with nothing part paid,
                ' whatever its own balance; only the last invoice carries a shortfall.
                IvTopRec0.PartPaid0 = "0.00" : IvTopRec0.Stat0 = "P" 'this is to make sure any stock profroma is posted
                If Trim(IvTopRec0.pda0) = "Done" And resync = 1 Then IvTopRec0.pda0 = "Sync"
                IvTopRec0.PaymentType0 = Trim(cqhbox.Text) : IvTopRec0.IDay0 = Format(Val(daybox.Text), "#00") : IvTopRec0.IMonth0 = Strings.Left(filedate0, 2) : IvTopRec0.IYear0 = Strings.Right(filedate0, 4)
                rwmod.saveone(ivpayaray0(I).IPre0 & "invtop.iv3", InvEndi, Val(ivpayaray0(I).recordnum0), 20, IvTopLn)
                'do supplier point here
                custrecnum = Val(IvTopRec0.Actnum0)
                ' Stat0 was just set to "P", so every invoice whose account number is above 1
                ' reaches the point check.
                If custrecnum > 1 And IvTopRec0.Stat0 = "P" Then
                    rwmod.loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
                    If custrec0.pointYN0 = "1" Then
                        If custrec0.locktag0 = "1" Then
                            MsgBox("THIS SUPPLIER IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & vbCr & "THAT NO OTHER USER HAS THIS RECORD OPEN " & vbCr & _
                                        "Press OK if safe.", MsgBoxStyle.Information)
                            rwmod.loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
                        End If
                        tot = Val(IvTopRec0.pointBAL0) : custrec0.pointBAL0 = Format(Val(custrec0.pointBAL0) + tot, "0") : custrec0.locktag0 = 0
                        rwmod.saveone("Anamedata.bw3", 0, custrecnum, 10, custln)
                    End If
                End If
            Next
        End If

        drawLabel.Visible = True
        ' The draw routine runs only when the setup flag IDrawPrint0 is "1"; the form is then
        ' hidden rather than closed.
        If CompSetup0.IDrawPrint0 = "1" Then comForm.draw()
        drawLabel.Visible = False
        Me.Hide()
    End Sub

End Class
