' Handles the payment entry form's category choice, deposit and card switching, date and
' payment-method fields, and the amount, tax and personal-portion boxes. The handlers share
' form-level state: catnum picks the row of cat0 used for defaults, chknum holds the cheque number
' offered by the payment-method shortcuts, and ivpayaray0(0) supplies the invoice total, invoice
' tax and creation date that tax and dates are checked against. Leaving the amount box always
' recalculates tax, while a category change fills tax or the personal portion only where the
' category's ask flags call for it. Setting deposit on, or choosing a card-like method, enables
' the bank fields and prefills them from custbank0; switching back blanks and locks them.
Partial Public Class Payform
    Inherits System.Windows.Forms.Form

#Region "Catagory Selection Screens"


    Private Sub catbut_Click(sender As Object, e As EventArgs) Handles catbut.Click
        Dim oldcatnumometinge As Integer
        oldcatnumometinge = catnum
        catlistType = 1
        mainpanel.Enabled = False
        catsuppform.ShowDialog()
        mainpanel.Enabled = True
        Activate()
        BringToFront()
        ' catsuppform sets catnum while it is open modally. A result of 0 or the same category
        ' counts as no change, so the old value is restored and no defaults are reapplied.
        If catnum = 0 Or catnum = oldcatnumometinge Then
            catnum = oldcatnumometinge
            Return
        End If
        ' The label joins five trimmed category fields with " / ". taxbox_Leave later searches
        ' this text for its code substrings.
        catnamelabel.Text = Trim(cat0(catnum).catnam0) & " / " & Trim(cat0(catnum).Field10) & " / " & Trim(cat0(catnum).Field20) & " / " & Trim(cat0(catnum).Field30) & " / " & Trim(cat0(catnum).Field40)
        catnumlabel.Text = Str(catnum)

        ' A zero or non-numeric default bank becomes "1" and is saved back into the category
        ' record.
        If Val(cat0(catnum).defBank0) = 0 Then cat0(catnum).defBank0 = "1"
        If Val(cat0(catnum).defBank0) <> Val(bankbox.Text) Then
            bankbox.Text = Trim(cat0(catnum).defBank0)
            MsgBox("Check Bank Number after Category Change!")
        End If

        ' The personal portion is only touched while its box is zero. askPersonal0 = 2 forces "0".
        ' askPersonal0 = 1 with a nonzero amount sets it to catper0 percent of the amount, e.g.
        ' 110 at 50 gives 55.00.
        If Val(personbox.Text) = 0 Then
            If Val(cat0(catnum).askPersonal0) = 2 Then personbox.Text = "0"
            If Val(amtbox.Text) = 0 Then
            ElseIf Val(cat0(catnum).askPersonal0) = 1 Then
                I = Val(cat0(catnum).catper0)
                personbox.Text = Format(Val(amtbox.Text) * (I / 100), "0.00")
            End If
        End If

        ' Tax is filled only when its box is zero. asktax0 = 2 then forces zero, and asktax0 = 1
        ' with a nonzero amount recalculates it, replacing whatever was there.
        If Val(taxbox.Text) = 0 Then taxbox.Text = Format(GettaxonsubF(Val(amtbox.Text), Val(ivpayaray0(0).invTotal0), Val(ivpayaray0(0).invtaxtot0)), "0.00")
        If Val(cat0(catnum).asktax0) = 2 Then taxbox.Text = "0"
        If Val(amtbox.Text) = 0 Then
        ElseIf Val(cat0(catnum).asktax0) = 1 Then
            taxbox.Text = Format(GettaxonsubF(Val(amtbox.Text), Val(ivpayaray0(0).invTotal0), Val(ivpayaray0(0).invtaxtot0)), "0.00")
        End If

        namebox.Focus()
    End Sub
