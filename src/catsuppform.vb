''' <summary>
''' A pick-list dialog shows either the supplier records (supparay0) or the 50 category records
''' copied from cat0 in a virtual ListView, with catlistType choosing the mode each time the form
''' becomes visible. resetlistall sorts the backing array by the column in sort, sizes the virtual
''' list, and reselects the row whose record number equals listrecnum. RetrieveVirtualItem then
''' builds each visible row on demand from that same 1-based array, so row index N always maps to
''' element N+1. Typing jumps to a matching row. OK, Enter or double-click stores the chosen record
''' number in suppnum or catnum before hiding, while Exit zeroes both.
''' </summary>
Public Class catsuppform
    ''' <summary>
    ''' sort is the column index used both as the ArraySort key and to mark that column's header
    ''' with "*"; listrecnum is the record number to reselect after a re-sort; listindex is the
    ''' zero-based ListView row.
    ''' </summary>
    Dim sort, listrecnum, listindex As Integer

    Private Sub partinputform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Gridlines are switched off only when the windowsXP0 setting is "1".
        If Utilfile0.windowsXP0 = "1" Then
            Me.listcats.GridLines = False

        Else
            Me.listcats.GridLines = True
        End If
    End Sub
    Private Sub catsuppform_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged

        ' The form is hidden rather than closed, so this setup runs again on every show and picks
        ' up the current catlistType.
        If Me.Visible = True Then

            If catlistType = 0 Then ' supplier list
                ' Supplier data is reloaded only when fewer than two suppliers are in memory; the
                ' Refresh button forces a reload otherwise.
                If suppendi < 2 Then
                    Loadsupplier("Snamedata.bw3", suppendi, custln)
                End If
                Me.refreshBut.Visible = True
                ' Starting from the caller's last chosen record lets resetlistall put the cursor
                ' back on it.
                listrecnum = suppnum            'select last selected rec
                Me.Text = "                                          SUPPLIERS LIST"
                Me.BackColor = RGB(241, 221, 158)
                Me.okbut.FlatAppearance.BorderColor = RGB(205, 166, 84)
                Me.refreshBut.FlatAppearance.BorderColor = RGB(205, 166, 84)
                Me.exitbut.FlatAppearance.BorderColor = RGB(205, 166, 84)

                Me.okbut.FlatAppearance.MouseDownBackColor = RGB(205, 166, 84)
                Me.refreshBut.FlatAppearance.MouseDownBackColor = RGB(205, 166, 84)
                Me.exitbut.FlatAppearance.MouseDownBackColor = RGB(205, 166, 84)

                Me.okbut.FlatAppearance.MouseOverBackColor = RGB(251, 240, 180)
                Me.refreshBut.FlatAppearance.MouseOverBackColor = RGB(251, 240, 180)
                Me.exitbut.FlatAppearance.MouseOverBackColor = RGB(251, 240, 180)

            End If
            If catlistType = 1 Then  'category list
                Me.refreshBut.Visible = False
                listrecnum = catnum             'select last selected rec
                LOADFile("catnames.fil", 150, 2, catln)
                Me.Text = "                                           CATEGORY LIST"
                Me.BackColor = RGB(215, 238, 187)

                Me.okbut.FlatAppearance.BorderColor = Color.Green
                Me.exitbut.FlatAppearance.BorderColor = Color.Green

                Me.okbut.FlatAppearance.MouseDownBackColor = Color.Green
                Me.exitbut.FlatAppearance.MouseDownBackColor = Color.Green

                Me.okbut.FlatAppearance.MouseOverBackColor = Color.Honeydew
                Me.exitbut.FlatAppearance.MouseOverBackColor = Color.Honeydew

            End If
            resetlistall()
        End If
    End Sub

    Public Sub resetlistall()
        ' Errors are ignored, so an empty list or a failed sort skips the selection steps instead
        ' of raising.
        On Error Resume Next
        Dim kk As Array
        If catlistType = 0 Then  'supplier list
            ' A stale or out-of-range position falls back to row 1 in case the record search below
            ' finds no match.
            If catlistnum = 0 Or catlistnum > suppendi Then
                catlistnum = 1
            End If

            Me.listcats.BeginUpdate()
            ' The row count must be set before selection, because the ListView asks
            ' RetrieveVirtualItem for rows 0 to suppendi-1.
            Me.listcats.VirtualListSize = suppendi         'repopulat virtual listview
            If suppendi > 1 Then
                kk = supparay0
                ArraySort(kk, sort, 1, suppendi) 'Sort array
                supparay0 = kk
            End If
            Dim iii As Integer
            ' After sorting, the array position of the remembered record is found. For example, if
            ' listrecnum is 17 and supplier 17 now sits at element 4, catlistnum becomes 4 and row
            ' 3 is selected.
            For iii = 1 To suppendi
                If listrecnum = Val(supparay0(iii).custnum0) Then
                    catlistnum = iii
                    Exit For
                End If
            Next

        Else 'categorylist
            Dim i As Integer
            ' Categories 101 to 150 of cat0 become entries 1 to 50 of inccat0, so the category
            ' list always has exactly 50 rows.
            For I = 1 To 50
                inccat0(I) = cat0(I + 100)
            Next I
            If catlistnum = 0 Or catlistnum > 50 Then
                catlistnum = 1
            End If
            Me.listcats.BeginUpdate()
            Me.listcats.VirtualListSize = 50 'repopulate virtual listview
            kk = inccat0
            ArraySort(kk, sort, 1, 50) 'Sort array
            inccat0 = kk
            For i = 1 To 50
                If listrecnum = Val(inccat0(i).catrec0) Then
                    catlistnum = i
                    Exit For
                End If
            Next
        End If
            ' The 1-based array position becomes a zero-based ListView index.
            listindex = catlistnum - 1
            Me.listcats.MultiSelect = False     'select current listview record
            Me.listcats.Items.Item(listindex).Focused = True
            Me.listcats.Items.Item(listindex).Selected = True
            Me.listcats.EnsureVisible(listindex)
            Me.listcats.Focus()
            Me.listcats.EndUpdate()
    End Sub

    Private Sub listcats_RetrieveVirtualItem(ByVal sender As Object, ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles listcats.RetrieveVirtualItem
        If catlistType = 0 Then  'supplier list
            ' ItemIndex is zero-based and the arrays are 1-based, hence the +1.
            e.Item = New ListViewItem(Format(Val(supparay0(e.ItemIndex + 1).custnum0), "0"))
            e.Item.ForeColor = RGB(64, 0, 0)
            ' Odd 1-based rows and even rows get two alternating background shades.
            If (e.ItemIndex + 1) Mod 2 = 1 Then
                e.Item.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer))
            Else
                e.Item.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(220, Byte), Integer))
            End If
            e.Item.SubItems.Add(Trim(supparay0(e.ItemIndex + 1).name0))
        Else                                             'category list

            e.Item = New ListViewItem(inccat0(e.ItemIndex + 1).catrec0)
            e.Item.ForeColor = RGB(0, 64, 0)
            If (e.ItemIndex + 1) Mod 2 = 1 Then
                e.Item.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(233, Byte), Integer))
            Else
                e.Item.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(225, Byte), Integer))
            End If
            ' Categories whose name is "XXX" are shown with a blank name.
            If Trim(inccat0(e.ItemIndex + 1).catnam0) = "XXX" Then
                e.Item.SubItems.Add(" ")
            Else
                e.Item.SubItems.Add(Trim(inccat0(e.ItemIndex + 1).catnam0))
            End If
        End If
    End Sub

    Private Sub listcats_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles listcats.ColumnClick
        ' The leading "*" is stripped from the old sort column before it moves to the clicked
        ' column. This relies on that header already starting with "*".
        Me.listcats.Columns.Item(sort).Text = Mid(Me.listcats.Columns.Item(sort).Text, 2, Len(Me.listcats.Columns.Item(sort).Text) - 1)
        sort = e.Column
        Me.listcats.Columns.Item(sort).Text = "*" + Me.listcats.Columns.Item(sort).Text
        ' The focused row's record number is captured before re-sorting, so the same record stays
        ' selected after the order changes.
        If Me.listcats.FocusedItem IsNot Nothing Then
            listindex = Me.listcats.FocusedItem.Index
            If catlistType = 0 Then 'supplier list
                listrecnum = Val(supparay0(listindex + 1).custnum0)
            Else
                listrecnum = Val(inccat0(listindex + 1).catrec0)
            End If
        End If
        resetlistall()  'resort and show list
        Me.listcats.Focus()
    End Sub

    Private Sub exitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitbut.Click
        If catlistType = 0 And suppendi > 1 Then
            Dim k As Array
            k = supparay0
            ' Supplier data is put back into key-0 order before the form hides, which is the same
            ' order okbut leaves it in.
            Call ArraySort(k, 0, 1, suppendi) 'sort emp array
            supparay0 = k
        End If
        ' Zeroing both selections tells the caller that nothing was picked.
        suppnum = 0 : catnum = 0
        Me.listcats.Select()
        Me.Hide()
    End Sub

    Private Sub listcats_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles listcats.KeyDown
        Dim P, o, kc As Integer


        If e.Alt = False Then
            ' Enter behaves like OK.
            If e.KeyData = Keys.Return Then
                okbut_Click(0, e)
                Exit Sub
            End If
            If e.KeyData = Keys.Space Then
                ' Space clears the typed search text; the key itself is then discarded by the
                ' range check below.
                keysfind = ""
            End If
            ' Only digit and letter keys, including keypad digits, extend the search text.
            kc = e.KeyValue
            ' Keypad codes 96 to 105 are shifted down to the digit codes 48 to 57, so keypad 5
            ' (code 101) becomes "5" (code 53).
            If kc >= 96 And kc <= 105 Then kc = kc - 48
            If kc < 48 Or kc > 90 Or (kc > 57 And kc < 65) Then
                Exit Sub
            End If

            ' Each accepted key extends the search text, so typing "A" then "B" searches for "AB".
            keysfind = UCase(keysfind + Chr(kc))
            P = 0
            ' Suppressing the key stops the ListView's own type-ahead from moving the selection as
            ' well.
            e.SuppressKeyPress = True
