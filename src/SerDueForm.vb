''' <summary>
''' Lists customers whose service or contact is due or nearly due, ages each one in days, and lets
''' the user act on a chosen row. finddatasub filters the shared custaray0 into CustServAray0, a
''' 1-based array with custservendi rows. resetlistall sorts that array and sizes the virtual
''' servList. servList_RetrieveVirtualItem draws each row on demand from it. Row actions map the
''' focused index back to a customer number in custrecnum, then load records from the shared files.
''' They can save a contact date, open or copy the last invoice, print, or jump to the customer
''' form.
''' </summary>
Public Class SerDueForm
    Dim z As New System.Drawing.Color
    ''' <summary>
    ''' repeat counts a failed type-ahead search in KeyPress, so a second miss gives up. rf is set
    ''' when the pointer leaves the list and cleared over the panels; it requests one repaint on
    ''' return.
    ''' </summary>
    Dim repeat, rf As Integer
    ''' <summary>
    ''' Term filter text from ByTermBut; Val of it is 0 for blank or cancelled input, which means
    ''' every term.
    ''' </summary>
    Dim termsSet As String
    ''' <summary>
    ''' Index of the column currently sorted and marked with a leading asterisk; ArraySort receives
    ''' it offset by 10.
    ''' </summary>
    Dim ssort As Integer
    Dim Hgt, topp As Integer
    ''' <summary>
    ''' Default window width and height, used on load and by the maximise button cycle.
    ''' </summary>
    Dim wt As Integer = 1024
    Dim Ht As Integer = 730
    Private Sub SerDueForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = CurDir() & "\ Invoices - " & bizName
        If CompSetup0.ServContDate0 = "1" Then lastServOpt.Checked = True Else lastContactOpt.Checked = True
        ssort = 0
        Hgt = Screen.FromControl(Me).WorkingArea.Size.Height
        ' Centres the default-height window vertically, e.g. a working height of 1040 gives (1040
        ' - 730) / 2 = 155.
        topp = (Hgt - Ht) / 2
        If Hgt < 780 Then topp = 5
        ' Sizing order: maximised if set, else full working height at default width, else the
        ' default centred size.
        If pinSetup0.MaxList0 = "1" Then
            WindowState = FormWindowState.Maximized
        ElseIf pinSetup0.Maxheight0 = "1" Then
            Top = 5
            Height = Hgt - 20
            Width = wt
        Else
            Top = topp
            Height = Ht
            Width = wt
        End If
        If pinSetup0.scrollbut0 = "1" Then ' put on scroll buttons
            scrollPanel.Visible = True
            openSBarBut.Visible = False
        End If
    End Sub

    Private Sub serdueForm_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' Runs on every show, not just the first. The list is redrawn from the CustServAray0 left
        ' by the last filter, without refiltering.
        If Visible = False Then Exit Sub
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' The customer array is reloaded only when H ends up larger than the in-memory custendi.
        loadone("Anamedata.bw3", H, 0, 0, custln)
        If H > custendi Then Call Loadcust("Anamedata.bw3", custendi, custln)
        butPanel.Enabled = False
        ' Columns 12 and 11 hold the code and spare fields in RetrieveVirtualItem, so the setup
        ' can rename their headers.
        If Trim(AllSetup0.InvCodeName0) <> "" Then servList.Columns(12).Text = Trim(AllSetup0.InvCodeName0)
        If Trim(AllSetup0.InvSpareName0) <> "" Then servList.Columns(11).Text = Trim(AllSetup0.InvSpareName0)
        CountLabel.Text = Str(custservendi)
        resetlistall()
        butPanel.Enabled = True
        Cursor = System.Windows.Forms.Cursors.Default
        servList.Focus()
    End Sub

    Private Sub allBut_Click(sender As Object, e As EventArgs) Handles allBut.Click
        howToLabel.Visible = False
        servList.Focus()
        ' "0" makes finddatasub skip the term test, so every customer with a nonzero service term
        ' qualifies.
        termsSet = "0"
        finddatasub()
        resetlistall()
    End Sub

    Private Sub ByTermBut_Click(sender As Object, e As EventArgs) Handles ByTermBut.Click
        howToLabel.Visible = False
        servList.Focus()
        ' The previous term is the default answer; an empty or cancelled box gives Val 0, which
        ' lists all terms.
        termsSet = InputBox("Enter the Service Due Term " & vbCr & "Eg: 0 , 30 , 60 , 90 , ... " & vbCr & "0 = All terms", "List By Service Term", termsSet)
        finddatasub()
        resetlistall()
    End Sub

    ''' <summary>
    ''' Rebuilds CustServAray0 from custaray0. It keeps named customers with a nonzero service term
    ''' that are overdue, or due within 30 days, by either the last service date or the last contact
    ''' date. ReDim discards the previous list first. Filtering happens only when CUSTfindList is 0.
    ''' </summary>
    Sub finddatasub()
        ReDim CustServAray0(custendi)
        Dim lastp, contp, last As Double
        ' Local and zero on each call, so the text search only applies when FindCk is checked and
        ' something was typed.
        Dim FetchIn As Integer
        If CUSTfindList = 0 Then
            custservendi = 0
            toplabel.Text = "Services List"
            If Val(termsSet) > 0 Then toplabel.Text = Val(termsSet).ToString & " Day " & toplabel.Text
            If FindCk.Checked Then
                ' FindText is upper-cased here, and each record's fields are upper-cased in the
                ' test below, so matching ignores case.
                FindText = UCase(InputBox("Input Data to find in Name or Address Fields" & vbCr & "Leave Blank To List all", "FIND WITH DATA"))
                If Trim(FindText) = "" Then FetchIn = 0 Else FetchIn = 1
                If FetchIn = 1 Then toplabel.Text = toplabel.Text & " Found with (" & FindText & ")"
            End If
            For I = 1 To custendi
                If Trim(custaray0(I).name0) <> "" And Val(custaray0(I).serday0) <> 0 Then
                    If Val(custaray0(I).serday0) <> Val(termsSet) And Val(termsSet) > 0 Then Continue For
                    ' Dates are read as day in characters 1-2, month in 4-5 and year in 7-10, on a
                    ' 360-day year. For example, "15-03-2024" gives 2024*360 + 3*30 + 15 = 728745;
                    ' todaynumber must be on this same scale.
                    lastp = Val(Mid(custaray0(I).lastdate0, 7, 4)) * 360 + Val(Mid(custaray0(I).lastdate0, 4, 2)) * 30 + Val(Mid(custaray0(I).lastdate0, 1, 2))
                    ' Blank or too-early dates (a blank gives 0) fall below the threshold. They
                    ' are treated as 720 units before today, so such customers show as long
                    ' overdue.
                    If lastp < 720360 Then lastp = todaynumber - 720
                    contp = Val(Mid(custaray0(I).credact0, 7, 4)) * 360 + Val(Mid(custaray0(I).credact0, 4, 2)) * 30 + Val(Mid(custaray0(I).credact0, 1, 2))
                    If contp < 720360 Then contp = todaynumber - 720
                    If lastServOpt.Checked Then
                        ' Days past due: today minus the chosen date minus the term. E.g. a 90-day
                        ' term serviced 100 days ago gives 10; serviced 70 days ago gives -20.
                        last = todaynumber - lastp - CInt(Val(custaray0(I).serday0))
                    Else
                        last = todaynumber - contp - CInt(Val(custaray0(I).serday0))
                    End If
                    ' Keeps rows up to 30 days before due; -20 stays, -31 or lower is dropped.
                    If last < -30 Then Continue For
                    ' GetDataStringf joins the searchable fields, so the find text can match
                    ' anywhere across name, address, phone and other fields.
                    If FetchIn = 1 Then If InStr(UCase(GetDataStringf(I)), FindText) = 0 Then Continue For
                    custservendi = custservendi + 1
                    CustServAray0(custservendi) = custaray0(I)
                    ' The day count goes into spare0 of the list entry; RetrieveVirtualItem shows,
                    ' colours and sorts by it.
                    CustServAray0(custservendi).spare0 = last.ToString
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Builds one space-separated string of customer I's searchable fields for the find test in
    ''' finddatasub. spare10 and spare20 are joined with no space between them.
    ''' </summary>
    Public Function GetDataStringf(ByVal I As Integer) As String
        GetDataStringf = ""
        GetDataStringf = GetDataStringf & Trim(custaray0(I).first0) & " "
        GetDataStringf = GetDataStringf & Trim(custaray0(I).name0) & " "
        GetDataStringf = GetDataStringf & Trim(custaray0(I).add0) & " "
        GetDataStringf = GetDataStringf & Trim(custaray0(I).Dadd0) & " "
        GetDataStringf = GetDataStringf & Trim(custaray0(I).city0) & " "
        GetDataStringf = GetDataStringf & Trim(custaray0(I).Dcity0) & " "
        GetDataStringf = GetDataStringf & Trim(custaray0(I).post0) & " "
        GetDataStringf = GetDataStringf & Trim(custaray0(I).Dpost0) & " "
        GetDataStringf = GetDataStringf & Trim(custaray0(I).ph0) & " "
        GetDataStringf = GetDataStringf & Trim(custaray0(I).contact0) & " "
        GetDataStringf = GetDataStringf & Trim(custaray0(I).spare10) & RTrim(custaray0(I).spare20) & " "
        GetDataStringf = GetDataStringf & Trim(custaray0(I).code0) & " "
        GetDataStringf = GetDataStringf & Trim(custaray0(I).MOB0) & " "
    End Function

    ''' <summary>
    ''' Sorts the filtered list, keeps the current customer selected, and sizes the virtual list. On
    ''' Error Resume Next lets it pass the item accesses when the list is empty and index 0 has no
    ''' item.
    ''' </summary>
    Sub resetlistall()
        On Error Resume Next
        ' Falls back to the first row when the remembered row number is unset or beyond the new
        ' count.
        If servListnum = 0 Or servListnum > custservendi Then servListnum = 1
        servList.BeginUpdate()
        If custservendi > 1 Then ArraySort(CustServAray0, ssort + 10, 1, custservendi)
        For I = 1 To custservendi
            ' Relocates custrecnum after the sort, so the same customer stays selected even though
            ' its row number changed.
            If custrecnum = Val(CustServAray0(I).custnum0) Then servListnum = I : Exit For
        Next
        servList.VirtualListSize = custservendi
        servListindex = servListnum - 1
        ' Multi-select is switched off while setting the row so that one item ends up selected,
        ' then restored for the user.
        servList.MultiSelect = False
        servList.Items(servListindex).Focused = True
        servList.Items(servListindex).Selected = True
        servList.EnsureVisible(servListindex)
        servList.MultiSelect = True
        servList.EndUpdate()
        CountLabel.Text = Str(custservendi)
        servList.Focus()
        If custservendi < 1 Then howToLabel.Visible = True Else howToLabel.Visible = False
    End Sub

    Private Sub servList_RetrieveVirtualItem(sender As Object, e As RetrieveVirtualItemEventArgs) Handles servList.RetrieveVirtualItem
        ' ItemIndex is 0-based and the array is 1-based, hence the +1. Column 0 is the day count
        ' from spare0, formatted with no decimals.
        e.Item = New ListViewItem(Format(Val(CustServAray0(e.ItemIndex + 1).spare0), "0"))
        ' Colour by days past due: below 1 (not yet due) dark grey, 1 to 29 firebrick, 30 or more
        ' red.
        If Val(CustServAray0(e.ItemIndex + 1).spare0) < 1 Then e.Item.ForeColor = RGB(64, 64, 64) Else If Val(CustServAray0(e.ItemIndex + 1).spare0) < 30 Then e.Item.ForeColor = Color.Firebrick Else e.Item.ForeColor = Color.Red
        ' Alternates white and pale green rows by 1-based row number.
        If (e.ItemIndex + 1) Mod 2 = 0 Then e.Item.BackColor = Color.FromArgb(255, 255, 255) Else e.Item.BackColor = Color.FromArgb(243, 255, 233)
        e.Item.SubItems.Add(Trim(CustServAray0(e.ItemIndex + 1).serday0))
        ' Customers with LINK0 above 1 get a "#" before their number and name.
        If Val(CustServAray0(e.ItemIndex + 1).LINK0) > 1 Then
            e.Item.SubItems.Add("#" & Val(CustServAray0(e.ItemIndex + 1).custnum0).ToString)
            e.Item.SubItems.Add("# " & Trim(CustServAray0(e.ItemIndex + 1).name0) & "  " & Trim(CustServAray0(e.ItemIndex + 1).first0))
        Else
            e.Item.SubItems.Add(Val(CustServAray0(e.ItemIndex + 1).custnum0).ToString)
            e.Item.SubItems.Add("  " & Trim(CustServAray0(e.ItemIndex + 1).name0) & "  " & Trim(CustServAray0(e.ItemIndex + 1).first0))
        End If
        e.Item.SubItems.Add(Trim(CustServAray0(e.ItemIndex + 1).ph0)) ' phone
        e.Item.SubItems.Add(Trim(CustServAray0(e.ItemIndex + 1).MOB0)) ' mobile
        e.Item.SubItems.Add(Trim(CustServAray0(e.ItemIndex + 1).lastdate0))
        e.Item.SubItems.Add(Trim(CustServAray0(e.ItemIndex + 1).credact0))
        e.Item.SubItems.Add(Trim(CustServAray0(e.ItemIndex + 1).contact0))
        e.Item.SubItems.Add(Trim(CustServAray0(e.ItemIndex + 1).add0) & " " & Trim(CustServAray0(e.ItemIndex + 1).city0) & " " & Trim(CustServAray0(e.ItemIndex + 1).post0))
        e.Item.SubItems.Add(Trim(CustServAray0(e.ItemIndex + 1).post0) & " ")
        e.Item.SubItems.Add(Trim(CustServAray0(e.ItemIndex + 1).spare10) & RTrim(CustServAray0(e.ItemIndex + 1).spare20) & " ")
        e.Item.SubItems.Add(Trim(CustServAray0(e.ItemIndex + 1).code0) & " ")
        ' Last column is the 1-based row number within the current list.
        e.Item.SubItems.Add((e.ItemIndex + 1).ToString & " ")
    End Sub

    Private Sub servList_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles servList.ColumnClick
        If servList.Items.Count = 0 Then Exit Sub
        ' Drops the first character of the old sort header, which is expected to be the asterisk
        ' added below.
        servList.Columns(ssort).Text = Mid(servList.Columns(ssort).Text, 2, Len(servList.Columns(ssort).Text) - 1)
        ssort = e.Column
        servList.Columns(ssort).Text = "*" & servList.Columns(ssort).Text
        If servList.Items.Count < 1 Then Beep() : Exit Sub
        ' Remembers the focused customer so resetlistall can find it again after the sort.
        servListindex = If(servList.FocusedItem Is Nothing, 0, servList.FocusedItem.Index)
        servListnum = servListindex + 1
        custrecnum = Val(CustServAray0(servListnum).custnum0)
        If custrecnum = 0 Then custrecnum = 1
        resetlistall()
    End Sub

    Private Sub servList_MouseEnter(sender As Object, e As EventArgs) Handles servList.Enter, servList.MouseEnter
        ' Repaints the list once when the pointer returns after leaving it, and only when the
        ' windowsXP0 setting is "1".
        If rf = 1 And Utilfile0.windowsXP0 = "1" Then servList.Refresh() : rf = 0
        servList.Focus()
        ' Shows the control's Tag text as hover help; the same pattern is used for the buttons
        ' below.
        Helpbox.Text = sender.tag
    End Sub

    Private Sub servList_KeyDown(sender As Object, e As KeyEventArgs) Handles servList.KeyDown
        Dim keydata As Integer
        keydata = e.KeyData
    End Sub

    ''' <summary>
    ''' Type-ahead search: each printable key extends keysfind and selects the first row whose
    ''' customer number matches it zero-padded to five digits, or whose name starts with it. Any
    ''' control or non-ASCII key clears the search.
    ''' </summary>
    Private Sub servList_KeyPress(sender As Object, e As KeyPressEventArgs) Handles servList.KeyPress
        Do
            If Asc(e.KeyChar) < 32 Or Asc(e.KeyChar) > 126 Then
                keysfind = ""
                Exit Sub
            End If
            keysfind = keysfind & e.KeyChar
            ' A lone "1" is not searched yet, so longer numbers starting with 1 can still be
            ' typed.
            If keysfind = "1" Then
                Exit Sub
            Else
                For I = 1 To custservendi 'find number first
                    ' E.g. typing "42" compares "00042" with custnum0, which must be stored as
                    ' five digits to match.
                    If (Strings.Right("00000" & keysfind, 5)) = CustServAray0(I).custnum0 Then servListnum = I : repeat = 0 : Exit For
                    If Mid$(UCase$(CustServAray0(I).name0), 1, Len(keysfind)) = UCase$(keysfind) Then servListnum = I : repeat = 0 : Exit For
                Next
                If I = custservendi + 1 Then
                    ' Second miss in a row: clear and stop.
                    If repeat = 1 Then keysfind = "" : Beep() : repeat = 0 : Exit Sub
                    Beep()
                    keysfind = ""
                    ' First miss: the search restarts with just this key on the next pass of the
                    ' Do loop, because keysfind was cleared before the append.
                    repeat = 1
                Else
                    Exit Do
                End If
            End If
        Loop
        e.KeyChar = ""
        ' Selects the matched row the same way resetlistall does, with multi-select off during the
        ' change.
        servListindex = servListnum - 1
        servList.MultiSelect = False
        servList.Items(servListindex).Focused = True
        servList.Items(servListindex).Selected = True
        servList.EnsureVisible(servListindex)
        servList.Focus()
        servList.MultiSelect = True
    End Sub

    Private Sub servList_KeyUp(sender As Object, e As KeyEventArgs) Handles servList.KeyUp
        On Error Resume Next
        Dim ianswer As Integer
        ' Keeps custrecnum in step with arrow-key moves. On Error Resume Next covers the case
        ' where no item is focused.
        ianswer = servList.FocusedItem.Index
        custrecnum = Val(CustServAray0(ianswer + 1).custnum0)
        findLabel.Text = UCase$(keysfind)
    End Sub

    Private Sub servList_MouseDown(sender As Object, e As MouseEventArgs) Handles servList.MouseDown
    End Sub

    Private Sub totalPanel_MouseEnter(sender As Object, e As EventArgs) Handles totalPanel.MouseEnter, toplabel.MouseEnter, butPanel.MouseEnter
        rf = 0
    End Sub

    Private Sub servList_MouseLeave(sender As Object, e As EventArgs) Handles servList.MouseLeave
        rf = 1
    End Sub

    Private Sub servList_MouseClick(sender As Object, e As MouseEventArgs) Handles servList.MouseClick
        Dim hit As Integer = e.Button
    End Sub

    ''' <summary>
    ''' Hides this form and returns to invform; the filtered list stays in memory for the next show.
    ''' </summary>
    Private Sub ExitBut_Click(sender As Object, e As EventArgs) Handles ExitBut.Click
        invform.Show() : Hide()
    End Sub

    Private Sub helpBut_Click(sender As Object, e As EventArgs) Handles helpBut.Click
        servList.Focus()
        loadhelp("ivserv.htm")
    End Sub

    Private Sub Tminbut_Click(sender As Object, e As EventArgs) Handles Tminbut.Click
        servList.Focus()
        WindowState = FormWindowState.Minimized
    End Sub

    Private Sub tmaxbut_Click(sender As Object, e As EventArgs) Handles tmaxbut.Click
        servList.Focus()
        If WindowState = FormWindowState.Maximized Then
            WindowState = FormWindowState.Normal
            Top = topp : Height = Ht : Width = wt
            Left = Screen.FromControl(Me).WorkingArea.Left + CInt((Screen.FromControl(Me).WorkingArea.Size.Width - Width) / 2)
        Else
            If Height < Ht - 2 Or Width < wt - 2 Then
                Top = topp : Height = Ht : Width = wt
            ElseIf (Height > Ht + 1 And WindowState <> FormWindowState.Maximized) Or Hgt < 780 Then
                WindowState = FormWindowState.Maximized
            Else
                Top = 5 : Height = Hgt - 20 : Width = wt
            End If
        End If
    End Sub

    Private Sub texitbut_Click(sender As Object, e As EventArgs) Handles texitbut.Click
        ExitBut_Click(0, e)
    End Sub

    ''' <summary>
    ''' Saves the chosen aging date to the setup file at once, so the next load checks the same
    ''' option.
    ''' </summary>
    Private Sub lastServOpt_Click(sender As Object, e As EventArgs) Handles lastServOpt.Click
        servList.Focus()
        If lastServOpt.Checked = True Then CompSetup0.ServContDate0 = "1"
        saveone("InvSetup" & computer & ".fil", 0, 1, 7, compsetupln)
        ' The list is rebuilt so every row is aged by the chosen date.
        finddatasub() : resetlistall()
    End Sub

    Private Sub lastContactOpt_Click(sender As Object, e As EventArgs) Handles lastContactOpt.Click
        servList.Focus()
        ' "0" selects contact-date aging, matching the test in SerDueForm_Load.
        If lastContactOpt.Checked = True Then CompSetup0.ServContDate0 = "0"
        saveone("InvSetup" & computer & ".fil", 0, 1, 7, compsetupln)
        finddatasub() : resetlistall()
    End Sub

    ''' <summary>
    ''' Marks the selected customer as contacted today. It writes the date to the customer file and
    ''' to both in-memory arrays, then recomputes that row's day count.
    ''' </summary>
    Private Sub ResetBut_Click(sender As Object, e As EventArgs) Handles ResetBut.Click
        servList.Focus()
        If servList.Items.Count < 1 Then
            MsgBox("No Items In List ", MsgBoxStyle.Critical, "Service list ")
            Exit Sub
        End If
        ' Requires exactly one selected row that also has focus, because the focused index is what
        ' gets used.
        If servList.SelectedIndices.Count = 0 Then
            MsgBox("A Reccord Was Not Selected", MsgBoxStyle.Critical, "Service list ")
            Exit Sub
        Else
            If servList.SelectedIndices.Count > 1 Then
                MsgBox("More then one Service was Highlighted please reselect!", MsgBoxStyle.Critical, "Service list ")
                Exit Sub
            End If
            If servList.FocusedItem.Selected = False Then
                MsgBox("The Last Service Selected was not Highlighted with focus." & vbCr & _
                "Please Click and Highlight the Selection Even if it looks ok.", MsgBoxStyle.Critical, "Service list ")
                Exit Sub
            End If
        End If
        servListindex = servList.FocusedItem.Index
        servListnum = servListindex + 1
        custrecnum = Val(CustServAray0(servListnum).custnum0)
        If custrecnum = 0 Then custrecnum = 1
        Dim lastp, contp, last As Double
        loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
        If custrec0.locktag0 = "1" Then
            ' MsgBox returns 2 for Cancel, which abandons the change.
            I = MsgBox("THIS RECORD IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & vbCr _
            & "THAT NO OTHER USER HAS THIS RECORD OPEN " & vbCr _
            & "Press OK if safe to change only.", MsgBoxStyle.OkCancel + vbInformation)
            If I = 2 Then Exit Sub
        End If
        ' The lock tag is cleared as part of the save.
        custrec0.locktag0 = "0"
        custrec0.credact0 = dateday0 & datedash0 & datemonth0 & datedash0 & dateyear0
        saveone("Anamedata.bw3", 0, custrecnum, 10, custln)
        CustServAray0(servListnum).credact0 = dateday0 & datedash0 & datemonth0 & datedash0 & dateyear0
        custaray0(custrecnum).credact0 = dateday0 & datedash0 & datemonth0 & datedash0 & dateyear0
        ' Same aging rule as finddatasub, applied to this one customer. The row is neither dropped
        ' nor resorted. E.g. with contact aging and a 90-day term it now shows -90 in grey until
        ' the next rebuild removes it.
        lastp = Val(Mid(custaray0(custrecnum).lastdate0, 7, 4)) * 360 + Val(Mid(custaray0(custrecnum).lastdate0, 4, 2)) * 30 + Val(Mid(custaray0(custrecnum).lastdate0, 1, 2))
        If lastp < 720360 Then lastp = todaynumber - 720
        contp = Val(Mid(custaray0(custrecnum).credact0, 7, 4)) * 360 + Val(Mid(custaray0(custrecnum).credact0, 4, 2)) * 30 + Val(Mid(custaray0(custrecnum).credact0, 1, 2))
        If contp < 720360 Then contp = todaynumber - 720
        If lastServOpt.Checked Then
            last = todaynumber - lastp - CInt(Val(custaray0(custrecnum).serday0))
        Else
            last = todaynumber - contp - CInt(Val(custaray0(custrecnum).serday0))
        End If
        CustServAray0(servListnum).spare0 = last.ToString
        servList.Refresh()
    End Sub

    Private Sub refreshBut_Click(sender As Object, e As EventArgs) Handles refreshBut.Click
        servList.Focus()
        ' Reloads customers from file. The list is rebuilt only if it currently has rows.
        Loadcust("Anamedata.bw3", custendi, custln)
        If custservendi > 0 Then finddatasub() : resetlistall()
    End Sub

    ''' <summary>
    ''' Opens the selected customer's last invoice in InvTopForm.
    ''' </summary>
    Private Sub lastBut_Click(sender As Object, e As EventArgs) Handles lastBut.Click
        servList.Focus()
        If servList.Items.Count < 1 Then Beep() : Exit Sub
        servListindex = servList.FocusedItem.Index
        If servList.Items(servListindex).Selected = False Or servList.SelectedIndices.Count > 1 Then MsgBox("Record is not selected or More than one was selected", MsgBoxStyle.Exclamation) : Exit Sub
        servListnum = servListindex + 1
        custrecnum = Val(CustServAray0(servListnum).custnum0)
        If custrecnum = 0 Then custrecnum = 1 : Beep() : Exit Sub
        loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
        ' lastinv0 holds a one-character book prefix followed by the number, e.g. "A123" gives
        ' book "A" and invoice 123, so anything shorter than two characters has no number.
        If Len(Trim(custrec0.lastinv0)) < 2 Then MsgBox("No last Invoice Number was found!", MsgBoxStyle.Critical, " ") : Exit Sub
        Pre = Mid(custrec0.lastinv0, 1, 1)
        InvNumber = Val(Mid(custrec0.lastinv0, 2, Len(custrec0.lastinv0) - 1))
        ' Loads the invoice count of that book into InvEndi, so numbers beyond it are rejected.
        loadone(Pre & "invtop.iv3", InvEndi, 1, 0, IvTopLn)
        If InvNumber > InvEndi Then MsgBox("Invoice Number was found!", MsgBoxStyle.Critical, " ") : Exit Sub
        Call loadInvoice(Pre, InvNumber)
        invreturn = 5
        InvTopForm.Show() : Hide()
    End Sub

    ''' <summary>
    ''' Copies the selected customer's last invoice into the first free slot of the same book as a
    ''' new invoice dated today, then opens it.
    ''' </summary>
    Private Sub copyBut_Click(sender As Object, e As EventArgs) Handles copyBut.Click
        Dim Pre As String
        Dim lastInvNo As Integer
        servList.Focus()
        If servList.Items.Count < 1 Then Beep() : Exit Sub
        servListindex = servList.FocusedItem.Index
        If servList.Items(servListindex).Selected = False Or servList.SelectedIndices.Count > 1 Then MsgBox("Record is not selected or More than one was selected", MsgBoxStyle.Exclamation) : Exit Sub
        servListnum = servListindex + 1
        custrecnum = Val(CustServAray0(servListnum).custnum0)
        If custrecnum = 0 Then custrecnum = 1 : Beep() : Exit Sub
        loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
        If Len(Trim(custrec0.lastinv0)) < 2 Then MsgBox("No last Invoice Number was found!", MsgBoxStyle.Critical, " ") : Exit Sub
        Pre = Mid(custrec0.lastinv0, 1, 1)
        lastInvNo = Val(Mid(custrec0.lastinv0, 2, Len(custrec0.lastinv0) - 1))
        loadone(Pre & "invtop.iv3", InvEndi, 1, 0, IvTopLn)
        ' An empty book or an out-of-range number cannot be copied.
        If InvEndi = 0 Then GoTo cantcopy
        If lastInvNo < 1 Or lastInvNo > InvEndi Then GoTo cantcopy
        Call loadInvoice(Pre, lastInvNo)
        ' InvNumber comes back 0 when the book has no free slot.
        FindEmptyInvoice(Pre & "invtop.iv3", 0, InvNumber, IvTopLn)
        If InvNumber = 0 Then
            MsgBox("Invoice max size is set to " & AllSetup0.InvPerBook0 &
            vbCr & "And Invoice book " & Pre & " is Full!" &
            vbCr & "Please change Book Prefix first.", MsgBoxStyle.Critical)
            Exit Sub
        Else
            ' The loaded invoice is turned into a new one: status "Q", today's date, crdate as
            ' year-month-day, and reset email and print flags, then saved under the new number.
            IvTopRec0.Page2recnum0 = "0"
            IvTopRec0.Stat0 = "Q"
            IvTopRec0.IPre0 = Pre
            IvTopRec0.IDay0 = dateday0
            IvTopRec0.IMonth0 = datemonth0
            IvTopRec0.IYear0 = dateyear0
            IvTopRec0.crdate0 = dateyear0 & datemonth0 & dateday0
            IvTopRec0.sentEmail0 = "0"
            IvTopRec0.printStat0 = "0"
            Call saveInvoice(Pre, InvNumber)
            newinvtag = 1
            invreturn = 5
            InvTopForm.Show() : Hide()
            Exit Sub
        End If