#End Region

    ''' <summary>
    ''' Both deposit radio buttons share this handler, so it runs on either change and reads
    ''' depyesbut to decide the state.
    ''' </summary>
    Private Sub depyesbut_Click(sender As Object, e As EventArgs) Handles depyesbut.Click, depNObut.Click
        If depyesbut.Checked Then
            bknamebox.Enabled = True : bknamebox.BackColor = Color.White
            bkbranchbox.Enabled = True : bkbranchbox.BackColor = Color.White
            bkacctbox.Enabled = True : bkacctbox.BackColor = Color.White
            If UCase(Trim(cqhbox.Text)) = "DDEPOSIT" Or
                    UCase(Trim(cqhbox.Text)) = "EFTPOS" Or
                    UCase(Trim(cqhbox.Text)) = "CARD" Or
                UCase(Trim(cqhbox.Text)) = "BPAY" Or
                UCase(Trim(cqhbox.Text)) = "AFTERPAY" Or
                    UCase(Trim(cqhbox.Text)) = "PAYPAL" Then
                MsgBox("It Is Not recommended to put Cards, Direct Deposits, Bpay, AfterPay, PayPal And EFTPOS on the Deposit list. ")
            End If
            Label19.Text = "Bank Branch"
            Label18.Text = "Bank Name"


            ' The bank number is padded to two digits, e.g. "3" becomes "03", because it forms
            ' part of the ledger file name, taxyear & "DL03.led".
            bankbox.Text = Format(Val(bankbox.Text), "#00")
            LOADFile(taxyear + "DL" & Trim(bankbox.Text) & ".led", deposENDI, 7, depln)



            ' An existing deposit number is kept. Only a blank label takes the one from
            ' deposit0(deposENDI) after loading.
            If Trim(deposlabel.Text) = "" Then deposlabel.Text = Trim(deposit0(deposENDI).deposnum0)

            If Trim(bknamebox.Text) = "" Then bknamebox.Text = Trim(custbank0.CustBankName0)
            If Trim(bkbranchbox.Text) = "" Then bkbranchbox.Text = Trim(custbank0.CustBankBranch0)
            If Trim(bkacctbox.Text) = "" Then bkacctbox.Text = Trim(custbank0.CustBankActName0)
            ' The account name falls back to the payer's name when the customer record has none.
            If Trim(bkacctbox.Text) = "" Then bkacctbox.Text = Trim(namebox.Text)

        Else
            ' Card payments keep the bank fields open even with deposit off, with their labels
            ' changed to card wording. Other methods clear them to a single space, which Trim
            ' treats as empty, so the later refill checks will prefill them again.
            If UCase(Trim(cqhbox.Text)) = "CARD" Then

            Else
                bknamebox.Enabled = False : bknamebox.BackColor = RGB(247, 237, 202)
                bkbranchbox.Enabled = False : bkbranchbox.BackColor = RGB(247, 237, 202)
                bkacctbox.Enabled = False : bkacctbox.BackColor = RGB(247, 237, 202)
                bknamebox.Text = " "
                bkbranchbox.Text = " "
                bkacctbox.Text = " "
            End If
            If UCase(Trim(cqhbox.Text)) = "CARD" Then
                bknamebox.Enabled = True : bknamebox.BackColor = Color.White
                bkbranchbox.Enabled = True : bkbranchbox.BackColor = Color.White
                bkacctbox.Enabled = True : bkacctbox.BackColor = Color.White
                Label19.Text = "Card Date && ID."
                Label18.Text = "Card Number"
                If Trim(bknamebox.Text) = "" Then bknamebox.Text = Trim(custbank0.CustBankName0)
                If Trim(bkbranchbox.Text) = "" Then bkbranchbox.Text = Trim(custbank0.CustBankBranch0)
                If Trim(bkacctbox.Text) = "" Then bkacctbox.Text = Trim(custbank0.CustBankActName0)
                If Trim(bkacctbox.Text) = "" Then bkacctbox.Text = Trim(namebox.Text)
            End If
            deposlabel.Text = " "
        End If
    End Sub


