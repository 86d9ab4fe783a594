' Two handlers on the invoice list view. The pay handler gathers the highlighted invoices of one
' customer into a batch, locks the focused invoice's header record, opens Payform and then unlocks
' and reloads the rows. The delete handler clears one highlighted invoice after pin, lock and
' confirmation checks. Both map list row i to IvAray0(i + 1). Shared state (IvTopRec0, Pre,
' InvNumber, ivpayaray0, Paycount) passes data between loadone/saveone, loadInvoice/saveInvoice
' and the dialogs, and IvTopRec0 is read after each load call.
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

#Region "vars"
#End Region

    Private Sub PayBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PayBut.Click
        Listall.Select()

        If Listall.Items.Count = 0 Then
            MsgBox("No Items In List ", MsgBoxStyle.Critical, "Invoice list ")
        ElseIf Listall.SelectedIndices.Count = 0 Then
            MsgBox("A Reccord Was Not Selected", MsgBoxStyle.Critical, "Invoice list ")
        ElseIf Not Listall.FocusedItem.Selected Then
            ' The focused item becomes the primary invoice of the batch, and a ctrl-click can
            ' leave it focused but deselected, so it must also be selected.
            MsgBox("The Last Invoice clicked was not Highlighted." & vbCr & "Please Click and Highlight the Last Invoice Even if it looks ok.", MsgBoxStyle.Critical, "Invoice list ")


        Else
            ' List rows start at 0 but IvAray0 entries for them start at 1, so row 0 is element 1.
            listallindex = Listall.FocusedItem.Index
            listallnum = listallindex + 1

            InvNumber = Val(IvAray0(listallnum).recordnum0)
            Pre = IvAray0(listallnum).IPre0
            Dim billtocustnum As Integer = 0
            ' billtocustnum stays 0 unless the focused invoice has a positive linked account.
            If CInt(Val(IvAray0(listallnum).LinkedActnum0)) > 0 Then billtocustnum = Val(IvAray0(listallnum).LinkedActnum0)
            custrecnum = Val(IvAray0(listallnum).Actnum0)
            For Each J In Listall.SelectedIndices ' run through all togather
                ' An invoice passes if it names the focused customer as account or linked account,
                ' or else names billtocustnum. With focused Actnum 12 and Linked 40, an invoice
                ' with Actnum 40 passes by the second test, and one with Actnum 7 and Linked 3 is
                ' rejected.
                If (CInt(Val(IvAray0(J + 1).Actnum0)) <> custrecnum) And (CInt(Val(IvAray0(J + 1).LinkedActnum0)) <> custrecnum) Then
                    If (CInt(Val(IvAray0(J + 1).Actnum0)) = billtocustnum) Or (CInt(Val(IvAray0(J + 1).LinkedActnum0)) = billtocustnum) Then
                        ' When billtocustnum is 0, a second-test match only means the invoice has
                        ' a zero account, which is rejected too.
                        If billtocustnum = 0 Then
                            MsgBox("Not All Invoices Selected have the same Account or Linked Account Number." & vbCr & "Please Reselect for One Customer Only.", MsgBoxStyle.Critical, "Pay Invoice")
                            Exit Sub
                        End If
                    Else
                        MsgBox("Not All Invoices Selected have the same Account or Linked Account Number." & vbCr & "Please Reselect for One Customer Only.", MsgBoxStyle.Critical, "Pay Invoice")
                        Exit Sub
                    End If
                End If

                ' InStr returns 1 for an empty search string, so a blank status is refused along
                ' with P, E, Q, B and J.
                If InStr("PEQBJ", IvAray0(J + 1).Stat0) > 0 Then
                    MsgBox("Invoice Status must be [Invoice] [Lay By] or [Hire] to Pay or Part Pay." & vbCr & "Note: to Part Pay a Job Card change to Invoice then back to Job Card.", MsgBoxStyle.Critical, "Pay Invoice")
                    Exit Sub
                End If
                ' Outstanding balance is total minus part paid.
                If Val(IvAray0(J + 1).invTotal0) - Val(IvAray0(J + 1).PartPaid0) = 0.0 Then
                    MsgBox("Zero Total Invoices can not be paid to ledger. " & vbCr & "If Need be Manually change to Paid", MsgBoxStyle.Critical, "Pay Invoice")
                    Exit Sub
                End If
                ' The list copy's lock tag only warns here; the file record is checked after the
                ' loop.
                If IvAray0(J + 1).locktag0 = "1" Then
                    If MsgBox("Invoice is open please check no one has it open?", MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, "Pay Invoice") = MsgBoxResult.Cancel Then
                        Exit Sub
                    End If
                End If

            Next J
            ' Rereads the focused header from file so its lock tag is current, not the list copy.
            loadone(Pre & "invtop.iv3", InvEndi, InvNumber, 20, IvTopLn)
            If IvTopRec0.locktag0 = "1" Then
                If MsgBox("This Invoice is tagged as being edited by another user." & vbCr & "Please check, if not press Yes to override tag.", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Networking Warning") = MsgBoxResult.Yes Then
                    If UCase(InputBox("Type in the Word 'OK' to Enter Network Locked Invoice", " Network Locked Invoice")) = "OK" Then
                        loadone(Pre & "invtop.iv3", InvEndi, InvNumber, 20, IvTopLn)
                    Else
                        GoTo escapeout
                    End If
                Else
                    GoTo escapeout

                End If
            End If

            If Val(Pre) > 0 And IvTopRec0.Stat0 = "H" Then IvTopRec0.hiretag0 = "H"
            ' Claims the lock before the dialog; it is cleared again after Payform returns.
            IvTopRec0.locktag0 = "1"
            saveone(Pre & "invtop.iv3", InvEndi, InvNumber, 20, IvTopLn)
            Listall.Enabled = False
            Timer1.Enabled = False

            ' Slot 0 holds the combined invoice and slots 1 to Paycount the selected invoices,
            ' leaving one spare slot.
            ReDim ivpayaray0(Listall.SelectedIndices.Count + 1)
            Paycount = 0
            resync = 0
            ivpayaray0(0) = IvTopRec0
            Dim tot As Decimal = 0
            Dim totTAX As Decimal = 0
            Dim totforall As Decimal = 0


            For Each J In Listall.SelectedIndices
                Paycount = Paycount + 1
                loadone(IvAray0(J + 1).IPre0 & "invtop.iv3", InvEndi, Val(IvAray0(J + 1).recordnum0), 20, IvTopLn)
                ivpayaray0(Paycount) = IvTopRec0
                ' tot sums outstanding balances and totforall sums full totals. Invoices of 100
                ' with 30 part paid and 50 unpaid give tot 120 and totforall 150.
                tot = tot + CDec(Val(IvAray0(J + 1).invTotal0) - Val(IvAray0(J + 1).PartPaid0))
                totTAX = totTAX + CDec(Val(IvAray0(J + 1).invtaxtot0))
                totforall = totforall + CDec(Val(IvAray0(J + 1).invTotal0))
                ' A value of 2 only marks that the user must be asked; the answer sets 1 or 0.
                If Trim(IvAray0(J + 1).pda0) = "Done" Then resync = 2
            Next J
            If resync = 2 Then
                If MsgBox("Do you wish to Re-Sync all the mobile Paid Invoice to the Mobile Device", MsgBoxStyle.YesNo, "Re-Sync") = MsgBoxResult.Yes Then
                    resync = 1
                Else
                    resync = 0
                End If
            End If


            ' The loop left the last selected invoice in IvTopRec0, so the focused one is
            ' reloaded.
            loadone(Pre & "invtop.iv3", InvEndi, InvNumber, 20, IvTopLn)
            ' Slot 0 now stands for the whole batch: total is the outstanding sum and part paid is
            ' zero, so the dialog sees one amount due.
            ivpayaray0(0).invTotal0 = Format(tot, "0.00##")
            ivpayaray0(0).PartPaid0 = "0 "
            ivpayaray0(0).invtaxtot0 = Trim(Format(GettaxonsubF(tot, totforall, totTAX), "#0000000.00##")) 'total tax all

            Payform.multbut.Enabled = True
            Payform.accrualLabel.Visible = False
            Payform.okbut.Enabled = True
            ' Under the accrual setting only the multiple-payment button is offered.
            If AllSetup0.gstaccrual0 = "1" Then
                Payform.okbut.Enabled = False
                Payform.multbut.Enabled = True
                Payform.accrualLabel.Visible = True
            End If
            ' A single invoice overrides the accrual case: OK is enabled and the multiple button
            ' disabled.
            If Paycount = 1 Then
                Payform.multbut.Enabled = False
                Payform.okbut.Enabled = True
                Payform.accrualLabel.Visible = False

            End If

            If Paycount > 1 Then
                I = 0
                For I = 1 To Paycount
                    ' Appends prefix plus number for each batched invoice, space separated, for
                    ' example " A12 A15".
                    invoicenums = Trim(invoicenums) & " " & ivpayaray0(I).IPre0 & Val(ivpayaray0(I).recordnum0).ToString
                Next I
            End If


            Payform.ShowDialog()
            ' Restores Payform's controls to their defaults for its next use.
            Payform.okbut.Enabled = True
            Payform.accrualLabel.Visible = False
            Payform.multbut.Enabled = True
            ' Reloads before clearing the lock so changes saved during the dialog are kept.
            loadone(Pre & "invtop.iv3", InvEndi, InvNumber, 20, IvTopLn)
            IvTopRec0.locktag0 = "0"
            saveone(Pre & "invtop.iv3", InvEndi, InvNumber, 20, IvTopLn)

            ' Refreshes each selected row from file. ArayRecNum0 is saved in Rub and put back
            ' because the record copy overwrites it.
            For Each J In Listall.SelectedIndices
                InvNumber = Val(IvAray0(J + 1).recordnum0)
                Pre = IvAray0(J + 1).IPre0
                loadone(Pre & "invtop.iv3", InvEndi, InvNumber, 20, IvTopLn)
                Rub = IvAray0(J + 1).ArayRecNum0
                IvAray0(J + 1) = IvTopRec0
                IvAray0(J + 1).ArayRecNum0 = Rub
            Next J

            Listall.Enabled = True
            resetlistall()
            Activate()
            Me.BringToFront()
        End If
' Reached by GoTo when the lock override is declined, before anything was locked.
escapeout:
    End Sub

    Private Sub delInvBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles delInvBut.Click

        Listall.Select()
        If Val(Trim(pinSetup0.pinChangeIv0)) <> 0 Then
            PasswordForm.Label2.Text = "Invoice Change Pin"
            ' password is set to 12 before the dialog, and a 0 afterwards stops the delete.
            password = 12
            PasswordForm.ShowDialog()
            Activate()
            Me.BringToFront()
            If password = 0 Then
                Exit Sub
            End If
        End If
        ' Pre is the company prefix, used only if the user cancels the delete.
        Pre = CompSetup0.ivprefix0
        If Listall.Items.Count = 0 Then
            MsgBox("No Items In List ", MsgBoxStyle.Critical, "Invoice list ")
            Exit Sub
        ElseIf Listall.SelectedIndices.Count = 0 Then
            MsgBox("A Reccord Was Not Selected", MsgBoxStyle.Critical, "Invoice list ")

            Exit Sub
        ElseIf Listall.SelectedIndices.Count > 1 Then
            MsgBox("More then one Invoice was Highlighted please reselect!", MsgBoxStyle.Critical, "Invoice list ")

            Exit Sub
        Else

            ' Only one row is selected here, so index 0 is that row.
            listallindex = Listall.SelectedIndices(0)
            listallnum = listallindex + 1

            Dim Inu As Integer = Val(IvAray0(listallnum).recordnum0)
            Dim Pre2 As String = IvAray0(listallnum).IPre0
            loadInvoice(Pre2, Inu)
            If IvTopRec0.locktag0 = "1" Then
                ' DefaultButton2 makes No the default, so pressing Enter keeps the lock.
                If MsgBox("This Invoice is tagged as being edited by another user." & vbCr & "Please check, if not press Yes to override tag.", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Networking Warning") = MsgBoxResult.No Then
                    Exit Sub
                End If

                If UCase(InputBox("Type 'OK' to Enter Network Locked Invoice", " Network Locked Invoice")) <> "OK" Then
                    Exit Sub
                End If
            End If
            If MsgBox("Do you wish to DELETE this Invoice" & vbCr & Pre2 & Inu.ToString & "  " & Trim(IvTopRec0.name0) & vbCr & Trim(IvTopRec0.add0) & vbCr & Trim(IvTopRec0.city0) & vbCr & Format(Val(IvTopRec0.invTotal0), "c"), MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "DELETE INVOICE") = MsgBoxResult.No Then
                ' Cancelling reloads record 1 of the company-prefix file before the sound or beep.
                loadone(Pre & "invtop.iv3", InvEndi, 1, 0, IvTopLn)
                If CompSetup0.Isoundoff0 <> "1" Then
                    ' Lets a missing or unplayable wav file pass without an error.
                    On Error Resume Next
                    Dim song As New Media.SoundPlayer("poscans.wav")
                    song.Play()
                Else
                    Beep()
                End If

                Exit Sub
            End If
            For I = 1 To 80
                ' For N, J, L, H and B statuses each of the 80 lines goes to AdjustStockAndSales,
                ' with month taken from characters 5 and 6 of crdate0 and year from its first
                ' four. A blank status also matches because InStr returns 1.
                If InStr("NJLHB", IvTopRec0.Stat0) > 0 Then AdjustStockAndSales(0, ivlist0(I), IvTopRec0.Stat0, Val(Mid(Trim(IvTopRec0.crdate0), 5, 2)), Val(Mid(Trim(IvTopRec0.crdate0), 1, 4)), 1)
                cleanInvline(ivlist0(I))
                ' IvListOrig0 is set to match, so both copies hold the cleared lines.
                IvListOrig0(I) = ivlist0(I)

            Next I

            ' The record is kept as a "* DELETED *" placeholder under account 00001 with status P.
            cleanInvTop(IvTopRec0)
            IvTopRec0.name0 = "* DELETED *" & Space(29)
            IvTopRec0.Actnum0 = "00001"
            IvTopRec0.Stat0 = "P"
            IvTopRec0.IPre0 = Pre2
            saveInvoice(Pre2, Inu)
            ' ArayRecNum0 is kept across the copy, as in the pay handler.
            Rub = IvAray0(listallnum).ArayRecNum0
            IvAray0(listallnum) = IvTopRec0
            IvAray0(listallnum).ArayRecNum0 = Rub
            Listall.Refresh()
        End If
    End Sub

End Class
