' Records one payment against several selected invoices at once. The amount in amtbox is compared
' with ivpayaray0(0).invTotal0, and any difference is absorbed by the form's current invoice (Pre,
' InvNumber) as a part-payment line or a discount line. Every other selected invoice is marked
' fully paid. Each settlement writes a ledger record into the file named by filedate0 and, for
' point-earning accounts, adds the invoice's points to the account. The code fills shared buffers
' (IvTopRec0, ivlist0, LEDrec0, custrec0) between the matching rwmod load and save calls, so the
' order of those calls matters.
Option Strict Off
Option Explicit On
Partial Public Class Payform
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Because of On Error Resume Next below, a failing conversion or file call does not stop the
    ''' procedure; execution continues at the next statement with whatever the buffers already held.
    ''' </summary>
    Private Sub multbut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles multbut.Click
        ''LOADS ALL DETAILS INTO VALUES THAT ARE GOING TO BE SAVED
        ''PUTS DATA IN INVOICE LEDGER REC THEN SAVES.

        On Error Resume Next

        ' Category numbers are accepted only in 101..150; anything else, including 0, falls back
        ' to 101 before it is stored in the setup record.
        If catnum > 150 Or catnum < 101 Then
            catnum = 101
        End If
        CompSetup0.incat0 = catnum.ToString
        ' The bank entered on the form is remembered only when the category's defBank0 evaluates
        ' to 0.
        If CInt(Val(cat0(catnum).defBank0)) = 0 Then
            CompSetup0.inbank0 = banknum.ToString
        End If
        ' The setup save and the customer-bank save happen before any validation below, so they
        ' stay written even when the payment is then refused.
        rwmod.saveone("InvSetup" & computer & ".fil", 0, 1, 7, compsetupln)

        ' Bank fields are overwritten only when their box has text; each value is lower-cased,
        ' passed through BCaseF and given a trailing space.
        If Trim(bknamebox.Text) <> "" Then custbank0.CustBankName0 = Trim(invModule.BCaseF(LCase(bknamebox.Text), 0, 0)) & " "
        If Trim(bkbranchbox.Text) <> "" Then custbank0.CustBankBranch0 = Trim(invModule.BCaseF(LCase(bkbranchbox.Text), 0, 0)) & " "
        If Trim(bkacctbox.Text) <> "" Then custbank0.CustBankActName0 = Trim(invModule.BCaseF(LCase(bkacctbox.Text), 0, 0)) & " "
        ' IndexOf returns -1 when there is no ")", so CharP is 0 and the whole description is
        ' kept; otherwise only the text after the first ")" is kept, so "(12) rent" becomes "rent"
        ' after trimming.
        Dim CharP As Integer = desbox.Text.IndexOf(")") + 1
        If Trim(desbox.Text) <> "" Then custbank0.description0 = invModule.BCaseF(LCase(Trim(desbox.Text.Substring(CharP))), 0, 0) & " "
        rwmod.saveone(("ANamebank" & ".bw1"), 0, custrecnum, 14, 128)

        ' Any non-zero personal amount stops the payment, as the message asks for invoices to be
        ' paid one at a time.
        If Val(personbox.Text) <> 0 Then
            MsgBox(" You can not do a Personal Amount with Multiple Payment.  Pay one at a time to fix! ")
            amtbox.Focus()
            Exit Sub
        End If

        ' The style values add OkCancel (1) and AbortRetryIgnore (2) to 3, the Yes/No/Cancel set,
        ' and Critical (16) and Question (32) to 48, the exclamation icon; only Yes continues with
        ' a zero amount, and any other answer beeps and returns focus to the amount box.
        If Val(amtbox.Text) = 0 Then If MsgBox(" Do you know you don't have an Amount! " & vbCr & "CONTINUE with No Amount?", MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.MsgBoxSetForeground) <> MsgBoxResult.Yes Then amtbox.Focus() : Beep() : Exit Sub


        ' A bare "C" left in the tax or personal box is refused; the user must type a number, even
        ' 0.
        If UCase(Trim(taxbox.Text)) = "C" Then  'check amount put in
            MsgBox(" You must enter an Amount into the Tax Box or put in a [ 0 ]. ")
            taxbox.Focus()
            Exit Sub
        End If
        If UCase(Trim(personbox.Text)) = "C" Then  'check amount put in
            MsgBox(" You must enter an Amount into the Personal Box or put in a [ 0 ]. ")
            personbox.Focus()
            Exit Sub
        End If

        If Trim(bankbox.Text) = "" Then 'check bank number put in
            MsgBox(" You must enter an Bank Number into the Bank Box. ")
            bankbox.Focus()
            Exit Sub
        End If


        desbox.Focus()

        ' tot is ivpayaray0(0).invTotal0 less the amount received, so 300 - 250 leaves 50 unpaid
        ' for the current invoice to carry, and an overpayment gives a negative tot.
        tot = CDec(Val(ivpayaray0(0).invTotal0) - Val(amtbox.Text))
        ' The reload puts the stored current invoice back into IvTopRec0 and ivlist0, so the
        ' adjustments below start from the saved record.
        rwmod.loadInvoice((Pre), (InvNumber))   'we reload the originaal invoice
        'tot holds the amount carried over. 


        If tot <> 0 Then                        'we will part pay the last invoice held as part pay rec
            ' The shortfall has to fit within what is still owing on the current invoice: with
            ' invTotal0 120 and PartPaid0 40 only 80 can be held, so a tot of 90 stops the
            ' payment.
            If tot > Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0) Then
                MsgBox("The Last Invoice that was selected will hold the part payment amount" & vbCr & "This Invoice is to small an amount to do this and Payment will be stopped!" & vbCr & "TIP: Do not Select Credit notes last " & vbCr & "      OR if amount outstanding is to big, drop of last invoice from select list.", MsgBoxStyle.Critical, "Last Invoice To Small")
                Exit Sub
            End If
            If MsgBox("Press YES to do a Part Payment" & vbCr & "Press NO to Pay full with Discount", MsgBoxStyle.YesNo, "Full Amount not Paid") = MsgBoxResult.No Then
                'discount the rest.
                If IvTopRec0.PageLen0 >= 80 Then
                    MsgBox("The Last Invoice that was selected Has no lines left to hold Discount" & vbCr & "Do Discount Manually First", MsgBoxStyle.Critical, "Last Invoice Full")
                    Exit Sub
                End If
                ' PageLen0 counts the invoice's lines, and the check above refuses an invoice that
                ' already has 80. After the increment the new line is written at index PageLen0.
                IvTopRec0.PageLen0 = (CDbl(Val(IvTopRec0.PageLen0)) + 1).ToString
                ivlist0(CDbl(Val(IvTopRec0.PageLen0))).partname0 = Format(tot, "c") & " Discounted on " & daybox.Text & "-" & filedate0
                ' GettaxonsubF is given the amount received with the total and tax total. The next
                ' line turns its result into a percentage of the untaxed part: amount 110 with tax
                ' 10 gives 100 / (100 / 10) = 10.
                tax = GettaxonsubF(CDec(Val(amtbox.Text)), CDec(Val(ivpayaray0(0).invTotal0)), CDec(Val(ivpayaray0(0).invtaxtot0)))
                tax = CDec(100 / ((Val(amtbox.Text) - CDbl(tax)) / CDbl(tax)))
                nogst = Val(AllSetup0.TaxBeforMarkup0)
                ' The discount line is negative: Sell0 is -tot, and cost0 is -tot less the tax
                ' part that GetTaxF returns at that rate.
                ivlist0(CDbl(Val(IvTopRec0.PageLen0))).cost0 = CStr(-(tot - invModule.GetTaxF(tot, tot, tax, nogst)))
                ivlist0(CDbl(Val(IvTopRec0.PageLen0))).Sell0 = CStr(-(tot))
                ivlist0(CDbl(Val(IvTopRec0.PageLen0))).tax0 = CStr(tax)
                ivlist0(CDbl(Val(IvTopRec0.PageLen0))).TaxBeforMarkup0 = AllSetup0.TaxBeforMarkup0

                ' tot becomes what is still owing less the discount, then PartPaid0 is cleared.
                ' Example: 120 - 40 - 50 = 30 goes to the ledger.
                tot = CDec(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0)) - tot 'this is amount still owing + the last invoice
                IvTopRec0.PartPaid0 = "0.00"

                ' Discounting the rest settles the invoice, so it is marked paid ("P") and dated
                ' with the form's day and with the month and year from the first two and last four
                ' characters of filedate0.
                IvTopRec0.Stat0 = "P"
                ' A record already marked "Done" is flagged "Sync" again only while resync is 1;
                ' resync is set to 0 once every invoice is handled.
                If Trim(IvTopRec0.pda0) = "Done" And resync = 1 Then
                    resync = 1
                    IvTopRec0.pda0 = "Sync"
                End If

                IvTopRec0.PaymentType0 = Trim(cqhbox.Text)
                IvTopRec0.IDay0 = Format(Val(daybox.Text), "00")
                IvTopRec0.IMonth0 = Strings.Left(filedate0, 2)
                IvTopRec0.IYear0 = Strings.Right(filedate0, 4)
            Else
                If IvTopRec0.PageLen0 >= 80 Then
                    MsgBox("The Last Invoice that was selected Has no lines left to hold Part Payment" & vbCr & "Do Part Payment Manually First", MsgBoxStyle.Critical, "Last Invoice Full")
                    Exit Sub
                End If
                ' tot becomes the part of the outstanding balance that is covered now: outstanding
                ' 80 with shortfall 50 leaves 30, which is added to PartPaid0 and posted to the
                ' ledger. Stat0 is not set to "P" here.
                tot = CDec(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0)) - tot 'this is amount still owing + the last invoice

                IvTopRec0.PartPaid0 = Format(Val(IvTopRec0.PartPaid0) + CDbl(tot), "0.00")
                IvTopRec0.PaymentType0 = Trim(cqhbox.Text)
                ' The box defaults to CASH only after PaymentType0 has been copied, so that field
                ' keeps a blank entry while the line text shows CASH.
                IvTopRec0.PageLen0 = (CDbl(Val(IvTopRec0.PageLen0)) + 1).ToString 'adds a line to the invoice List
                If Trim(cqhbox.Text) = "" Then cqhbox.Text = "CASH"
                ivlist0(CDbl(Val(IvTopRec0.PageLen0))).partname0 = Format(CDbl(Val(amtbox.Text)), "c") & " Part Paid on " & daybox.Text & "-" & filedate0 & " by " & Trim(cqhbox.Text)
                If Trim(IvTopRec0.pda0) = "Done" And resync = 1 Then
                    resync = 1
                    IvTopRec0.pda0 = "Sync"
                End If
            End If
        Else
            ' With no shortfall, the whole balance still owing on the current invoice is posted
            ' and the invoice is marked paid.
            tot = CDec(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0))
            IvTopRec0.PartPaid0 = "0.00"
            IvTopRec0.Stat0 = "P"
            If Trim(IvTopRec0.pda0) = "Done" And resync = 1 Then
                resync = 1
                IvTopRec0.pda0 = "Sync"
            End If
            IvTopRec0.PaymentType0 = Trim(cqhbox.Text)
            IvTopRec0.IDay0 = Format(Val(daybox.Text), "00")
            IvTopRec0.IMonth0 = Strings.Left(filedate0, 2)
            IvTopRec0.IYear0 = Strings.Right(filedate0, 4)
        End If

        ' tot can be 0 here, for example when the outstanding balance is 50 and the shortfall is
        ' also 50. In that case no ledger record is written, but the invoice is still saved below.
        If tot <> 0 Then
            If Val(catnumlabel.Text) > 150 Or Val(catnumlabel.Text) < 101 Then catnumlabel.Text = "101"
            ' Fields have fixed widths: cat0 has three digits, dis0 is a capital first letter plus
            ' 29 lower-case characters padded with spaces, chk0 is ten upper-case characters, and
            ' amounts use "#00000000.00", so 30 becomes "00000030.00".
            LEDrec0.cat0 = Trim(Format(Val(catnumlabel.Text), "000"))
            LEDrec0.mon0 = Strings.Left(filedate0, 2)
            LEDrec0.inv0 = ivpayaray0(0).IPre0 & Format(Val(ivpayaray0(0).recordnum0), "0000")
            LEDrec0.order0 = ascClean(Mid(ivpayaray0(0).order0 & Space(12), 1, 12))
            LEDrec0.dis0 = UCase(Mid(desbox.Text, 1, 1)) & LCase(Mid(desbox.Text & Space(30), 2, 29))
            LEDrec0.nam0 = invModule.BCaseF(LCase(Trim(namebox.Text)), 0, 0) & " "
            LEDrec0.day0 = Format(Val(daybox.Text), "00")
            LEDrec0.BANK0 = Trim(Format(Val(bankbox.Text), "00"))
            If Trim(cqhbox.Text) = "" Then cqhbox.Text = "CASH"
            LEDrec0.chk0 = Mid(UCase(cqhbox.Text) & Space(10), 1, 10)
            LEDrec0.RecTot0 = Trim(Format(tot, "#00000000.00"))
            LEDrec0.RecPer0 = Trim(Format(Val(personbox.Text), "#00000000.00"))
            ' The ledger tax comes from GettaxonsubF given the posted amount with this invoice's
            ' own total and tax total.
            LEDrec0.tax0 = Trim(Format(GettaxonsubF(tot, CDec(Val(IvTopRec0.invTotal0)), CDec(Val(IvTopRec0.invtaxtot0))), "#000000.00"))

            LEDrec0.remit0 = "0000-000"
            LEDrec0.deposit0 = Format(Val(deposlabel.Text), "#00000000")
            LEDrec0.bkrec0 = "0"
            ' creatbox is read as year, separator and month from characters 1-4 and 6-7, so
            ' "YYYY-MM" becomes "YYYYMM"; a blank or pre-2000 year falls back to the invoice's own
            ' year and month.
            LEDrec0.crdate0 = Mid(Trim(creatbox.Text), 1, 4) & Mid(Trim(creatbox.Text), 6, 2)

            If Trim(LEDrec0.crdate0) = "" Or Val(Mid(LEDrec0.crdate0, 1, 4)) < 2000 Then
                LEDrec0.crdate0 = ivpayaray0(0).IYear0 & ivpayaray0(0).IMonth0
                MsgBox(" Creation Date was reset to " & ivpayaray0(0).IYear0 & "-" & ivpayaray0(0).IMonth0)
            End If

            LEDrec0.year0 = Strings.Right(filedate0, 4)

            LEDrec0.bankname0 = invModule.BCaseF(LCase(Trim(bknamebox.Text)), 0, 0) & " "
            LEDrec0.branchdep0 = invModule.BCaseF(LCase(Trim(bkbranchbox.Text)), 0, 0) & " "
            LEDrec0.accountdep0 = invModule.BCaseF(LCase(Trim(bkacctbox.Text)), 0, 0) & " "
            LEDrec0.AcctSuppNum0 = Format(custrecnum, "00000")
            LEDrec0.reconDate0 = " "
            LEDrec0.araynum0 = " "
            ' ivDaydate0 takes characters 7-8 of the stored creation date, the day that follows
            ' its YYYYMM part.
            LEDrec0.ivDaydate0 = Mid(ivpayaray0(0).crdate0, 7, 2)
            LEDrec0.locktag0 = "0"
            ' bulkdep0 holds the whole amount received, so every ledger record from this payment
            ' carries the same value.
            LEDrec0.bulkdep0 = Trim(Format(Val(amtbox.Text), "#00000000.00"))
            LEDrec0.pay1tag0 = "0"
            LEDrec0.colltotrecnum0 = "     "
            LEDrec0.spare10 = " "
            ' The ledger file name comes from filedate0. When H is left at 0 the payment stops
            ' with an error after the current invoice was changed in memory but before it is
            ' saved.
            rwmod.FindEmptyLedRec(filedate0 & ".LG3", H, ledrecnum, 320)
            If H = 0 Then
                MsgBox(LEDrec0.inv0 & " could not be saved. ", MsgBoxStyle.Critical, "File full or Error")
                Exit Sub
            End If
        End If

        ' Points are credited only when the account number is above 1, the invoice is paid and the
        ' account's pointYN0 is "1".
        custrecnum = Val(IvTopRec0.Actnum0)
        If custrecnum > 1 And IvTopRec0.Stat0 = "P" Then
            rwmod.loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
            If custrec0.pointYN0 = "1" Then  'update supplier
                ' A lock tag of "1" only prompts the user; after OK the record is reloaded, and
                ' the lock is cleared when it is saved.
                If custrec0.locktag0 = "1" Then 'if locked by another deleted "user"
                    MsgBox("THIS SUPPLIER IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & vbCr & "THAT NO OTHER USER HAS THIS RECORD OPEN " & vbCr & "Press OK if safe.", MsgBoxStyle.Information)
                    rwmod.loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
                End If

                ' tot is reused here for the invoice's point balance, which is why the ledger
                ' record is built before this step.
                tot = CDec(Val(IvTopRec0.pointBAL0))
                custrec0.pointBAL0 = Format(CDec(Val(custrec0.pointBAL0)) + tot, "0") : custrec0.locktag0 = "0"
                rwmod.saveone("Anamedata.bw3", 0, custrecnum, 10, custln)
            End If
        End If

        ' The current invoice is saved before the loop, because the loop loads other invoices into
        ' the same IvTopRec0 buffer.
        rwmod.saveInvoice((Pre), (InvNumber))   'we resave the originaal invoice


        ''STARTS CHANGING OTHER INVOICES IF THERE ARE ANY (USES INVOICE ENDI TO ALTER LOADED INVOICES IN IVPAYARAY0)
        Dim Paycounti As Integer
        For Paycounti = 1 To Paycount           'we reload the other selected Invoices
            ' The current invoice may also be in the selection list; it is skipped by a
            ' case-insensitive prefix match plus its record number, since it was settled above.
            If UCase(Pre) <> UCase(ivpayaray0(Paycounti).IPre0.Trim) Or InvNumber <> Val(ivpayaray0(Paycounti).recordnum0) Then
                rwmod.loadone(ivpayaray0(Paycounti).IPre0 & "invtop.iv3", InvEndi, Val(ivpayaray0(Paycounti).recordnum0), 20, IvTopLn)

                If Val(catnumlabel.Text) > 150 Or Val(catnumlabel.Text) < 101 Then catnumlabel.Text = "101"
                LEDrec0.cat0 = Trim(Format(Val(catnumlabel.Text), "000"))
                LEDrec0.mon0 = Strings.Left(filedate0, 2)
                LEDrec0.inv0 = ivpayaray0(Paycounti).IPre0 & Format(Val(ivpayaray0(Paycounti).recordnum0), "0000")
                LEDrec0.order0 = Mid(ivpayaray0(Paycounti).order0 & Space(12), 1, 12)
                LEDrec0.dis0 = UCase(Mid(desbox.Text, 1, 1)) & LCase(Mid(desbox.Text & Space(30), 2, 29))
                LEDrec0.nam0 = BCaseF(LCase(Trim(ivpayaray0(Paycounti).name0)), 0, 0) & " "
                LEDrec0.day0 = Format(Val(daybox.Text), "00")
                LEDrec0.BANK0 = Trim(Format(Val(bankbox.Text), "00"))
                If Trim(cqhbox.Text) = "" Then cqhbox.Text = "CASH"
                LEDrec0.chk0 = Mid(UCase(cqhbox.Text) & Space(10), 1, 10)
                ' Each other invoice is paid in full, with its total less any earlier part payment
                ' posted (200 - 50 = 150) and its tax share taken from that same figure.
                LEDrec0.RecTot0 = Trim(Format(Val(ivpayaray0(Paycounti).invTotal0) - Val(ivpayaray0(Paycounti).PartPaid0), "#00000000.00"))

                tax = GettaxonsubF(CDec(Val(ivpayaray0(Paycounti).invTotal0) - Val(ivpayaray0(Paycounti).PartPaid0)), CDec(Val(ivpayaray0(Paycounti).invTotal0)), CDec(Val(ivpayaray0(Paycounti).invtaxtot0)))
                LEDrec0.tax0 = Trim(Format(tax, "#000000.00"))

                ' These invoices never post a personal amount, and their creation date comes from
                ' the selection entry instead of creatbox.
                LEDrec0.RecPer0 = "00000000.00"
                LEDrec0.remit0 = "0000-000"
                LEDrec0.deposit0 = Format(Val(deposlabel.Text), "#00000000")
                LEDrec0.bkrec0 = "0"
                LEDrec0.crdate0 = Mid(ivpayaray0(Paycounti).crdate0, 1, 6)

                If Trim(LEDrec0.crdate0) = "" Or Val(Mid(LEDrec0.crdate0, 1, 4)) < 2000 Then
                    LEDrec0.crdate0 = ivpayaray0(Paycounti).IYear0 & ivpayaray0(Paycounti).IMonth0
                    MsgBox(" Creation Date was reset to " & ivpayaray0(Paycounti).IYear0 & "-" & ivpayaray0(Paycounti).IMonth0)
                End If
                LEDrec0.year0 = Strings.Right(filedate0, 4)

                LEDrec0.bankname0 = BCaseF(LCase(Trim(bknamebox.Text)), 0, 0) & " "
                LEDrec0.branchdep0 = BCaseF(LCase(Trim(bkbranchbox.Text)), 0, 0) & " "
                LEDrec0.accountdep0 = BCaseF(LCase(Trim(bkacctbox.Text)), 0, 0) & " "
                LEDrec0.AcctSuppNum0 = Format(custrecnum, "00000")
                LEDrec0.reconDate0 = ""
                LEDrec0.araynum0 = " "
                LEDrec0.locktag0 = "0"
                LEDrec0.ivDaydate0 = Mid(ivpayaray0(Paycounti).crdate0, 7, 2)
                LEDrec0.bulkdep0 = Trim(Format(Val(amtbox.Text), "#00000000.00"))
                LEDrec0.pay1tag0 = "0"
                LEDrec0.colltotrecnum0 = "     "
                LEDrec0.spare10 = " "
                ' A failed ledger write ends the loop before this invoice is marked paid; invoices
                ' handled in earlier passes stay saved.
                rwmod.FindEmptyLedRec((filedate0) & ".LG3", H, ledrecnum, 320)
                If H = 0 Then
                    MsgBox((LEDrec0.inv0) & " could not be saved. ", MsgBoxStyle.Critical, "File full or Error")
                    Exit Sub
                End If
                IvTopRec0.PartPaid0 = "0.00"
                IvTopRec0.Stat0 = "P"
                If Trim(IvTopRec0.pda0) = "Done" And resync = 1 Then
                    resync = 1
                    IvTopRec0.pda0 = "Sync"
                End If
                IvTopRec0.PaymentType0 = Trim(cqhbox.Text)
                IvTopRec0.IDay0 = Format(Val(daybox.Text), "#00")
                IvTopRec0.IMonth0 = Strings.Left(filedate0, 2)
                IvTopRec0.IYear0 = Strings.Right(filedate0, 4)
                ' The invoice is written back to its own prefix file at the same record number,
                ' now paid with no part payment left.
                rwmod.saveone((ivpayaray0(Paycounti).IPre0) & "invtop.iv3", InvEndi, Val(ivpayaray0(Paycounti).recordnum0), 20, IvTopLn)

                custrecnum = Val(IvTopRec0.Actnum0)
                If custrecnum > 1 And IvTopRec0.Stat0 = "P" Then
                    rwmod.loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
                    If custrec0.pointYN0 = "1" Then  'update supplier
                        If custrec0.locktag0 = "1" Then 'if locked by another deleted "user"
                            MsgBox("THIS SUPPLIER IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & vbCr & "THAT NO OTHER USER HAS THIS RECORD OPEN " & vbCr & "Press OK if safe.", MsgBoxStyle.Information)
                            rwmod.loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
                        End If

                        tot = CDec(Val(IvTopRec0.pointBAL0))
                        custrec0.pointBAL0 = Format(CDec(Val(custrec0.pointBAL0)) + tot, "0") : custrec0.locktag0 = "0"
                        rwmod.saveone("Anamedata.bw3", 0, custrecnum, 10, custln)
                    End If
                End If

            End If
        Next Paycounti
        resync = 0
        ' The current invoice is reloaded so IvTopRec0 holds it again instead of the last invoice
        ' from the loop, before the optional redraw and hiding the form.
        rwmod.loadone((Pre) & "invtop.iv3", InvEndi, InvNumber, 20, IvTopLn)
        If CompSetup0.IDrawPrint0 = "1" Then comForm.draw()
        Me.Hide()
    End Sub
End Class