lpd:
            Me.Labelfind.Text = keysfind

            Me.listcats.BeginUpdate()

            ' The search always restarts at row 0. A row matches if its first column or its
            ' upper-cased second column starts with the search text.
            H = -1

            For I = H + 1 To Me.listcats.Items.Count - 1
                If Strings.Left(Trim(Me.listcats.Items.Item(I).Text) + Space(30), Len(keysfind)) = keysfind Then
                    H = I
                    o = I
                    Exit For
                End If
                If Strings.Left(UCase(Me.listcats.Items.Item(I).SubItems.Item(1).Text), Len(keysfind)) = keysfind Then
                    H = I
                    o = I
                    Exit For
                End If
            Next
            ' If nothing matched, o is still 0 and the first row is selected.
            Me.listcats.Items.Item(o).Focused = True
            Me.listcats.Items.Item(o).Selected = True
            Me.listcats.EndUpdate()
            Me.listcats.Focus()
            Me.listcats.EnsureVisible(o)
            ' When the full text finds no match, it is reset to just the last key, a beep sounds,
            ' and the search runs once more. P stops this from looping.
            If H = -1 And P = 0 Then
                keysfind = Chr(kc)
                P = 1
                Beep()
                GoTo lpd
            End If
        End If
    End Sub

    Private Sub okbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut.Click
        ' With no focused row, OK does nothing and the form stays open.
        If Me.listcats.FocusedItem Is Nothing Then Exit Sub
        listindex = Me.listcats.FocusedItem.Index
        If catlistType = 0 Then   'supplier list
            listrecnum = Val(supparay0(listindex + 1).custnum0)
            ' The chosen record number is handed back to the caller through suppnum; categories
            ' use catnum the same way.
            suppnum = listrecnum
            If suppendi > 1 Then
                Dim k As Array
                k = supparay0
                Call ArraySort(k, 0, 1, suppendi) 'sort array by name
                supparay0 = k
            End If
        Else
            listrecnum = Val(inccat0(listindex + 1).catrec0)
            catnum = listrecnum
        End If
        Me.listcats.Select()
        Me.Hide()
    End Sub

    Private Sub listcats_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles listcats.DoubleClick

        ' A double-click is a shortcut for OK.
        okbut_Click(0, e)
    End Sub

    Private Sub refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles refreshBut.Click
        ' Reloads the supplier file, then re-sorts and reselects the remembered record.
        Loadsupplier("Snamedata.bw3", suppendi, custln)
        resetlistall()
    End Sub

    Private Sub upBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles upBut.MouseDown

        ' Holding an arrow or page button sends the matching key to the list through keyRepeat.
        Call keyRepeat("{UP}", Me.listcats, Nothing)

    End Sub

    Private Sub DnBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DnBut.MouseDown
        Call keyRepeat("{DOWN}", Me.listcats, Nothing)
    End Sub

    Private Sub PUpBut_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles PUpBut.MouseDown
        Call keyRepeat("{PGUP}", Me.listcats, Nothing)
    End Sub

    Private Sub PDnBut_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles PDnBut.MouseDown
        Call keyRepeat("{PGDN}", Me.listcats, Nothing)
    End Sub

    Private Sub upBut_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PDnBut.MouseUp, PUpBut.MouseUp, upBut.MouseUp, DnBut.MouseUp
        ' Releasing any of the four scroll buttons zeroes the shared keyrept value and returns
        ' focus to the list.
        keyrept = 0
        Me.listcats.Focus()

    End Sub

    Private Sub upBut_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PDnBut.MouseLeave, PUpBut.MouseLeave, upBut.MouseLeave, DnBut.MouseLeave
        ' Moving the pointer off a scroll button does the same as releasing it, so keyrept is
        ' still zeroed if the mouse-up happens elsewhere.
        keyrept = 0

        Me.listcats.Focus()

    End Sub

End Class
