Partial Public Class InvTopForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Ticking marks the record paid in place only. It sets Stat0 to P, zeroes the part-paid amount
    ''' and refreshes the screen, and nothing here posts a payment.
    ''' </summary>
    Private Sub PaidCk_CheckedChanged(sender As Object, e As EventArgs) Handles PaidCk.CheckedChanged
        ' Unticking a record that is already P only recomputes totals through InvReTotal. The
        ' status is not changed by this handler on untick.
        If IvTopRec0.Stat0 = "P" And PaidCk.Checked = False Then
            InvReTotal()
        End If

        If PaidCk.Checked Then
            ' When checkstop is 1, or the status is already P, the tick changes nothing and
            ' resetstats alone runs.
            If checkstop = 1 Or IvTopRec0.Stat0 = "P" Then
                resetstats()

            ElseIf InStr("QEBHJ", IvTopRec0.Stat0) > 0 Then
                resetstats()
                MsgBox("You can Not Pay this " & statName & " unless it has a status of [ Invoice ]!", MsgBoxStyle.Critical)
            Else
                ' The filters above remove P and everything in QEBHJ. Of this list, only N and L
                ' can still trigger the PIN here.
                If InStr("PNHLBJ", IvTopRec0.Stat0) > 0 Then
                    ' Val of the trimmed setting gives 0 for a non-numeric value, so the PIN is
                    ' asked only when a nonzero number is configured.
                    If Val(Trim(pinSetup0.pinChangeIv0)) <> 0 Then
                        PasswordForm.Label2.Text = "Invoice Change Pin"
                        password = 12
                        ' password is set to 12 before the modal dialog. A 0 left there afterwards
                        ' counts as refusal, so the boxes are reset and the handler leaves with
                        ' the status untouched.
                        PasswordForm.ShowDialog()
                        ' Activate and BringToFront return focus to this form once the modal
                        ' dialog closes.
                        Call Activate()
                        Me.BringToFront()
                        If password = 0 Then resetstats() : Exit Sub
                    End If
                End If
                ' vbDefaultButton2 makes Cancel the default, so pressing Enter keeps the old
                ' status. Cancel resets the boxes and exits before anything is written.
                If MsgBox("Changing the Invoice Status to Paid will not send the Payment to the Ledger and the " &
                          "Loyalty Points will not be Allocated to the customer. " &
                          vbCr & vbCr & _
                          "To pay to the Ledger press the [Pay Invoice] button on the Right of screen!" &
                          vbCr & vbCr &
                          "Press [OK] to Tag as Paid Only and Not send to the Ledger.", vbInformation + vbDefaultButton2 +
                          vbOKCancel, "Tag as Paid") = vbCancel Then resetstats() : Exit Sub
                If Val(Pre) > 0 And IvTopRec0.Stat0 = "H" Then IvTopRec0.hiretag0 = "H"
                ' No exit follows this point, so once the status is written the change is
                ' committed.
                IvTopRec0.Stat0 = "P"
                ' Only a record whose pda0 reads Done is offered a re-sync. Yes flags it Sync, and
                ' No leaves pda0 as it was.
                If Trim(IvTopRec0.pda0) = "Done" Then
                    If MsgBox("Do you wish Re-Sync the Paid Invoice to the Mobile Device", vbYesNo, "Re-Sync") = vbYes Then
                        IvTopRec0.pda0 = "Sync"
                    End If
                End If
                ' The record's part-paid amount and its label are both zeroed so they agree with
                ' the paid status.
                IvTopRec0.PartPaid0 = "0 "
                PartPaidLabel.Text = "$0.00"


                ' The screen refresh and fillInvoiceBoxs run before resetstats, so resetstats is
                ' the last step and sees the finished record.
                viewBut_Click(0, Nothing)
                fillInvoiceBoxs()
                resetstats()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Ticking moves the record to estimate status E, optionally returning its stock first. A P
    ''' record is refused and must first be moved to another status.
    ''' </summary>
    Private Sub EstCk_CheckedChanged(sender As Object, e As EventArgs) Handles EstCk.CheckedChanged

        ' As with the paid box, unticking while the record is E only retotals.
        If IvTopRec0.Stat0 = "E" And EstCk.Checked = False Then
            InvReTotal()
        End If

        If EstCk.Checked Then
            If checkstop = 1 Or IvTopRec0.Stat0 = "E" Then
                resetstats()

            ElseIf IvTopRec0.Stat0 = "P" Then
                MsgBox("Paid Invoices can only be changed to not paid [Invoice] then changed to Estimate", MsgBoxStyle.Critical, "Change Invoice")
                resetstats()
            Else

                If InStr("PNHLBJ", IvTopRec0.Stat0) > 0 Then
                    If Val(Trim(pinSetup0.pinChangeIv0)) <> 0 Then
                        PasswordForm.Label2.Text = "Invoice Change Pin"
                        password = 12
                        PasswordForm.ShowDialog()
                        Call Activate()
                        Me.BringToFront()
                        If password = 0 Then resetstats() : Exit Sub
                    End If
                End If
                ' N, L, H, B and J records are offered a stock return before the status changes.
                ' Any other status goes to the else branch, which only relabels.
                If InStr("NLHBJ", IvTopRec0.Stat0) > 0 Then
                    If MsgBox("Do you wish to put the stock back into the stock book", vbQuestion + vbYesNo, "Replace Stock") = vbYes Then
                        I = 1
                        Do Until I > 80
                            ' crdate0 holds year, month and day digits joined. Characters 1-4 give
                            ' the year and 5-6 the month, so a month of "07" becomes 7 through
                            ' Val.
                            AdjustStockAndSales(0, ivlist0(I), IvTopRec0.Stat0, Val(Mid(Trim(IvTopRec0.crdate0), 5, 2)), Val(Mid(Trim(IvTopRec0.crdate0), 1, 4)), 1)
                            I += 1
                        Loop
                    End If

                    IvTopRec0.Stat0 = "E"

                    ' The printed and emailed flags are cleared in both branches of a move to E.
                    YesPrintedCk.Checked = False
                    YesEmailedCk.Checked = False
                    resetstats()
                Else
                    YesPrintedCk.Checked = False
                    YesEmailedCk.Checked = False
                    IvTopRec0.Stat0 = "E"
                    resetstats()
                End If

                ' Both branches copy the contact boxes into the record. Only when Actnum0 is above
                ' 1 and the first contact position does not start with * is getInvoiceContactF
                ' also called with that contact number. The boxes are then rewritten from the
                ' record, picking up anything that call changed.
                If Val(IvTopRec0.Actnum0) > 1 And Mid(contactaray0.cLine0(0).cposition0, 1, 1) <> "*" Then
                    IvTopRec0.contactnum0 = contactNumbox.Text
                    IvTopRec0.contact0 = Trim(contactBox.Text)
                    IvTopRec0.ph0 = Trim(PhBox.Text)
                    IvTopRec0.fax0 = Trim(FaxBox.Text)
                    IvTopRec0.MOB0 = Trim(MobBox.Text)
                    getInvoiceContactF(Val(IvTopRec0.contactnum0))
                Else
                    IvTopRec0.contactnum0 = contactNumbox.Text
                    IvTopRec0.contact0 = Trim(contactBox.Text)
                    IvTopRec0.ph0 = Trim(PhBox.Text)
                    IvTopRec0.fax0 = Trim(FaxBox.Text)
                    IvTopRec0.MOB0 = Trim(MobBox.Text)
                End If
                contactNumbox.Text = IvTopRec0.contactnum0
                contactBox.Text = Trim(IvTopRec0.contact0)
                PhBox.Text = Trim(IvTopRec0.ph0)
                FaxBox.Text = Trim(IvTopRec0.fax0)
                MobBox.Text = Trim(IvTopRec0.MOB0)
            End If

        End If

    End Sub
    ''' <summary>
    ''' Ticking moves the record to lay-by status L. Q and E records pass a credit-limit check, a B
    ''' record has its stock returned, and the invoice date is taken from dateday0, datemonth0 and
    ''' dateyear0. The user may then take stock out under the new status. Unlike the other boxes,
    ''' unticking triggers no retotal.
    ''' </summary>
    Private Sub LaybuyCk_CheckedChanged(sender As Object, e As EventArgs) Handles LaybuyCk.CheckedChanged
        ' loaddate runs on every change, ticked or not, before the date values are copied into the
        ' record below.
        loaddate()



        If LaybuyCk.Checked Then
            ' A positive numeric Pre blocks lay-by entirely, before any other test.
            If Val(Pre) > 0 Then
                resetstats()
                Beep()
                MsgBox("Not used in Repetitive Invoicing (Numbered Book Prefix's)", MsgBoxStyle.Critical, " ")

            ElseIf checkstop = 1 = True Or IvTopRec0.Stat0 = "L" = True Or Val(Pre) > 0 = True Then
                resetstats()

            ElseIf IvTopRec0.Stat0 = "P" Then
                MsgBox("Paid Invoices can only be changed to not paid [Invoice] then changed to Lay By.", MsgBoxStyle.Critical, "Change Invoice")
                resetstats()
            Else
                ' J is in this list, so a J record is moved to lay-by only with the PIN.
                If InStr("PNHLBJ", IvTopRec0.Stat0) > 0 Then
                    If Val(Trim(pinSetup0.pinChangeIv0)) <> 0 Then
                        PasswordForm.Label2.Text = "Invoice Change Pin"
                        password = 12
                        PasswordForm.ShowDialog()
                        Call Activate()
                        Me.BringToFront()
                        If password = 0 Then resetstats() : Exit Sub
                    End If
                End If
                ' Only Q, E and B take the full lay-by path. Any other status reaching here is
                ' relabelled L with no stock, credit or date change.
                If InStr("QEB", IvTopRec0.Stat0) > 0 Then
                    If InStr("QE", IvTopRec0.Stat0) > 0 Then
                        ' findDue runs first because the test below reads Due(0) and overDue(0).
                        findDue()
                        ' A limit of 0 or a non-numeric limit skips the check. For example, Due
                        ' 400 plus overDue 150 gives 550, which exceeds a limit of 500, so the
                        ' user must type Yes in any case to go on.
                        If (Due(0) + overDue(0)) > Val(custrec0.CredLimit0) And Val(custrec0.CredLimit0) > 0 Then
                            If UCase(InputBox("This Customer has gone over their Credit Limit !" _
                                              & vbCr & "If you have Permission to Exceed Limit!" & vbCr & "Type the word Yes ", "Danger")) <> "YES" Then
                                resetstats()
                                Exit Sub
                            Else
                                ' After Yes, a nonzero credit-limit PIN setting adds a second gate
                                ' with password set to 13. A 0 left afterwards cancels the change.
                                If Val(Trim(pinSetup0.pincredlimit0)) <> 0 Then
                                    PasswordForm.Label2.Text = "Credit Limit Bypass Pin"
                                    password = 13
                                    PasswordForm.ShowDialog()
                                    Call Activate()
                                    Me.BringToFront()
                                    If password = 0 Then resetstats() : Exit Sub
                                End If
                            End If
                        End If
                    End If
                    If IvTopRec0.Stat0 = "B" Then ' Take from backorder to laybuy so add back stock to stock book
                        I = 1
                        Do Until I > 80
                            AdjustStockAndSales(0, ivlist0(I), IvTopRec0.Stat0, Val(Mid(Trim(IvTopRec0.crdate0), 5, 2)), Val(Mid(Trim(IvTopRec0.crdate0), 1, 4)), 1)
                            I += 1
                        Loop
                    End If
                    ' The invoice date is replaced. crdate0 follows only when gstaccrual0 is 1;
                    ' otherwise the old creation date stays and still supplies the month and year
                    ' for the stock calls below.
                    IvTopRec0.IDay0 = dateday0
                    IvTopRec0.IMonth0 = datemonth0
                    IvTopRec0.IYear0 = dateyear0
                    If Val(AllSetup0.gstaccrual0) = 1 Then
                        ' Joining year, month and day strings gives the layout that the Mid calls
                        ' read back.
                        IvTopRec0.crdate0 = dateyear0 & datemonth0 & dateday0
                    End If
                    DayBox.Text = Trim(IvTopRec0.IDay0)
                    MonBox.Text = Trim(IvTopRec0.IMonth0)
                    YearBox.Text = Trim(IvTopRec0.IYear0)
                    ' CrDateBox shows crdate0 as day-month-year by taking characters 7-8, 5-6 and
                    ' 1-4.
                    CrDateBox.Text = Mid(Trim(IvTopRec0.crdate0), 7, 2) & "-" & Mid(Trim(IvTopRec0.crdate0), 5, 2) & "-" & Mid(Trim(IvTopRec0.crdate0), 1, 4)
                    ' Stat0 becomes L before the removal prompt, so AdjustStockAndSales receives L
                    ' here, whereas the return loop above received B.
                    IvTopRec0.Stat0 = "L"

                    YesPrintedCk.Checked = False
                    YesEmailedCk.Checked = False


                    If MsgBox("Do you wish to remove Stock from the stock book", vbYesNo + vbQuestion, "Remove Stock") = vbYes Then
                        I = 1
                        Do Until I > 80
                            ' Removal passes 1 first and 0 last, mirroring the return calls.
                            AdjustStockAndSales(1, ivlist0(I), IvTopRec0.Stat0, Val(Mid(Trim(IvTopRec0.crdate0), 5, 2)), Val(Mid(Trim(IvTopRec0.crdate0), 1, 4)), 0)
                            I += 1
                        Loop
                    End If
                    resetstats()
                Else
                    YesPrintedCk.Checked = False
                    YesEmailedCk.Checked = False
                    IvTopRec0.Stat0 = "L"
                    resetstats()
                End If

                ' Same contact sync as in the estimate handler, run after resetstats in both
                ' branches.
                If Val(IvTopRec0.Actnum0) > 1 And Mid(contactaray0.cLine0(0).cposition0, 1, 1) <> "*" Then
                    IvTopRec0.contactnum0 = contactNumbox.Text
                    IvTopRec0.contact0 = Trim(contactBox.Text)
                    IvTopRec0.ph0 = Trim(PhBox.Text)
                    IvTopRec0.fax0 = Trim(FaxBox.Text)
                    IvTopRec0.MOB0 = Trim(MobBox.Text)
                    getInvoiceContactF(Val(IvTopRec0.contactnum0))
                Else
                    IvTopRec0.contactnum0 = contactNumbox.Text
                    IvTopRec0.contact0 = Trim(contactBox.Text)
                    IvTopRec0.ph0 = Trim(PhBox.Text)
                    IvTopRec0.fax0 = Trim(FaxBox.Text)
                    IvTopRec0.MOB0 = Trim(MobBox.Text)
                End If
                contactNumbox.Text = IvTopRec0.contactnum0
                contactBox.Text = Trim(IvTopRec0.contact0)
                PhBox.Text = Trim(IvTopRec0.ph0)
                FaxBox.Text = Trim(IvTopRec0.fax0)
                MobBox.Text = Trim(IvTopRec0.MOB0)

            End If
        End If

    End Sub
    ''' <summary>
    ''' Ticking moves the record to back-order status B. It follows the lay-by handler, except that
    ''' N, L, H and J records may return stock first and the final prompt sets stock on back order.
    ''' </summary>
    Private Sub BOrderCk_CheckedChanged(sender As Object, e As EventArgs) Handles BOrderCk.CheckedChanged


        loaddate()
        ' Unticking a B record retotals, as the paid and estimate boxes do.
        If IvTopRec0.Stat0 = "B" And BOrderCk.Checked = False Then
            InvReTotal()
        End If
        If BOrderCk.Checked Then

            ' A positive numeric Pre blocks back order entirely.
            If Val(Pre) > 0 Then
                resetstats()
                Beep()
                MsgBox("Not used in Repetitive Invoicing (Numbered Book Prefix's)", MsgBoxStyle.Critical, " ")
            ElseIf checkstop = 1 = True Or IvTopRec0.Stat0 = "B" = True Then

                resetstats()


            ElseIf IvTopRec0.Stat0 = "P" Then
                MsgBox("Paid Invoices can only be changed to not paid [Invoice] then changed to job", MsgBoxStyle.Critical, "Change Invoice")
                resetstats()
            Else
                If InStr("PNHLBJ", IvTopRec0.Stat0) > 0 Then
                    If Val(Trim(pinSetup0.pinChangeIv0)) <> 0 Then
                        PasswordForm.Label2.Text = "Invoice Change Pin"
                        password = 12
                        PasswordForm.ShowDialog()
                        Call Activate()
                        Me.BringToFront()
                        If password = 0 Then resetstats() : Exit Sub
                    End If
                End If
                ' Q, E, N, L, H and J take the full path. A status outside this list is only
                ' relabelled B.
                If InStr("QENLHJ", IvTopRec0.Stat0) > 0 Then
                    If InStr("QE", IvTopRec0.Stat0) > 0 Then
                        findDue()
                        If (Due(0) + overDue(0)) > Val(custrec0.CredLimit0) And Val(custrec0.CredLimit0) > 0 Then
                            If UCase(InputBox("This Customer has gone over their Credit Limit !" _
                                              & vbCr & "If you have Permission to Exceed Limit!" & vbCr & "Type the word Yes ", "Danger")) <> "YES" Then
                                resetstats()
                                Exit Sub
                            Else
                                If Val(Trim(pinSetup0.pincredlimit0)) <> 0 Then
                                    PasswordForm.Label2.Text = "Credit Limit Bypass Pin"
                                    password = 13
                                    PasswordForm.ShowDialog()
                                    Call Activate()
                                    Me.BringToFront()
                                    If password = 0 Then resetstats() : Exit Sub
                                End If
                            End If
                        End If
                    End If

                    ' The return prompt runs while Stat0 still holds the old status, before it is
                    ' set to B.
                    If InStr("NLHJ", IvTopRec0.Stat0) > 0 Then
                        If MsgBox("Do you wish to put the stock back into the stock book", vbQuestion + vbYesNo, "Replace Stock") = vbYes Then
                            I = 1
                            Do Until I > 80
                                AdjustStockAndSales(0, ivlist0(I), IvTopRec0.Stat0, Val(Mid(Trim(IvTopRec0.crdate0), 5, 2)), Val(Mid(Trim(IvTopRec0.crdate0), 1, 4)), 1)
                                I += 1
                            Loop
                        End If
                    End If
                    ' Dates follow the lay-by rule: crdate0 is reset only when gstaccrual0 is 1.
                    IvTopRec0.IDay0 = dateday0
                    IvTopRec0.IMonth0 = datemonth0
                    IvTopRec0.IYear0 = dateyear0
                    If Val(AllSetup0.gstaccrual0) = 1 Then
                        IvTopRec0.crdate0 = dateyear0 & datemonth0 & dateday0
                    End If
                    DayBox.Text = Trim(IvTopRec0.IDay0)
                    MonBox.Text = Trim(IvTopRec0.IMonth0)
                    YearBox.Text = Trim(IvTopRec0.IYear0)
                    CrDateBox.Text = Mid(Trim(IvTopRec0.crdate0), 7, 2) & "-" & Mid(Trim(IvTopRec0.crdate0), 5, 2) & "-" & Mid(Trim(IvTopRec0.crdate0), 1, 4)
                    ' Set before the back-order prompt so AdjustStockAndSales is called with B.
                    IvTopRec0.Stat0 = "B"

                    YesPrintedCk.Checked = False
                    YesEmailedCk.Checked = False

                    If MsgBox("Do you wish to set Stock to on Back order in the stock book", vbYesNo + vbQuestion, "Back Order Stock") = vbYes Then

                        I = 1
                        Do Until I > 80
                            ' First argument 1 and last 0, the same pattern as the lay-by removal.
                            AdjustStockAndSales(1, ivlist0(I), IvTopRec0.Stat0, Val(Mid(Trim(IvTopRec0.crdate0), 5, 2)), Val(Mid(Trim(IvTopRec0.crdate0), 1, 4)), 0)

                            I += 1
                        Loop
                    End If
                    resetstats()
                Else
                    YesPrintedCk.Checked = False
                    YesEmailedCk.Checked = False
                    IvTopRec0.Stat0 = "B"
                    resetstats()
                End If

                ' Contact sync identical to the estimate and lay-by handlers.
                If Val(IvTopRec0.Actnum0) > 1 And Mid(contactaray0.cLine0(0).cposition0, 1, 1) <> "*" Then
                    IvTopRec0.contactnum0 = contactNumbox.Text
                    IvTopRec0.contact0 = Trim(contactBox.Text)
                    IvTopRec0.ph0 = Trim(PhBox.Text)
                    IvTopRec0.fax0 = Trim(FaxBox.Text)
                    IvTopRec0.MOB0 = Trim(MobBox.Text)
                    getInvoiceContactF(Val(IvTopRec0.contactnum0))
                Else
                    IvTopRec0.contactnum0 = contactNumbox.Text
                    IvTopRec0.contact0 = Trim(contactBox.Text)
                    IvTopRec0.ph0 = Trim(PhBox.Text)
                    IvTopRec0.fax0 = Trim(FaxBox.Text)
                    IvTopRec0.MOB0 = Trim(MobBox.Text)
                End If
                contactNumbox.Text = IvTopRec0.contactnum0
                contactBox.Text = Trim(IvTopRec0.contact0)
                PhBox.Text = Trim(IvTopRec0.ph0)
                FaxBox.Text = Trim(IvTopRec0.fax0)
                MobBox.Text = Trim(IvTopRec0.MOB0)

            End If
        End If
    End Sub

End Class
