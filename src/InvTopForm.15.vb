' Switches an invoice to hire status, keeps the form's status display and printed/emailed flags in
' step with the record in IvTopRec0, and prints the invoice. The hire handler checks for a PIN and
' the credit limit. It may run stock adjustments, then restamps dates and calls resetstats to tick
' the check box that matches the status. resetstats sets checkstop to 1 while it ticks boxes, so
' the hire handler returns at once when it is re-entered. Printing reloads the invoice from disk,
' checks the network lock tag and a signature, then picks a layout and either a docket or a list
' print path.
Imports System.IO

Imports RareFind
Imports RareFind.DigitalDocumentCreation

Partial Public Class InvTopForm
    Inherits System.Windows.Forms.Form

    Private Sub HireCk_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HireCk.CheckedChanged
        Dim rv As Integer
        loaddate()

        If HireCk.Checked = True Then

            ' checkstop = 1 means resetstats is ticking the box itself. If the record is already
            ' hire, there is nothing to convert, so the display is only redrawn.
            If checkstop = 1 Or IvTopRec0.Stat0 = "H" Then
                resetstats()
                Exit Sub
            End If
            If IvTopRec0.Stat0 = "P" Then
                MsgBox("Paid Invoices can only be changed to not paid [Invoice] then changed to Hire.", MsgBoxStyle.Critical, "Change Invoice")
                resetstats()
                Exit Sub


            End If

            ' H and P have already returned above, so only N, L and B reach this PIN check. A
            ' password of 0 after the dialog is treated as refused, and the status is left
            ' unchanged.
            If InStr("PNHLB", IvTopRec0.Stat0) > 0 Then
                If Val(Trim(pinSetup0.pinChangeIv0)) <> 0 Then
                    PasswordForm.Label2.Text = "Invoice Change Pin" : password = 12
                    PasswordForm.ShowDialog()
                    Activate() : BringToFront()
                    If password = 0 Then resetstats() : Exit Sub

                End If

            End If

            ' Quotes, estimates and back orders are converted with restamping and stock handling.
            ' Any other status falls to the Else branch, which only sets H.
            If InStr("QEB", IvTopRec0.Stat0) > 0 Then
                If InStr("QE", IvTopRec0.Stat0) > 0 Then
                    findDue()
                    ' A limit of 0 disables the check. For example, Due 300 plus overDue 250 is
                    ' 550, which is over a limit of 500, so the user must type Yes (any case) and
                    ' then pass the optional PIN.
                    If Due(0) + overDue(0) > Val(custrec0.CredLimit0) And Val(custrec0.CredLimit0) > 0 Then

                        If UCase(InputBox("This Customer has gone over their Credit Limit !" & Chr(13) & "If you have Permission to Exceed Limit!" & vbCr & "Type the word Yes ", "Danger")) <> "YES" Then
                            resetstats()
                            Exit Sub
                        End If
                        If Val(Trim(pinSetup0.pincredlimit0)) <> 0 Then
                            PasswordForm.Label2.Text = "Credit Limit Bypass Pin" : password = 13
                            PasswordForm.ShowDialog()
                            Activate() : BringToFront()
                            If password = 0 Then resetstats() : Exit Sub
                        End If

                    End If

                End If
                ' Runs while Stat0 is still B, with mode 0 and a final 1, for each of the 80
                ' lines. Month and year come from characters 5-6 and 1-4 of the yyyymmdd created
                ' date.
                If IvTopRec0.Stat0 = "B" Then
                    For I = 1 To 80
                        rv = AdjustStockAndSales(0, ivlist0(I), IvTopRec0.Stat0, Val(Mid(Trim(IvTopRec0.crdate0), 5, 2)), Val(Mid(Trim(IvTopRec0.crdate0), 1, 4)), 1)
                    Next
                End If

                ' The invoice date always becomes today. The created date is replaced only when
                ' the gstaccrual setting is 1.
                IvTopRec0.IDay0 = dateday0 : IvTopRec0.IMonth0 = datemonth0 : IvTopRec0.IYear0 = dateyear0
                If Val(AllSetup0.gstaccrual0) = 1 Then
                    IvTopRec0.crdate0 = dateyear0 & datemonth0 & dateday0

                End If
                DayBox.Text = Trim(IvTopRec0.IDay0)
                MonBox.Text = Trim(IvTopRec0.IMonth0)
                YearBox.Text = Trim(IvTopRec0.IYear0)
                ' The created date is stored as yyyymmdd and shown as dd-mm-yyyy by slicing
                ' characters 7-8, 5-6 and 1-4.
                CrDateBox.Text = Mid(Trim(IvTopRec0.crdate0), 7, 2) & "-" & Mid(Trim(IvTopRec0.crdate0), 5, 2) & "-" & Mid(Trim(IvTopRec0.crdate0), 1, 4)
                ' Set before the optional stock removal, so AdjustStockAndSales receives H for the
                ' status.
                IvTopRec0.Stat0 = "H"
                ' Unticking these boxes also fires their handlers, which write "0" into printStat0
                ' and sentEmail0.
                YesPrintedCk.Checked = False
                YesEmailedCk.Checked = False
                If MsgBox("Do you wish to remove Stock from the stock book", vbQuestion + vbYesNo, "Remove Stock") = vbYes Then
                    For I = 1 To 80
                        rv = AdjustStockAndSales(1, ivlist0(I), IvTopRec0.Stat0, Val(Mid(Trim(IvTopRec0.crdate0), 5, 2)), Val(Mid(Trim(IvTopRec0.crdate0), 1, 4)), 0)
                    Next
                End If
                resetstats()
            Else
                YesPrintedCk.Checked = False : YesEmailedCk.Checked = False
                IvTopRec0.Stat0 = "H"
                resetstats()

            End If

            ' Multi-contact accounts, whose first contact position does not start with "*", copy
            ' the boxes into the record and then let getInvoiceContactF resolve the contact by
            ' number. Otherwise the boxes are copied as typed. Either way the record is written
            ' back to the boxes below.
            If Val(IvTopRec0.Actnum0) > 1 And Mid(contactaray0.cLine0(0).cposition0, 1, 1) <> "*" Then

                IvTopRec0.contactnum0 = contactNumbox.Text : IvTopRec0.contact0 = Trim(contactBox.Text) : IvTopRec0.ph0 = Trim(PhBox.Text) : IvTopRec0.fax0 = Trim(FaxBox.Text) : IvTopRec0.MOB0 = Trim(MobBox.Text)
                getInvoiceContactF(Val(IvTopRec0.contactnum0))
            Else
                IvTopRec0.contactnum0 = contactNumbox.Text : IvTopRec0.contact0 = Trim(contactBox.Text) : IvTopRec0.ph0 = Trim(PhBox.Text) : IvTopRec0.fax0 = Trim(FaxBox.Text) : IvTopRec0.MOB0 = Trim(MobBox.Text)
            End If
            contactNumbox.Text = IvTopRec0.contactnum0 : contactBox.Text = Trim(IvTopRec0.contact0) : PhBox.Text = Trim(IvTopRec0.ph0) : FaxBox.Text = Trim(IvTopRec0.fax0) : MobBox.Text = Trim(IvTopRec0.MOB0)
        End If
    End Sub
    ''' <summary>
    ''' Maps the one-letter status to its check box and document title. A TaxBeforMarkup0 of 0
    ''' selects the "Tax" wording. An unknown letter ticks nothing and keeps the previous statName.
    ''' </summary>
    Sub resetstats()

        Label104.Text = "Created Date"

        If IvTopRec0.Stat0 = "N" Then checkstop = 1 : InvCk.Checked = True : If Val(AllSetup0.TaxBeforMarkup0) = 0 Then statName = "Tax Invoice" Else statName = "Invoice"
        If IvTopRec0.Stat0 = "Q" Then checkstop = 1 : QuoteCk.Checked = True : statName = "Quote"
        If IvTopRec0.Stat0 = "L" Then checkstop = 1 : LaybuyCk.Checked = True : If Val(AllSetup0.TaxBeforMarkup0) = 0 Then statName = "Lay By Tax Invoice" Else statName = "Lay By Invoice"
        If IvTopRec0.Stat0 = "J" Then checkstop = 1 : JobCk.Checked = True : statName = "Job Card" : Label104.Text = "  Job Date"
        If IvTopRec0.Stat0 = "H" Then checkstop = 1 : HireCk.Checked = True : If Val(AllSetup0.TaxBeforMarkup0) = 0 Then statName = "Hire Tax Invoice" Else statName = "Hire Invoice"
        If IvTopRec0.Stat0 = "E" Then checkstop = 1 : EstCk.Checked = True : statName = "Estimate"
        If IvTopRec0.Stat0 = "B" Then checkstop = 1 : BOrderCk.Checked = True : statName = "Back Order"
        ' Paid invoices show the paid-date field instead of the age box. Every other status
        ' restores the age box.
        If IvTopRec0.Stat0 = "P" Then
            checkstop = 1
            PaidCk.Checked = True
            If Val(AllSetup0.TaxBeforMarkup0) = 0 Then statName = "Tax Invoice Receipt" Else statName = "Receipt"
            Label110.Text = "Paid Date D-M-Y"
            Label105.Visible = False : AgeBox.Visible = False
            Label84.Visible = True : TextBox401.Visible = True
        Else
            TextBox401.Visible = False : Label84.Visible = False
            AgeBox.Visible = True : Label105.Visible = True
            Label110.Text = "Printed Date D-M-Y"
        End If
        TypeLabel.Text = statName
        ' Cleared only after all boxes are ticked, so any handler fired above sees checkstop = 1.
        checkstop = 0
    End Sub
    Private Sub YesPrintedCk_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles YesPrintedCk.CheckedChanged
        If YesPrintedCk.Checked = True Then
            ' Stores the printed flag as "1" or "0" in the record, so it is saved with the
            ' invoice.
            IvTopRec0.printStat0 = "1"
        Else
            IvTopRec0.printStat0 = "0"
        End If
    End Sub
    Private Sub YesEmailedCk_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles YesEmailedCk.CheckedChanged
        If YesEmailedCk.Checked = True Then
            ' Emailed is stored as "2", not "1", when ticked.
            IvTopRec0.sentEmail0 = "2"
        Else
            IvTopRec0.sentEmail0 = "0"
        End If
    End Sub
    Private Sub prnSavBut_Click(sender As Object, e As EventArgs) Handles prnSavBut.Click
        ' Saving must come first, because PrnBut_Click reloads the invoice from disk and would
        ' otherwise drop unsaved edits.
        SaveBut_Click(sender, e)
        PrnBut_Click(sender, e)

    End Sub

    Private Sub PrnBut_Click(sender As Object, e As EventArgs) Handles PrnBut.Click


        Dim invrec1 As String = Pre & "invtop.iv3"
        Dim recn1 As Integer = 0
        ' Re-reads the stored top record, so the lock tag tested next reflects the file rather
        ' than the form.
        loadone(invrec1, recn1, InvNumber, 20, IvTopLn)


        If IvTopRec0.locktag0 = "1" Then

            If MsgBox("This Invoice is tagged as being edited by another user." & Chr(13) & "Please check, if not press Yes to override tag.", MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Networking Warning") = vbNo Then Exit Sub
            ' An override needs two confirmations: No on the first prompt stops printing, and so
            ' does any answer other than OK.
            If UCase(inputboxf(Me, " Network Locked Invoice", "Type 'OK' to Enter Network Locked Invoice", "")) <> "OK" Then Exit Sub

        End If
        ' Replaces the form contents with the saved invoice, so only saved data is printed.
        loadInvoice(Pre, InvNumber)
        fillInvoiceBoxs()

        If Val(CompSetup0.Sign40) = 1 And InStr(" NHLJ", IvTopRec0.Stat0) > 0 Then 'signature code start
            Rub = "DO YOU NEED A SIGNATURE"
            Dim path As String
            ' Signatures live in a per-year folder under NetPath, named by Pre plus the four-digit
            ' invoice number. For example, invoice 57 gives "0057.gif".
            path = NetPath & Mid(IvTopRec0.crdate0, 1, 4) & "\"
            If Directory.Exists(path) Then
                If System.IO.File.Exists(path & Pre & Format(InvNumber, "0000") & ".gif") Then Rub = "A SIGNATURE WAS FOUND DO YOU NEED TO RE-SIGN "
            End If
            If MsgBox(Rub & vbCr & vbCr & "Note: This option can be turned off in layout setup!", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.Question, "Printing") = vbYes Then
                penform.ShowDialog()

            End If
        End If

        ' Each status group picks its own layout and its own two-copy switch. A status outside
        ' these groups keeps the previous doctype.
        copys = 1
        If InStr("PNLHB", IvTopRec0.Stat0) > 0 Then doctype = Val(CompSetup0.InvLayout0) : If Val(CompSetup0.IxTwo0) = 1 Then copys = 2 Else copys = 1
        If InStr("EQ", IvTopRec0.Stat0) > 0 Then doctype = Val(CompSetup0.QutLayout0) : If Val(CompSetup0.QxTwo0) = 1 Then copys = 2 Else copys = 1
        If IvTopRec0.Stat0 = "J" Then doctype = Val(CompSetup0.JobLayout0) : If Val(CompSetup0.JxTwo0) = 1 Then copys = 2 Else copys = 1

        loaddate()
        ' Docket printer modes: 0 asks the user each time, 1 prints paid invoices without asking,
        ' and 2 always prints to the docket.
        If Val(CompSetup0.IDockPrint0) = 1 And Val(CompSetup0.IusePrinterOpt0) = 0 Then
            If MsgBox("Print to the Docket Printer", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Print") = vbYes Then
                ' The date is restamped to today only if the invoice has never been printed or
                ' emailed, so reprints keep the first print date.
                If YesPrintedCk.Checked = False And YesEmailedCk.Checked = False Then IvTopRec0.IDay0 = dateday0 : IvTopRec0.IMonth0 = datemonth0 : IvTopRec0.IYear0 = dateyear0 : DayBox.Text = Trim(IvTopRec0.IDay0) : MonBox.Text = Trim(IvTopRec0.IMonth0) : YearBox.Text = Trim(IvTopRec0.IYear0)
                YesPrintedCk.Checked = True : IvTopRec0.printStat0 = "1"
                ' Saved before printing, so the printed flag and date are stored even if printing
                ' fails.
                saveInvoice(Pre, InvNumber)
                comForm.printtype()
                Exit Sub
            End If
        End If

        If Val(CompSetup0.IDockPrint0) = 1 And Val(CompSetup0.IusePrinterOpt0) = 1 And IvTopRec0.Stat0 = "P" Then

            If YesPrintedCk.Checked = False And YesEmailedCk.Checked = False Then IvTopRec0.IDay0 = dateday0 : IvTopRec0.IMonth0 = datemonth0 : IvTopRec0.IYear0 = dateyear0 : DayBox.Text = Trim(IvTopRec0.IDay0) : MonBox.Text = Trim(IvTopRec0.IMonth0) : YearBox.Text = Trim(IvTopRec0.IYear0)
            YesPrintedCk.Checked = True : IvTopRec0.printStat0 = "1"
            saveInvoice(Pre, InvNumber)
            comForm.printtype()
            Exit Sub
        End If
        If Val(CompSetup0.IDockPrint0) = 1 And Val(CompSetup0.IusePrinterOpt0) = 2 Then

            If YesPrintedCk.Checked = False And YesEmailedCk.Checked = False Then IvTopRec0.IDay0 = dateday0 : IvTopRec0.IMonth0 = datemonth0 : IvTopRec0.IYear0 = dateyear0 : DayBox.Text = Trim(IvTopRec0.IDay0) : MonBox.Text = Trim(IvTopRec0.IMonth0) : YearBox.Text = Trim(IvTopRec0.IYear0)
            YesPrintedCk.Checked = True : IvTopRec0.printStat0 = "1"
            saveInvoice(Pre, InvNumber)
            comForm.printtype()
            Exit Sub
        End If
        ' Reached when no docket path applied, so the list print path is used.
        listForm.printtype()

        Activate() : BringToFront()
    End Sub

End Class
