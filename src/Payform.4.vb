' Handles data entry on a payment form: field validation, help text, a numbered bank picker and
' deposit details. The category field catnum, the percent table cat0 and the GST/BAS codes in
' catnamelabel decide what personbox_Leave calculates and warns about, and when bankbox_Leave
' opens the bank detail boxes. A bank number is typed into bankbox or picked from banklist, which
' fills bankbox with the number. When the bank is left with a deposit selected and catnum above
' 100, that bank's deposit ledger file is loaded and its deposit number is shown in deposlabel.
Partial Public Class Payform
    Inherits Form

    Private Sub personbox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles personbox.Leave
        ' Typing C with a non-zero amount replaces C with a share of the amount, e.g. amount 250
        ' and catper0 "10" gives 25.00.
        If UCase(Trim(personbox.Text)) = "C" AndAlso Val(amtbox.Text) <> 0 Then   ' Personal Injection C then Calculate amount
            I = Val(cat0(catnum).catper0)   ' get the Percent to apply
            personbox.Text = Format(Val(amtbox.Text) * (I / 100), "0.00") ' Personal Injection C
        End If
        ' These code checks only warn and never block leaving the field.
        If Val(personbox.Text) <> 0 Then
            If (InStr(catnamelabel.Text, "G11") > 0 Or InStr(catnamelabel.Text, "G10") > 0) AndAlso InStr(catnamelabel.Text, "G15") = 0 Then
                MsgBox("Your GST/BAS Codes may not be correct !  Add a G15 ")
            End If
            If InStr(catnamelabel.Text, "G1 ") > 0 And InStr(catnamelabel.Text, "G7 ") = 0 Then
                MsgBox("Personal Injection Income should be entered seperatley with No BAS Codes -OR- Have a G7 code")
            End If
        End If

    End Sub

    Private Sub creatbox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles creatbox.Enter
        ' crdch makes the warning appear only on the first entry into the box.
        If crdch = 0 Then
            MsgBox("Creation Date Should not be changed but if you do. Use this format only  YYYY-MM  eg. 2006-06")
        End If
        crdch = 1

    End Sub

    Private Sub recyesbut_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs)
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub depyesbut_KeyDown(sender As Object, e As KeyEventArgs) Handles depyesbut.KeyDown, depNObut.KeyDown

        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub bankbox_MouseClick(sender As Object, e As MouseEventArgs) Handles bankbox.MouseClick

        ' Drops the bank list 42 pixels below the top of helpbox and lines it up with its left
        ' edge.
        banklist.Top = 42 + helpbox.Top
        banklist.Left = helpbox.Left
        banklist.Visible = True

    End Sub

    Private Sub inputform_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        Me.Enter, daybox.Enter, amtbox.Enter, bknamebox.Enter, bkbranchbox.Enter, bkacctbox.Enter
        ' Entering any of these fields hides the bank list opened from bankbox; helpbox shows the
        ' entered control's Tag as help.
        banklist.Visible = False
        helpbox.Text = sender.tag
    End Sub
    Private Sub inputform_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        Me.MouseEnter, namebox.MouseEnter, Label1.MouseEnter, catnamelabel.MouseEnter, catnumlabel.MouseEnter, Label7.MouseEnter, desbox.MouseEnter _
        , Label10.MouseEnter, daybox.MouseEnter, banklabel.MouseEnter, bankbox.MouseEnter, Label12.MouseEnter, Label13.MouseEnter, amtbox.MouseEnter _
        , Label14.MouseEnter, taxbox.MouseEnter, Label15.MouseEnter, personbox.MouseEnter, Label17.MouseEnter, creatbox.MouseEnter, Label18.MouseEnter _
        , bknamebox.MouseEnter, Label19.MouseEnter, bkbranchbox.MouseEnter, Label20.MouseEnter, bkacctbox.MouseEnter, DepRemitLabel.MouseEnter _
        , depyesbut.MouseEnter, depNObut.MouseEnter, deposlabel.MouseEnter
        helpbox.Text = sender.tag
        HelpLabel.Text = " "
    End Sub

    Private Sub bankbox_KeyUp(sender As Object, e As KeyEventArgs) Handles bankbox.KeyUp
        ' Only bank numbers 1 to 40 move the list; empty text gives Val 0 and is ignored.
        If Val(bankbox.Text) > 40 Or Val(bankbox.Text) < 1 Then
            Exit Sub
        End If
        ' The list is zero based, so bank 7 selects item 6.
        banklistindex = CInt(Val(bankbox.Text)) - 1
        banklist.Items(banklistindex).Focused = True
        banklist.Items(banklistindex).Selected = True
        banklist.EnsureVisible(banklistindex)
        banknum = Val(bankbox.Text)

    End Sub

    Private Sub bankbox_Leave(sender As Object, e As EventArgs) Handles bankbox.Leave


        ' An empty or out-of-range number is cleared and focus is kept in bankbox until a valid
        ' bank is given.
        If Val(bankbox.Text) > 40 Or Val(bankbox.Text) < 1 Then
            bankbox.Text = ""
            Beep()
            bankbox.Focus()
            Exit Sub
        End If

        If Me.depyesbut.Checked = True And catnum > 100 Then

            bknamebox.Enabled = True
            bknamebox.BackColor = Color.White
            bkbranchbox.Enabled = True
            bkbranchbox.BackColor = Color.White
            bkacctbox.Enabled = True
            bkacctbox.BackColor = Color.White


            ' Pads to two digits so bank 7 loads the file taxyear & "DL07.led".
            bankbox.Text = Format(Val(bankbox.Text), "#00")
            LOADFile(taxyear & "DL" & Trim(bankbox.Text) & ".led", deposENDI, 7, depln) ' open the Deposit0 records
            ' Shows deposnum0 of the deposit0 entry at index deposENDI, read after the load.
            deposlabel.Text = deposit0(deposENDI).deposnum0
        Else
            If catnum > 100 Then deposlabel.Text = " "
        End If

    End Sub

    Private Sub bankbox_TextChanged(sender As Object, e As EventArgs) Handles bankbox.TextChanged

        ' Setting Text to "" raises this event again, but an empty box passes both checks, so it
        ' stops there.
        If Val(Mid(bankbox.Text, 1, 2)) > 40 Then bankbox.Text = "" : Beep()
        If Len(Trim(bankbox.Text)) > 2 Then bankbox.Text = "" : Beep()

    End Sub

    Private Sub banklist_KeyDown(sender As Object, e As KeyEventArgs) Handles banklist.KeyDown

        Dim retried As Integer
        Dim keysfound As Integer
        If e.KeyData = Keys.Tab And mainpanel.Enabled = True Then
            e.SuppressKeyPress = True
            bankbox.Focus()
            Exit Sub
        End If
        If e.KeyData = Keys.Enter Then
            If mainpanel.Enabled = True Then
                ' The first two characters of the chosen item become the bank number, which the
                ' TextChanged and Leave checks of bankbox then validate.
                bankbox.Text = Mid(banklist.FocusedItem.Text, 1, 2)
                bankbox.Focus()
            End If
            Exit Sub
        End If

        If e.KeyData = Keys.Space Then
            keysfind = "" : helpbox.Text = "" ' clears the keys
        End If
        ' Only the digit keys 0 to 9 (key values 48 to 57) build the search; Chr of their KeyData
        ' gives the matching digit character.
        If e.KeyValue < 48 Or e.KeyValue > 57 Then Exit Sub
        keysfind = keysfind & Chr(e.KeyData)
        e.SuppressKeyPress = True
        retried = 0
