Partial Public Class InvTopForm
    Inherits System.Windows.Forms.Form

    Private Sub QuoteCk_CheckedChanged(sender As Object, e As EventArgs) Handles QuoteCk.CheckedChanged
        'Invoice to Quote
        If IvTopRec0.Stat0 = "Q" And QuoteCk.Checked = False Then
            InvReTotal()
        End If

        If QuoteCk.Checked = True Then
            ' When checkstop is 1, or the record is already a quote, there is nothing to convert,
            ' and the handler only calls resetstats; every exit path in this handler calls
            ' resetstats.
            If checkstop = 1 Or IvTopRec0.Stat0 = "Q" Then
                resetstats()
                Exit Sub
            End If
            If IvTopRec0.Stat0 = "P" Then
                MsgBox("Paid Invoices can only be changed to not paid [Invoice] then changed to Quote.", MsgBoxStyle.Critical, "Change Invoice")
                resetstats()
                Exit Sub
            End If

            ' InStr returns the letter's position, so any of these statuses gives a result above
            ' 0; an empty Stat0 also gives 1 and so takes this branch.
            If InStr("PNHLBJ", IvTopRec0.Stat0) > 0 Then
                ' Val of a blank pin setting is 0, so a blank setting skips the pin prompt.
                If Val(Trim(pinSetup0.pinChangeIv0)) <> 0 Then
                    PasswordForm.Label2.Text = "Invoice Change Pin"
                    ' Code 12 tells PasswordForm which pin to check; a value of 0 after the modal
                    ' dialog is treated as a refusal.
                    password = 12
                    PasswordForm.ShowDialog()
                    ' After the modal dialog closes, these calls bring this form back to the
                    ' front.
                    Activate()
                    BringToFront()
                    If password = 0 Then
                        resetstats()
                        Exit Sub
                    End If
                End If
            End If

            ' For these statuses the stock was already taken, so the user is offered the chance to
            ' return it; a quote or an E status goes to the Else branch, which moves no stock.
            If InStr("NLHBJ", IvTopRec0.Stat0) > 0 Then
                If MsgBox("Do you wish to put the stock back into the stock book", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Replace Stock") = MsgBoxResult.Yes Then
                    For I = 1 To 80
                        ' crdate0 is read as yyyymmdd: characters 5 to 6 give the month and 1 to 4
                        ' the year, so "07" in the month slot becomes 7. The first argument is 0
                        ' and the last is 1 here, which is the reverse of the removal calls in the
                        ' other handlers.
                        AdjustStockAndSales(0, ivlist0(I), IvTopRec0.Stat0, Val(Mid(Trim(IvTopRec0.crdate0), 5, 2)), Val(Mid(Trim(IvTopRec0.crdate0), 1, 4)), 1)
                    Next
                End If
                ' The status changes only after the loop, so each AdjustStockAndSales call above
                ' received the old status.
                IvTopRec0.Stat0 = "Q"
                YesPrintedCk.Checked = False
                YesEmailedCk.Checked = False

                resetstats()
            Else
                YesPrintedCk.Checked = False
                YesEmailedCk.Checked = False
                IvTopRec0.Stat0 = "Q"

                resetstats()
            End If
            ' A blank or single-digit account gives Val of 1 or less and skips the lookup. The
            ' same applies when the first contact's position starts with "*"; otherwise the box
            ' values are copied into the record and getInvoiceContactF is called with the contact
            ' number.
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
            ' The trimmed record values are written back so the boxes show what the record now
            ' holds.
            contactNumbox.Text = IvTopRec0.contactnum0
            contactBox.Text = Trim(IvTopRec0.contact0)
            PhBox.Text = Trim(IvTopRec0.ph0)
            FaxBox.Text = Trim(IvTopRec0.fax0)
            MobBox.Text = Trim(IvTopRec0.MOB0)
        End If
    End Sub
    ''' <summary>
    ''' Totals the customer's open invoices into Due(0) and overDue(0), with counts in Duecnt and
    ''' Ovduecnt, through LOADInvDueTotals. With no positive credit limit it exits before resetting
    ''' them; the callers ignore the sums in that case because they also test that the limit is
    ''' above 0.
    ''' </summary>
    Sub findDue()
        If Val(custrec0.CredLimit0) <= 0 Then Exit Sub
        overDue(0) = 0
        Due(0) = 0
        Ovduecnt = 0
        Duecnt = 0
        Dim custkey As Integer
        ' When the company setting allacttotals0 is non-zero and the customer has a LINK0 number,
        ' the linked account number is used as the search key instead of the customer's own
        ' number.
        If Val(CompSetup0.allacttotals0) = 0 Or Val(custrec0.LINK0) = 0 Then
            custkey = Val(custrec0.custnum0)
        Else
            custkey = Val(custrec0.LINK0)
        End If
        custrecnum = Val(custrec0.custnum0)

        ' ivprelist0 holds one-character prefixes; a list of "AB" checks Ainvtop.iv3 and then
        ' Binvtop.iv3 under NetPath, skipping any that do not exist. An empty list leaves the
        ' totals at zero.
        For Ic As Integer = 1 To Len(Trim(CompSetup0.ivprelist0))
            If New System.IO.FileInfo(NetPath & Mid(Trim(CompSetup0.ivprelist0), Ic, 1) & "invtop.iv3").Exists = True Then
                Dim I As Integer
                Dim fname As String
                fname = Mid(Trim(CompSetup0.ivprelist0), Ic, 1) & "invtop.iv3"
                I = 0
                LOADInvDueTotals(fname, I, custkey, IvTopLn)
            End If
        Next

    End Sub
    ''' <summary>
    ''' loaddate runs on every change, ticked or unticked, before any other test.
    ''' </summary>
    Private Sub JobCk_CheckedChanged(sender As Object, e As EventArgs) Handles JobCk.CheckedChanged
        loaddate()

        If JobCk.Checked = True Then
            ' A numeric Pre above 0 blocks job status outright.
            If Val(Pre) > 0 Then
                resetstats()
                Beep()
                MsgBox("Not used in Repetitive Invoicing (Numbered Book Prefix's)", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, " ")
                Exit Sub
            End If

            If checkstop = 1 Or IvTopRec0.Stat0 = "J" Then
                resetstats()
                Exit Sub
            End If
            If IvTopRec0.Stat0 = "P" Then
                MsgBox("Paid Invoices can only be changed to not paid [Invoice] then changed to job", MsgBoxStyle.Critical, "Change Invoice")
                resetstats()
                Exit Sub
            End If


            ' "J" is left out of this list because the test just above has already returned for a
            ' record that is already a job.
            If InStr("PNHLB", IvTopRec0.Stat0) > 0 Then
                If Val(Trim(pinSetup0.pinChangeIv0)) <> 0 Then
                    PasswordForm.Label2.Text = "Invoice Change Pin"
                    password = 12
                    PasswordForm.ShowDialog()
                    Activate()
                    BringToFront()
                    If password = 0 Then
                        resetstats()
                        Exit Sub
                    End If
                End If
            End If


            ' Only Q, E and B enter the stock-removal path. Q and E get the credit check; B first
            ' has its stock put back and is then removed again under the new status.
            If InStr("QEB", IvTopRec0.Stat0) > 0 Then
                '  credit limit
                If InStr("QE", IvTopRec0.Stat0) > 0 Then
                    '  credit limit
                    findDue()
                    ' Example: with a limit of 1000, Due 700 and overDue 400, the total of 1100
                    ' exceeds 1000 and triggers the prompt.
                    If Due(0) + overDue(0) > Val(custrec0.CredLimit0) And Val(custrec0.CredLimit0) > 0 Then
                        ' UCase makes the answer case-insensitive. Cancel returns an empty string,
                        ' which fails the test and aborts.
                        If UCase(InputBox("This Customer has gone over their Credit Limit !" + vbCr + "If you have Permission to Exceed Limit!" + vbCr + "Type the word Yes ", "Danger")) <> "YES" Then
                            resetstats()
                            Exit Sub
                        End If
                        ' When a credit-limit pin is configured, typing Yes is not enough; pin
                        ' code 13 must also pass.
                        If Val(Trim(pinSetup0.pincredlimit0)) <> 0 Then
                            PasswordForm.Label2.Text = "Credit Limit Bypass Pin"
                            password = 13
                            PasswordForm.ShowDialog()
                            Activate()
                            BringToFront()
                            If password = 0 Then
                                resetstats()
                                Exit Sub
                            End If
                        End If
                    End If
                End If

                If IvTopRec0.Stat0 = "B" Then
                    For I = 1 To 80
                        AdjustStockAndSales(0, ivlist0(I), IvTopRec0.Stat0, Val(Mid(Trim(IvTopRec0.crdate0), 5, 2)), Val(Mid(Trim(IvTopRec0.crdate0), 1, 4)), 1)
                    Next
                End If

                ' The invoice date is set to the loaded date. crdate0 is rebuilt only when
                ' gstaccrual0 is 1, and the slicing at the next CrDateBox line expects it to be
                ' four, two and two characters long.
                IvTopRec0.IDay0 = dateday0
                IvTopRec0.IMonth0 = datemonth0
                IvTopRec0.IYear0 = dateyear0
                If Val(AllSetup0.gstaccrual0) = 1 Then
                    IvTopRec0.crdate0 = dateyear0 & datemonth0 & dateday0
                End If
                DayBox.Text = Trim(IvTopRec0.IDay0)
                MonBox.Text = Trim(IvTopRec0.IMonth0)
                YearBox.Text = Trim(IvTopRec0.IYear0)

                ' Rearranges yyyymmdd into dd-mm-yyyy for display.
                CrDateBox.Text = Mid(Trim(IvTopRec0.crdate0), 7, 2) & "-" & Mid(Trim(IvTopRec0.crdate0), 5, 2) & "-" & Mid(Trim(IvTopRec0.crdate0), 1, 4)
                ' The new status is set before the removal loop, so the stock is booked under "J".
                IvTopRec0.Stat0 = "J"
                YesPrintedCk.Checked = False
                YesEmailedCk.Checked = False
                If MsgBox("Do you wish to remove Stock from the stock book", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Remove Stock") = MsgBoxResult.Yes Then
                    For I = 1 To 80
                        AdjustStockAndSales(1, ivlist0(I), IvTopRec0.Stat0, Val(Mid(Trim(IvTopRec0.crdate0), 5, 2)), Val(Mid(Trim(IvTopRec0.crdate0), 1, 4)), 0)
                    Next
                End If
                resetstats()

            Else
                ' Statuses outside Q, E and B, such as N, H and L, are relabelled without moving
                ' any stock.
                YesPrintedCk.Checked = False
                YesEmailedCk.Checked = False
                IvTopRec0.Stat0 = "J"
                resetstats()

            End If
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
    End Sub

    ''' <summary>
    ''' Unlike the Job handler, this one has no prefix check and accepts a paid record, which goes
    ''' through the unpay branch below.
    ''' </summary>
    Private Sub InvCk_CheckedChanged(sender As Object, e As EventArgs) Handles InvCk.CheckedChanged
        loaddate()

        ' Unticking the box while the record is an invoice retotals it.
        If IvTopRec0.Stat0 = "N" And InvCk.Checked = False Then
            InvReTotal()
        End If
        If InvCk.Checked = True Then
            If checkstop = 1 Or IvTopRec0.Stat0 = "N" Then
                resetstats()
                Exit Sub
            End If
            If InStr("PNHLB", IvTopRec0.Stat0) > 0 Then
                If Val(Trim(pinSetup0.pinChangeIv0)) <> 0 Then
                    PasswordForm.Label2.Text = "Invoice Change Pin"
                    password = 12
                    PasswordForm.ShowDialog()
                    Activate()
                    BringToFront()
                    If password = 0 Then
                        resetstats()
                        Exit Sub
                    End If
                End If
            End If
            If InStr("QEB", IvTopRec0.Stat0) > 0 Then
                '  credit limit
                If InStr("QE", IvTopRec0.Stat0) > 0 Then
                    '  credit limit
                    findDue()
                    If Due(0) + overDue(0) > Val(custrec0.CredLimit0) And Val(custrec0.CredLimit0) > 0 Then
                        If UCase(InputBox("This Customer has gone over their Credit Limit !" + vbCr + "If you have Permission to Exceed Limit!" + vbCr + "Type the word Yes ", "Danger")) <> "YES" Then
                            resetstats()
                            Exit Sub
                        End If
                        If Val(Trim(pinSetup0.pincredlimit0)) <> 0 Then
                            PasswordForm.Label2.Text = "Credit Limit Bypass Pin"
                            password = 13
                            PasswordForm.ShowDialog()
                            Activate()
                            BringToFront()
                            If password = 0 Then
                                resetstats()
                                Exit Sub
                            End If
                        End If
                    End If
                End If
                If IvTopRec0.Stat0 = "B" Then
                    For I = 1 To 80
                        AdjustStockAndSales(0, ivlist0(I), IvTopRec0.Stat0, Val(Mid(Trim(IvTopRec0.crdate0), 5, 2)), Val(Mid(Trim(IvTopRec0.crdate0), 1, 4)), 1)
                    Next
                End If


                IvTopRec0.IDay0 = dateday0
                IvTopRec0.IMonth0 = datemonth0
                IvTopRec0.IYear0 = dateyear0
                ' In GST accrual mode the creation date is always reset; otherwise the user is
                ' asked.
                If Val(AllSetup0.gstaccrual0) = 1 Then
                    IvTopRec0.crdate0 = dateyear0 & datemonth0 & dateday0
                Else
                    If MsgBox("Do you wish to Reset the Creation Date to today?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Creation Date") = MsgBoxResult.Yes Then
                        IvTopRec0.crdate0 = dateyear0 & datemonth0 & dateday0
                    End If
                End If
                CrDateBox.Text = Mid(Trim(IvTopRec0.crdate0), 7, 2) & "-" & Mid(Trim(IvTopRec0.crdate0), 5, 2) & "-" & Mid(Trim(IvTopRec0.crdate0), 1, 4)
                DayBox.Text = Trim(IvTopRec0.IDay0)
                MonBox.Text = Trim(IvTopRec0.IMonth0)
                YearBox.Text = Trim(IvTopRec0.IYear0)
                IvTopRec0.Stat0 = "N"
                YesPrintedCk.Checked = False
                YesEmailedCk.Checked = False
                If MsgBox("Do you wish to remove Stock from the stock book", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Remove Stock") = MsgBoxResult.Yes Then
                    For I = 1 To 80
                        AdjustStockAndSales(1, ivlist0(I), IvTopRec0.Stat0, Val(Mid(Trim(IvTopRec0.crdate0), 5, 2)), Val(Mid(Trim(IvTopRec0.crdate0), 1, 4)), 0)
                    Next
                End If
                resetstats()

            Else
                ' DefaultButton2 makes Cancel the default choice, so pressing Enter aborts the
                ' unpay.
                If IvTopRec0.Stat0 = "P" Then
                    If MsgBox("DANGER Unpaying an Paid Invoices should not be done, But if unpaying is required, the payment in the Ledger must be remove manually. ", MsgBoxStyle.Critical + MsgBoxStyle.OkCancel + MsgBoxStyle.DefaultButton2, "Danger Unpaying Invoice") = MsgBoxResult.Cancel Then
                        resetstats()
                        Exit Sub

                    End If
                    If Val(IvTopRec0.Actnum0) > 1 Then
                        custrecnum = Val(IvTopRec0.Actnum0)
                        ' This reloads the customer record into custrec0 so the loyalty fields
                        ' below are current.
                        loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
                        If custrec0.pointYN0 = "1" Then
                            If MsgBox("Do you wish to REMOVE the loyalty Points from this customer as the Invoice will now be unpaid.", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "LOYALTY POINTS") = MsgBoxResult.Yes Then
                                ' When another user has the record tagged, the user is warned and
                                ' the record is loaded again after OK, so the save below works on
                                ' the latest copy.
                                If custrec0.locktag0 = "1" Then
                                    MsgBox("THIS SUPPLIER IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" + vbCr + "THAT NO OTHER USER HAS THIS RECORD OPEN " + vbCr + "Press OK if safe.", MsgBoxStyle.Information)
                                    loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
                                End If
                                ' The invoice's points are subtracted and rounded to a whole
                                ' number by Format "0"; for example, a balance of 250 minus 40
                                ' saves "210". The lock tag is cleared in the same save.
                                tot = Val(IvTopRec0.pointBAL0)
                                custrec0.pointBAL0 = Format(CDec(Val(custrec0.pointBAL0)) - tot, "0")
                                custrec0.locktag0 = "0"
                                saveone("Anamedata.bw3", 0, custrecnum, 10, custln)
                            End If

                        End If
                    End If
                Else
                    ' A job keeps its creation date unless the user chooses to reset it.
                    If IvTopRec0.Stat0 = "J" Then
                        If MsgBox("Do you wish to Reset the Creation Date to today ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Creation Date") = MsgBoxResult.Yes Then
                            IvTopRec0.crdate0 = dateyear0 & datemonth0 & dateday0
                            CrDateBox.Text = Mid(Trim(IvTopRec0.crdate0), 7, 2) & "-" & Mid(Trim(IvTopRec0.crdate0), 5, 2) & "-" & Mid(Trim(IvTopRec0.crdate0), 1, 4)
                        End If
                    End If
                    YesPrintedCk.Checked = False
                    YesEmailedCk.Checked = False
                End If
                ' Every status outside Q, E and B ends here as "N" with no stock movement; the
                ' paid path leaves the printed and emailed boxes unchanged.
                IvTopRec0.Stat0 = "N"
                resetstats()

            End If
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
    End Sub

End Class