cantcopy:
        ' Reloads the book count before signalling failure, with a sound file unless sound is
        ' switched off, then beeps again.
        loadone(Pre & "invtop.iv3", InvEndi, 1, 0, IvTopLn)
        If CompSetup0.Isoundoff0 <> "1" Then
            On Error Resume Next
            Dim mySound As New System.Media.SoundPlayer("posnot.wav")
            mySound.Play()
        Else
            Beep()
        End If
        Beep()
    End Sub

    ''' <summary>
    ''' Prints one customer (doctype 3) or the list (doctype 4) through custForm.printtype, which
    ''' reads doctype and CNT.
    ''' </summary>
    Private Sub printBut_Click(sender As Object, e As EventArgs) Handles printBut.Click
        servList.Focus()
        CNT = 0
        If servList.SelectedIndices.Count = 1 Then
            If MsgBox("Press YES to print the Selected Item Only" & vbCr & _
                       "Press NO to print list items.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Print") = MsgBoxResult.Yes Then
                servList.Focus()
                If servList.Items.Count < 1 Then Beep() : Exit Sub
                servListindex = servList.FocusedItem.Index
                If servList.FocusedItem.Selected = False Then
                    MsgBox("The Last Customer Selected was not Highlighted with Focus." & vbCr & _
                    "Please Click and Highlight the Last Customer Even if it looks ok.", MsgBoxStyle.Critical, "Print ")
                    Exit Sub
                End If
                servListnum = servListindex + 1
                custrecnum = Val(CustServAray0(servListnum).custnum0)
                ' Customer numbers below 2 are not printed singly.
                If custrecnum < 2 Then Beep() : Exit Sub
                loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
                loadone("ANameMemo.bw1", 0, custrecnum, 11, 256)
                loadone("ANameNote.bw1", 0, custrecnum, 12, 2000)
                doctype = 3
                custForm.printtype()
                Activate()
                BringToFront()
                Exit Sub
            End If
        End If
        ' MsgBox returns 6 for Yes. CNT keeps 6 for selected items only, and any other answer
        ' becomes 0 for all items.
        CNT = MsgBox("Press YES to print Selected Items Only" & vbCr & _
                         "Press NO to print All items.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "More than one Item was selected")
        If CNT <> 6 Then CNT = 0

        doctype = 4
        custForm.printtype()
        Activate()
        BringToFront()

    End Sub

    ''' <summary>
    ''' Opens the customer form for the selected customer, with custlisttype 4 and the company's
    ''' invoice prefix as the current book.
    ''' </summary>
    Private Sub custBut_Click(sender As Object, e As EventArgs) Handles custBut.Click
        servList.Focus()
        If servList.Items.Count < 1 Then Beep() : Exit Sub
        servListindex = servList.FocusedItem.Index
        If servList.Items(servListindex).Selected = False Or servList.SelectedIndices.Count > 1 Then MsgBox("Record is not selected or More than one was selected", MsgBoxStyle.Exclamation) : Exit Sub
        servListnum = servListindex + 1
        custrecnum = Val(CustServAray0(servListnum).custnum0)
        If custrecnum = 0 Then custrecnum = 1 : Beep() : Exit Sub
        subfind = 0
        Pre = CompSetup0.ivprefix0
        custlisttype = 4
        custForm.Show()
        Hide()
    End Sub

    Private Sub ExitBut_MouseEnter(sender As Object, e As EventArgs) Handles ExitBut.MouseEnter, helpBut.MouseEnter, texitbut.MouseEnter, Tminbut.MouseEnter, tmaxbut.MouseEnter, findLabel.MouseEnter, CountLabel.MouseEnter, FindCk.MouseEnter, ResetBut.MouseEnter, copyBut.MouseEnter, printBut.MouseEnter, allBut.MouseEnter, lastBut.MouseEnter, ByTermBut.MouseEnter, refreshBut.MouseEnter, custBut.MouseEnter, Helpbox.MouseEnter, lastContactOpt.MouseEnter, lastServOpt.MouseEnter
        Helpbox.Text = sender.tag
    End Sub

#Region "F KEYS WITH MAIN SCREEN"

    Private Sub SerDueForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Dim letter As Integer = e.KeyData
        ' Key code 27 is Escape, which leaves the form like the exit button.
        If letter = 27 Then texitbut_Click(0, e) : e.SuppressKeyPress = True
        If letter = Keys.F1 Then helpBut_Click(0, e) : e.SuppressKeyPress = True
    End Sub

#End Region

    ''' <summary>
    ''' Swaps between the scroll button panel and the button that reopens it.
    ''' </summary>
    Private Sub openSBarBut_Click(sender As Object, e As EventArgs) Handles openSBarBut.Click, openBut.Click
        If scrollPanel.Visible = True Then
            scrollPanel.Visible = False
            openSBarBut.Visible = True
        Else
            scrollPanel.Visible = True
            openSBarBut.Visible = False
        End If
    End Sub

    Private Sub PTopBut_Click(sender As Object, e As EventArgs) Handles PTopBut.Click
        servList.Focus()
        ' SendKeys acts on the focused control, so the list is focused first.
        My.Computer.Keyboard.SendKeys("{HOME}", True)
    End Sub

    Private Sub PBotBut_Click(sender As Object, e As EventArgs) Handles PBotBut.Click
        servList.Focus()
        My.Computer.Keyboard.SendKeys("{END}", True)
    End Sub

    Private Sub upBut_MouseDown(sender As Object, e As MouseEventArgs) Handles upBut.MouseDown
        ' Each arrow or page button sends its key through keyRepeat while held. The MouseUp and
        ' MouseLeave handlers below reset keyrept.
        keyRepeat("{UP}", servList, Nothing)
    End Sub

    Private Sub DnBut_MouseDown(sender As Object, e As MouseEventArgs) Handles DnBut.MouseDown
        keyRepeat("{DOWN}", servList, Nothing)
    End Sub

    Private Sub PUpBut_MouseDown(sender As Object, e As EventArgs) Handles PUpBut.MouseDown
        keyRepeat("{PGUP}", servList, Nothing)
    End Sub

    Private Sub PDnBut_MouseDown(sender As Object, e As EventArgs) Handles PDnBut.MouseDown
        keyRepeat("{PGDN}", servList, Nothing)
    End Sub

    Private Sub upBut_MouseUp(sender As Object, e As MouseEventArgs) Handles upBut.MouseUp, DnBut.MouseUp, PDnBut.MouseUp, LeftBut.MouseUp, RighBut.MouseUp, PUpBut.MouseUp
        keyrept = 0
        servList.Focus()
    End Sub

    ''' <summary>
    ''' Leaving a button with the mouse still down resets keyrept as a release does, then returns
    ''' focus to the list.
    ''' </summary>
    Private Sub upBut_MouseLeave(sender As Object, e As EventArgs) Handles upBut.MouseLeave, DnBut.MouseLeave, PDnBut.MouseLeave, LeftBut.MouseLeave, RighBut.MouseLeave, PUpBut.MouseLeave
        keyrept = 0
        servList.Focus()
    End Sub

    Private Sub LeftBut_MouseDown(sender As Object, e As MouseEventArgs) Handles LeftBut.MouseDown
        keyRepeat("{LEFT}", servList, Nothing)
    End Sub

    Private Sub RighBut_MouseDown(sender As Object, e As MouseEventArgs) Handles RighBut.MouseDown
        keyRepeat("{RIGHT}", servList, Nothing)
    End Sub

End Class