100:    helpbox.Text = keysfind
        banklist.BeginUpdate()
        H = -1
        ' Searches from the top for the first item whose trimmed text starts with every digit
        ' typed so far, e.g. "1" then "2" looks for "12".
        For I = H + 1 To banklist.Items.Count - 1
            If Strings.Left(Trim(banklist.Items(I).Text) & Space(30), Len(keysfind)) = keysfind Then ' ref field matches keyes
                H = I
                keysfound = I ' save the list index where found
                GoTo APP
            End If
        Next I
' When nothing matches, keysfound is still 0, so the first item is highlighted.
APP:    banklist.Items(keysfound).Focused = True  ' if routine is escaped early this puts the cursor on the
        banklist.Items(keysfound).Selected = True
        banklist.EndUpdate()
        banklist.Focus()
        banklist.EnsureVisible(keysfound)
        ' On a miss the search is retried once with only the last digit, after a beep, e.g. "12"
        ' with no match becomes "2".
        If H <> -1 Or retried <> 0 Then Exit Sub
        keysfind = Chr(e.KeyData)
        retried = 1
        Beep()
        GoTo 100


    End Sub
    Private Sub bank2box_KeyDown(sender As Object, e As KeyEventArgs)
        ' F12 moves focus into the bank list.
        If e.KeyData = Keys.F12 Then

            e.SuppressKeyPress = True
            banklist.Focus()
        End If
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub deposlabel_doubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles deposlabel.Click
        ' This runs on a single click; an empty reply leaves the deposit number unchanged.
        Rub = InputBox("The Deposit number should not be changed", "", deposlabel.Text)
        If Rub <> "" Then deposlabel.Text = Rub
    End Sub
End Class
