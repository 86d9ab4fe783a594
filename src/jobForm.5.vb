Partial Public Class jobForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sorts jobAray0 by jsort and rebuilds the virtual list Listall over it. It selects the
    ''' remembered invoice (matching both InvNumber and Pre), or the last job when none is
    ''' remembered. listJobNum is 1-based into jobAray0, and listJobIndex is the matching 0-based
    ''' list row.
    ''' </summary>
    Sub resetlistall()
        ' A failing step doesn't stop the later steps that restore the cursor and the loading
        ' label.
        On Error Resume Next
        LoadingLabel.Visible = True : LoadingLabel.Text = " Sorting List " : LoadingLabel.Refresh()
        Cursor = Cursors.WaitCursor
        ' For example, listJobNum 7 with only 5 jobs falls back to 1.
        If listJobNum = 0 Or listJobNum > jobArayEndi Then listJobNum = 1

        Listall.BeginUpdate()

        If jobArayEndi > 1 Then ArraySort(jobAray0, jsort, 1, jobArayEndi)

        ' With a remembered invoice, select the row matching both number and prefix. Without one,
        ' select the last row.
        If InvNumber > 0 Then
            For I = 1 To jobArayEndi
                If InvNumber = Val(jobAray0(I).recordnum0) And Pre = jobAray0(I).IPre0 Then
                    listJobNum = I
                    Exit For
                End If
            Next
        Else
            ' With an empty array this gives 0 and listJobIndex -1, but the row selection below is
            ' then skipped.
            listJobNum = jobArayEndi
        End If

        ' The list then asks for rows 0 to jobArayEndi - 1, which show jobAray0(1) to
        ' jobAray0(jobArayEndi).
        Listall.VirtualListSize = jobArayEndi
        listJobIndex = listJobNum - 1
        Listall.MultiSelect = False
        If jobArayEndi > 0 Then
            Listall.Items(listJobIndex).Focused = True
            Listall.Items(listJobIndex).Selected = True
            Listall.EnsureVisible(listJobIndex)
        End If

        Listall.Focus()
        Listall.MultiSelect = True
        Cursor = Cursors.Default
        LoadingLabel.Visible = False : LoadingLabel.Refresh()

        Listall.EndUpdate()

        Timer1.Enabled = True
        If jobArayEndi < 1 Then howToLabel.Visible = True Else howToLabel.Visible = False
    End Sub

    ''' <summary>
    ''' A delete keeps the record number. The lines are put back out of stock and sales and cleared.
    ''' The top is blanked, renamed "* DELETED *" and saved over the same record as paid. The
    ''' in-memory jobAray0 entry is then replaced so the list shows the change without a reload.
    ''' </summary>
    Private Sub delInvBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles delInvBut.Click

        Listall.Select()
        ' A non-zero PIN setting requires the PIN form. Leaving password at 0 means the delete is
        ' abandoned.
        If Val(Trim(pinSetup0.pinChangeIv0)) <> 0 Then
            PasswordForm.Label2.Text = "Invoice Change Pin"
            password = 12
            PasswordForm.ShowDialog()
            Activate()
            Me.BringToFront()
            If password = 0 Then
                Exit Sub
            End If
        End If
        If Listall.Items.Count = 0 Then
            MsgBox("No Items In List ", MsgBoxStyle.Critical, "Job list ")
            Exit Sub
        ElseIf Listall.SelectedIndices.Count = 0 Then
            MsgBox("A Reccord Was Not Selected", MsgBoxStyle.Critical, "Job list ")
            Exit Sub
        ElseIf Listall.SelectedIndices.Count > 1 Then
            MsgBox("More then one Invoice was Highlighted please reselect!", MsgBoxStyle.Critical, "Job list ")
            Exit Sub
        End If

        ' The list row is 0-based and the array 1-based.
        listJobIndex = Listall.FocusedItem.Index
        listJobNum = listJobIndex + 1

        Dim Inu As Integer = Val(jobAray0(listJobNum).recordnum0)
        Dim Pre2 As String = jobAray0(listJobNum).IPre0
        ' This loads the invoice into IvTopRec0 and ivlist0, which the steps below change and
        ' save.
        loadInvoice(Pre2, Inu)
        If IvTopRec0.locktag0 = "1" Then
            If MsgBox("This Invoice is tagged as being edited by another user." & vbCr & "Please check, if not press Yes to override tag.", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Networking Warning") = MsgBoxResult.No Then
                Exit Sub
            End If
            ' As a second check, the user must type OK in any case to go on.
            If UCase(InputBox("Type 'OK' to Enter Network Locked Invoice", " Network Locked Invoice")) <> "OK" Then
                Exit Sub
            End If
        End If
        If MsgBox("Do you wish to DELETE this Invoice" & vbCr & Pre2 & Inu.ToString & "  " & Trim(IvTopRec0.name0) & vbCr & Trim(IvTopRec0.add0) & vbCr & Trim(IvTopRec0.city0) & vbCr & Format(Val(IvTopRec0.invTotal0), "c"), MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "DELETE INVOICE") = MsgBoxResult.No Then
            Exit Sub
        End If
        ' Stock and sales are put back only for the status letters that took them out.
        For I = 1 To 80
            ' The month and year come from characters 5-6 and 1-4 of crdate0. A reverse of 1 puts
            ' the stock back and takes the sale off.
            If InStr("NJLHB", IvTopRec0.Stat0) > 0 Then AdjustStockAndSales(0, ivlist0(I), IvTopRec0.Stat0, Val(Mid(Trim(IvTopRec0.crdate0), 5, 2)), Val(Mid(Trim(IvTopRec0.crdate0), 1, 4)), 1)
            cleanInvline(ivlist0(I))
            IvListOrig0(I) = ivlist0(I)
        Next I

        cleanInvTop(IvTopRec0)
        IvTopRec0.name0 = "* DELETED *" & Space(29)
        ' Account 1 is the cash account.
        IvTopRec0.Actnum0 = "00001"
        ' Status P counts as paid, so unpaid lists (paytype 1) leave the record out.
        IvTopRec0.Stat0 = "P"
        IvTopRec0.IPre0 = Pre2
        saveInvoice(Pre2, Inu)
        ' The entry's position number is saved before the record is overwritten and then put back.
        Rub = jobAray0(listJobNum).ArayRecNum0
        jobAray0(listJobNum) = IvTopRec0
        jobAray0(listJobNum).ArayRecNum0 = Rub
        Listall.Refresh()
    End Sub

End Class
