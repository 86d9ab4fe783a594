' Handles part-entry form events: it trims fields and shows each control's Tag as help text, picks
' a category or supplier through a shared dialog, renames part groups, flags duplicate catalog
' numbers and starts an external order program. The list buttons pass values to catsuppform
' through the shared variables catlistType, catnum and suppnum. These are set before ShowDialog
' and read after it returns. Supplier names come from loadone on "Snamedata.bw3", which fills
' suppRec0, and group renames are written back one record at a time with saveone.
Partial Public Class partInputForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "


#End Region

    ''' <summary>
    ''' Entering the box trims it, shows its Tag in helpbox and turns on spell checking as the user
    ''' types, using InvTopForm's speller.
    ''' </summary>
    Private Sub LinkPartnumBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkPartnumBox.Enter
        LinkPartnumBox.Text = Trim(LinkPartnumBox.Text)
        Me.helpbox.Text = sender.tag
        InvTopForm.C1Spell1.CheckTyping(LinkPartnumBox)

    End Sub
    Private Sub LinkQtyBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkQtyBox.Enter

        LinkQtyBox.Text = Trim(LinkQtyBox.Text)
        Me.helpbox.Text = sender.tag
        InvTopForm.C1Spell1.CheckTyping(LinkQtyBox)
    End Sub
    Private Sub listCatBut_Click(sender As Object, e As EventArgs) Handles listCatBut.Click

        ' catlistType 1 makes the shared dialog list categories, and catnum carries the current
        ' value in and the chosen one back out.
        catlistType = 1
        catnum = Val(Catbox.Text)
        catsuppform.ShowDialog()
        Me.Activate()
        Me.BringToFront()
        ' If catnum comes back as 0, the box and label stay as they were.
        If catnum > 0 Then
            Catbox.Text = Trim(Str(catnum))
            catLabel.Text = cat0(catnum).catnam0
        End If

    End Sub
    Private Sub listsuppBut_Click(sender As Object, e As EventArgs) Handles listsuppBut.Click


        catlistType = 0

        suppnum = Val(supplierbox.Text)
        catsuppform.ShowDialog()
        Me.Activate()
        Me.BringToFront()

        ' A result of 0 falls back to supplier 1, shown as "Cash Supplier", and a number above
        ' suppendi changes nothing.
        If suppnum = 0 Then suppnum = 1
        If suppnum > 0 And suppnum <= suppendi Then
            supplierbox.Text = Trim(Str(suppnum))
            ' Loading record suppnum with length 30 fills suppRec0, whose name0 is shown for every
            ' supplier except 1.
            loadone("Snamedata.bw3", , suppnum, 30, custln)
            If suppnum = 1 Then
                supLabel.Text = "Cash Supplier"
            Else
                supLabel.Text = suppRec0.name0
            End If
        End If

        Exit Sub

    End Sub
    Private Sub groupChangeBut_Click(sender As Object, e As EventArgs) Handles groupChangeBut.Click

        H = groupComboBox.SelectedIndex
        If H = -1 Then
            Beep()
            MsgBox("Select a place in the list to change First.")
            Rub = Trim(groupComboBox.Text)
        Else
            ' Searches group records 1 to 100 for the selected name, ignoring case and spaces. J
            ' stops at the matching record, or at 101 if there is no match.
            Dim Irub As String = UCase(Trim(groupComboBox.Items(H).ToString))
            J = 1
            Do : If UCase(Trim(pgroup0(J).groupname0)) = Irub Then Exit Do
                J = J + 1
            Loop Until J > 100
            If J > 100 Then
                Beep()
                MsgBox("Select a place in the list to change First.")
                Exit Sub
            End If

            ' Unless the typed text is "XXX", it becomes the input box default; otherwise Rub
            ' keeps its earlier value.
            If UCase(Trim(groupComboBox.Text)) <> "XXX" Then

                Rub = Trim(groupComboBox.Text)

            End If

            Rub = BCaseF(InputBox(" Type in Group Name in 20 characters ", "Change Group Name", Rub))
            If Rub <> "" Then
                ' Names are padded or cut to exactly 20 characters, so "Tools" is stored as
                ' "Tools" plus 15 spaces.
                pgroup0(J).groupname0 = Mid(Trim(Rub) & Space(20), 1, 20)
                groupComboBox.Items(H) = Mid(Trim(Rub) & Space(20), 1, 20)

            End If

            ' Record J is written even when the input box was cancelled and the name did not
            ' change.
            saveone("partgroup.fil", , J, 17, pgroupln)

        End If

    End Sub
    Private Sub groupComboBox_DropDownClosed(sender As Object, e As EventArgs) Handles groupComboBox.DropDownClosed
        SelectNextControl(sender, True, True, True, True)
    End Sub
    Private Sub supplierbox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles supplierbox.TextChanged
        Dim fip As Integer
        suppnum = Val(supplierbox.Text)
        ' This first call only fills fip with the record count. A number outside 1 to fip resets
        ' the box to "1", which raises this handler again with a valid value.
        loadone("Snamedata.bw3", fip, , , custln)
        If suppnum > 0 And suppnum <= fip Then
            supplierbox.Text = Trim(Str(suppnum))
            loadone("Snamedata.bw3", , suppnum, 30, custln)
            If suppnum = 1 Then
                supLabel.Text = "Cash Supplier"
            Else
                supLabel.Text = suppRec0.name0
            End If
        Else
            supLabel.Text = "Cash Supplier"
            supplierbox.Text = "1"
        End If
    End Sub
    Private Sub Catologbox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Catologbox.Leave

        Catologbox.Text = UCase(Trim(Catologbox.Text))
        ' An existing part that keeps its own catalog number skips the duplicate scan.
        If partnew = 0 And Catologbox.Text = Trim(partrec0.catalogNum0) Then
            Catologbox.BackColor = Color.White
            catlogREPLabel.Visible = False
            Exit Sub
        End If


        Me.Cursor = Cursors.WaitCursor



        For I = 1 To partarayENDI

            If Trim(part0(I).catalogNum0) = Catologbox.Text Then


                ' A match counts as a duplicate unless it is the record being edited; the box then
                ' turns lime and the warning label shows.
                If Not (partnew = 0 And Val(partrec0.recordNum0) = Val(part0(I).recordNum0)) Then

                    Catologbox.BackColor = Color.Lime
                    catlogREPLabel.Visible = True
                    Beep()
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            End If
        Next
        Catologbox.BackColor = Color.White
        catlogREPLabel.Visible = False
        Me.Cursor = Cursors.Default

    End Sub


    Private Sub WeightBox_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles WeightBox.MouseEnter, DepthBox.MouseEnter, WidthBox.MouseEnter, HeightBox.MouseEnter
        Me.helpbox.Text = sender.tag
    End Sub
    Private Sub lastordBut_Click(sender As Object, e As EventArgs) Handles lastordBut.Click

        ' Order numbers shorter than two characters just beep.
        If Len(Trim(OrdernoBox.Text)) < 2 Then
            Beep()
            Exit Sub

        Else


            Rub = CurDir() & "\Order.exe "

            ' The clipboard notice shows only while clip is 0, so it appears once.
            If clip = 0 Then
                MsgBox("Order No. has been copied to the clipboard" & Chr(13) & "If Order Program is already Open/Running" & Chr(13) & "Use clipboard to manually Paste in Number in Orders", MsgBoxStyle.Information, "OPEN ORDER")
                clip = 1
            End If
            Clipboard.SetDataObject(OrdernoBox.Text)
        End If

        On Error GoTo naf
        Dim No As New Process()
        No.StartInfo.FileName = Rub
        No.StartInfo.WindowStyle = ProcessWindowStyle.Normal
        ' Order.exe is started from the current directory with "@" plus the order number; if the
        ' start fails, the code jumps to naf, which reports the path.
        No.StartInfo.Arguments = "@" & OrdernoBox.Text
        No.Start()
        No.Dispose()
        Exit Sub

naf:
        On Error Resume Next
        MsgBox("PROGRAM FILE COULD NOT LOAD " & Rub)
        Exit Sub
    End Sub

End Class