#Region "Calendar and Numberic - Boxes"

    Private Sub bankbox_Enter(sender As Object, e As EventArgs) Handles bankbox.Enter
        ' Places the bank list 42 pixels below the top of the help box, over it.
        banklist.Top = 42 + helpbox.Top
        banklist.Left = helpbox.Left
        banklist.Visible = 1
    End Sub


    Private Sub texitbut_Click(sender As Object, e As EventArgs) Handles texitbut.Click
        ' Passes 0 as the sender to the exit handler.
        exitinbut_Click(0, e)
    End Sub

    ''' <summary>
    ''' Shared by ten entry boxes. Enter or Down moves to the next control in tab order and Up moves
    ''' to the previous one. SuppressKeyPress keeps the key from reaching the box.
    ''' </summary>
    Private Sub namebox_KeyDown(sender As Object, e As KeyEventArgs) Handles namebox.KeyDown, amtbox.KeyDown, taxbox.KeyDown, personbox.KeyDown, bknamebox.KeyDown, bkbranchbox.KeyDown, bkacctbox.KeyDown, bankbox.KeyDown, creatbox.KeyDown, desbox.KeyDown
        If sender.name.ToString <> "bankbox" Then banklist.Visible = 0
        ' Both statements after Then belong to the single-line If, so only F12 in bankbox moves
        ' focus into the bank list.
        If sender.name.ToString = "bankbox" And e.KeyData = Keys.F12 Then e.SuppressKeyPress = True : banklist.Focus()

        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub daybox_Leave(sender As Object, e As EventArgs) Handles daybox.Leave
        ' A blank, zero or out-of-range day is replaced by today's day, then padded to two digits.
        If Val(daybox.Text) = 0 Then daybox.Text = Format(DateAndTime.Day(Now), "#00")
        If Val(daybox.Text) < 1 Or Val(daybox.Text) > 31 Then daybox.Text = Format(DateAndTime.Day(Now), "#00")
        daybox.Text = Format(Val(daybox.Text), "#00")

        ' Yellow flags a day that is not today, or a file date that differs from today's date.
        If Val(daybox.Text) <> DateAndTime.Day(Now) Or todayDate0 <> filedate0 Then
            daybox.BackColor = Color.Yellow
        Else
            daybox.BackColor = Color.White
        End If
    End Sub

    Private Sub creatbox_Leave(sender As Object, e As EventArgs) Handles creatbox.Leave
        On Error Resume Next
        creatbox.Text = Trim(creatbox.Text)
        ' Accepts years 2000 to 2200 and a month of 1 to 12. Character 5 is never checked, so any
        ' separator passes.
        If Val(Mid(creatbox.Text, 1, 4)) < 2000 Or
            Val(Mid(creatbox.Text, 1, 4)) > 2200 Then
        ElseIf Val(Mid(creatbox.Text & " ", 6, 2)) > 12 Or
                Val(Mid(creatbox.Text & " ", 6, 2)) < 1 Then
        Else
            ' Normalises to YYYY-MM. For example, "2024/3" takes "3 " from characters 6 and 7 and
            ' becomes "2024-03".
            creatbox.Text = Mid(creatbox.Text & " ", 1, 4) & "-" & Format(Val(Mid(creatbox.Text & " ", 6, 2)), "#00")
            ' crdate0 is read as four year digits followed by two month digits. A month other than
            ' the invoice's is marked yellow.
            If Trim(creatbox.Text) <> Mid(ivpayaray0(0).crdate0, 1, 4) & "-" & Mid(ivpayaray0(0).crdate0, 5, 2) Then
                creatbox.BackColor = Color.Yellow
            Else
                creatbox.BackColor = RGB(247, 237, 202)
            End If

            Return
        End If

        MsgBox("Creation Date Is Not valid.  YYYY-MM")
        ' On invalid input the invoice's own creation month is restored and focus returns, so the
        ' user must leave with a valid value.
        creatbox.Text = Mid(ivpayaray0(0).crdate0, 1, 4) & "-" & Mid(ivpayaray0(0).crdate0, 5, 2)
        creatbox.Focus()
    End Sub



    Private Sub cqhbox_Enter(sender As Object, e As EventArgs) Handles cqhbox.Enter, cqhbox.MouseEnter
        ' For categories up to 100, the offered cheque number is the selected bank's last cheque.
        ' Above 100, chknum keeps whatever cqhbox_Leave last stored.
        If catnum < 101 Then chknum = Str(Val(bank0(Val(bankbox.Text)).banklastchq0))

        banklist.Visible = 0
        helpbox.Text = vbCr & "  S = Same = " & Val(chknum) & vbCr & "  [ + ] = Plus 1     [ - ] = Less 1 " & vbCr & "  Blank = Cash" & vbCr & "  C = Credit Card" & vbCr & "  E = Eftpos       D = Direct Deposit" & vbCr & "  B = BPay         A = AfterPay" & vbCr & "  F = Float          P = PayPal" & vbCr & "  Or For other just type name."
    End Sub

    Private Sub cqhbox_Leave(sender As Object, e As EventArgs) Handles cqhbox.Leave
        helpbox.Text = ""
        Dim showcard1 As Integer = 0
        ' A blank entry means cash. Single letters expand to method names. C, E, B, A and P also
        ' switch the bank fields to card details, while D and F do not.
        If Trim(cqhbox.Text) = "" Then cqhbox.Text = "CASH"
        If UCase(Trim(cqhbox.Text)) = "C" Then cqhbox.Text = "CARD" : showcard1 = 1
        If UCase(Trim(cqhbox.Text)) = "D" Then cqhbox.Text = "DDeposit"
        If UCase(Trim(cqhbox.Text)) = "E" Then cqhbox.Text = "EFTPOS" : showcard1 = 1
        If UCase(Trim(cqhbox.Text)) = "B" Then cqhbox.Text = "BPAY" : showcard1 = 1
        If UCase(Trim(cqhbox.Text)) = "A" Then cqhbox.Text = "AfterPay" : showcard1 = 1
        If UCase(Trim(cqhbox.Text)) = "F" Then cqhbox.Text = "Float"
        If UCase(Trim(cqhbox.Text)) = "P" Then cqhbox.Text = "PayPal" : showcard1 = 1
        ' "N" gives the next cheque, e.g. chknum "120" becomes "121", but only for categories up
        ' to 100. "S" repeats chknum as it is.
        If UCase(Trim(cqhbox.Text)) = "N" And catnum < 101 Then cqhbox.Text = Trim(Str(Val(chknum) + 1))
        If UCase(Trim(cqhbox.Text)) = "S" Then cqhbox.Text = Trim(chknum)
        If showcard1 = 1 Then
            Label19.Text = "Card Date && ID."
            Label18.Text = "Card Number"
            bknamebox.Enabled = True : bknamebox.BackColor = Color.White
            bkbranchbox.Enabled = True : bkbranchbox.BackColor = Color.White
            bkacctbox.Enabled = True : bkacctbox.BackColor = Color.White
            If Trim(bknamebox.Text) = "" Then bknamebox.Text = Trim(custbank0.CustBankName0)
            If Trim(bkbranchbox.Text) = "" Then bkbranchbox.Text = Trim(custbank0.CustBankBranch0)
            If Trim(bkacctbox.Text) = "" Then bkacctbox.Text = Trim(custbank0.CustBankActName0)
            If Trim(bkacctbox.Text) = "" Then bkacctbox.Text = Trim(namebox.Text)
        Else
            Label19.Text = "Bank Branch"
            Label18.Text = "Bank Name"
            ' Non-card methods leave the bank fields open when deposit is checked, because
            ' deposits still need bank details.
            If depyesbut.Checked = False Then
                bknamebox.Enabled = False : bknamebox.BackColor = RGB(247, 237, 202)
                bkbranchbox.Enabled = False : bkbranchbox.BackColor = RGB(247, 237, 202)
                bkacctbox.Enabled = False : bkacctbox.BackColor = RGB(247, 237, 202)
                bknamebox.Text = " "
                bkbranchbox.Text = " "
                bkacctbox.Text = " "
            End If
        End If
        ' For categories above 100, a numeric entry becomes the remembered cheque number for the
        ' next "S".
        If Val(cqhbox.Text) <> 0 And catnum > 100 Then chknum = Trim(cqhbox.Text)
    End Sub

    Private Sub amtbox_Leave(sender As Object, e As EventArgs) Handles amtbox.Leave
        On Error Resume Next
        If InStr(amtbox.Text, ",") > 0 Or InStr(amtbox.Text, "$") > 0 Then
            Beep()
            MsgBox("Do not use a [ , ] or [ $ ] in the numbers ", vbExclamation, "TYPING ERROR")
            amtbox.Focus()
        End If
        If Val(amtbox.Text) = 0 Then
            MsgBox(" Do you know you don't have an Amount ")
        End If
        ' A payment above the invoice total takes the full invoice tax. Otherwise GettaxonsubF
        ' works out the tax from the amount, invoice total and invoice tax. Unlike the category
        ' handler, this always overwrites the tax box.
        If Val(amtbox.Text) > Val(ivpayaray0(0).invTotal0) Then
            tax = Val(ivpayaray0(0).invtaxtot0)
        Else
            tax = GettaxonsubF(Val(amtbox.Text), Val(ivpayaray0(0).invTotal0), Val(ivpayaray0(0).invtaxtot0))
        End If
        taxbox.Text = Format(tax, "0.00")
    End Sub

    Private Sub taxbox_Enter(sender As Object, e As EventArgs) Handles taxbox.Enter
        banklist.Visible = 0
        helpbox.Text = (sender.tag)
        MsgBox("Tax is preset from the amount paid and should not be changed", MsgBoxStyle.Information, "Tax")
    End Sub

    Private Sub taxbox_KeyUp(sender As Object, e As KeyEventArgs) Handles taxbox.KeyUp
        ' Typing C in the tax box redoes the same calculation as leaving the amount box. With a
        ' zero amount the box is left as typed.
        If e.KeyCode = Keys.C Then
            If Val(amtbox.Text) = 0 Then Return
            If Val(amtbox.Text) > Val(ivpayaray0(0).invTotal0) Then
                tax = Val(ivpayaray0(0).invtaxtot0)
                taxbox.Text = Format(tax, "0.00")
                Return
            End If
            tax = GettaxonsubF(Val(amtbox.Text), Val(ivpayaray0(0).invTotal0), Val(ivpayaray0(0).invtaxtot0))
            taxbox.Text = Format(tax, "0.00")
        End If
    End Sub

    Private Sub taxbox_Leave(sender As Object, e As EventArgs) Handles taxbox.Leave
        If UCase(Trim(taxbox.Text)) = "C" Then
            If Val(amtbox.Text) <> 0 Then
                ' A "C" left in the box becomes tax included at the default rate: amount / (100 +
                ' rate) * rate, e.g. 110 at rate 10 gives 10.00.
                taxbox.Text = Format(Val(amtbox.Text) / (100 + Val(AllSetup0.taxdefault0)) * Val(AllSetup0.taxdefault0), "0.00")
            End If
        End If
        ' When the tax differs from the default-rate figure, the category label is searched for
        ' the code substrings, and a message suggests adding the paired code that is absent.
        If Val(taxbox.Text) <> Val(Format(Val(amtbox.Text) / (100 + Val(AllSetup0.taxdefault0)) * Val(AllSetup0.taxdefault0), "0.00")) Then
            If (InStr(catnamelabel.Text, "G11") > 0 Or InStr(catnamelabel.Text, "G10") > 0) And InStr(catnamelabel.Text, "G13") = 0 And InStr(catnamelabel.Text, "G14") = 0 Then
                MsgBox("Your GST/BAS Codes may not be correct !  Add a G14 or G13")
            End If
            If InStr(catnamelabel.Text, "G1 ") > 0 And InStr(catnamelabel.Text, "G3") = 0 And InStr(catnamelabel.Text, "G4") = 0 Then
                MsgBox("Your GST/BAS Codes may not be correct !  Add a G4 or G3")
            End If
        End If
    End Sub


    Private Sub personbox_KeyUp(sender As Object, e As KeyEventArgs) Handles personbox.KeyUp
        If e.KeyCode = Keys.C Then
            If Val(amtbox.Text) = 0 Then Return
            ' C recalculates the personal portion as catper0 percent of the amount, the same as a
            ' category change.
            I = Val(cat0(catnum).catper0)
            personbox.Text = Format(Val(amtbox.Text) * (I / 100), "0.00")
        End If
    End Sub
#End Region

End Class
