' Drives the job list window, a virtual ListView over the 1-based jobAray0 array. Load sizes the
' window, fills in missing setup defaults and names the job statuses. Each time the form becomes
' visible it refills the filter combos and calls resetlistall. RetrieveVirtualItem then builds
' each row on demand, colouring it by how many days remain to the job's date. Column clicks and
' type-ahead keys change the sort column in jsort (column index plus 20) and rebuild the list, and
' the exit buttons return to whichever form listreturn names.
Imports System.Drawing.Printing
Imports RareFind.DigitalDocumentCreation
Imports System.Windows.Forms.ListView

Partial Public Class jobForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sizes the window, fills in any blank prefix and day-threshold settings, and fills Jstatus
    ''' before the list is first drawn.
    ''' </summary>
    Private Sub listForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = CurDir() & "\" & " Invoices" & " - " & bizName
        Hgt = Screen.FromControl(Me).WorkingArea.Size.Height

        ' Centres the default height vertically. For example, a working area of 1040 and Ht of 700
        ' give topp = 170. Screens shorter than 780 pin the form near the top instead.
        topp = (Hgt - Ht) / 2

        If Hgt < 780 Then topp = 5
        If pinSetup0.MaxList0 = "1" Then
            Me.WindowState = FormWindowState.Maximized
        ElseIf pinSetup0.Maxheight0 = "1" Then
            Me.Top = 5 : Me.Height = Hgt - 20
            Me.Width = wt
        Else
            Me.Top = topp
            Me.Height = Ht : Me.Width = wt
        End If
        JobStatusPanel.Top = 85 : JobStatusPanel.Left = 183
        FindPanel.Left = 307
        FindPanel.Top = 136
        ' A prefix list counts as unset when it is blank or starts with a Chr(0) byte. It then
        ' falls back to the current book prefix, and to "A" for both if that is unset too.
        If Trim(CompSetup0.ivprelist0) = "" OrElse Asc(CompSetup0.ivprelist0) = 0 Then CompSetup0.ivprelist0 = CompSetup0.ivprefix0

        If Trim(CompSetup0.ivprelist0) = "" OrElse Asc(CompSetup0.ivprelist0) = 0 Then
            CompSetup0.ivprelist0 = "A"
            CompSetup0.ivprefix0 = "A"

        End If

        ' The job prefix list inherits the invoice list, so after this block it can only be blank
        ' if both prefixes were blank.
        If Trim(CompSetup0.Jobprefixlist0) = "" OrElse Asc(CompSetup0.Jobprefixlist0) = 0 Then CompSetup0.Jobprefixlist0 = CompSetup0.ivprelist0
        bookbox.Text = CompSetup0.Jobprefixlist0.Trim

        ' The check is a plain substring search, so prefix "A" is found anywhere in a list such as
        ' "AB,C".
        If (InStr(bookbox.Text, CompSetup0.ivprefix0)) < 1 Then
            MsgBox("The Current book " & CompSetup0.ivprefix0 & " is not in the 'Books to list' at the top of the Job Schedule Window!", MsgBoxStyle.Information)
        End If

        If CompSetup0.listQuotes0 = "1" Then
            listQuotesCk.Checked = True
        Else
            listQuotesCk.Checked = False
        End If

        DaysBox1.Text = Val(CompSetup0.JobDays10).ToString
        DaysBox2.Text = Val(CompSetup0.JobDays20).ToString
        DaysBox3.Text = Val(CompSetup0.JobDays30).ToString
        DaysBox4.Text = Val(CompSetup0.JobDays40).ToString

        ' Val yields 0 for empty or non-numeric text, so each such threshold is replaced by 14, 7,
        ' 4 or 2. The default is also written back to CompSetup0, where RetrieveVirtualItem reads
        ' the bands.
        If Val(DaysBox1.Text) = 0 Then DaysBox1.Text = "14" : CompSetup0.JobDays10 = "14"
        If Val(DaysBox2.Text) = 0 Then DaysBox2.Text = "7" : CompSetup0.JobDays20 = "7"
        If Val(DaysBox3.Text) = 0 Then DaysBox3.Text = "4" : CompSetup0.JobDays30 = "4"
        If Val(DaysBox4.Text) = 0 Then DaysBox4.Text = "2" : CompSetup0.JobDays40 = "2"

        ' Index is the numeric JobStat0 value. RetrieveVirtualItem treats 9 as completed and
        ' anything above 1 as eligible for the overdue highlight.
        Jstatus(0) = "Ready" : Jstatus(1) = "Ready Must Do" : Jstatus(2) = "On Order" : Jstatus(3) = "In Production" : Jstatus(4) = "In Transit" : Jstatus(5) = "Back Order" : Jstatus(6) = "Postponed" : Jstatus(7) = "Wait for client" : Jstatus(8) = "Ring to book" : Jstatus(9) = "Completed"

        If pinSetup0.scrollbut0 = "1" Then
            scrollPanel.Visible = True : openSBarBut.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Runs on every show, not only the first. The combos are cleared before refilling so entries
    ''' never accumulate, and the list is rebuilt from current data.
    ''' </summary>
    Private Sub jobForm_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged

        If Me.Visible = False Then Exit Sub

        serviceCombo.Items.Clear()
        ' The find combos carry an extra "Find All" entry at index 0, so their item positions are
        ' one higher than in serviceCombo and jobclassCombo.
        ServiceFindCombo.Items.Clear() : ServiceFindCombo.Items.Add("Find All Servicemen")
        For I = 1 To 50
            serviceCombo.Items.Add(User0(I).userNum0 & " - " & User0(I).username0)
            ServiceFindCombo.Items.Add(User0(I).userNum0 & " - " & User0(I).username0)
        Next

        jobclassCombo.Items.Clear()
        classfindCombo.Items.Clear() : classfindCombo.Items.Add("Find All Classes")
        For I = 0 To 9
            jobclassCombo.Items.Add(I.ToString & " - " & jClass0(I).jobClass0)
            classfindCombo.Items.Add(I.ToString & " - " & jClass0(I).jobClass0)
        Next
        If ServiceFindCombo.SelectedIndex = -1 Then ServiceFindCombo.SelectedIndex = 0
        If classfindCombo.SelectedIndex = -1 Then classfindCombo.SelectedIndex = 0
        listPanel.Enabled = True : totalPanel.Visible = True


        ' Columns 13, 16 and 17 hold the order, code and job subitems added in
        ' RetrieveVirtualItem, so their headers take the user-defined captions.
        Listall.Columns(16).Text = "  " & Trim(AllSetup0.InvCodeName0)
        Listall.Columns(17).Text = "  " & Trim(AllSetup0.InvjobName0)
        Listall.Columns(13).Text = "  " & Trim(AllSetup0.InvOrderName0)

        resetlistall()
        Listall.Focus()

    End Sub
    ''' <summary>
    ''' ListView rows are 0-based while jobAray0 starts at 1, so every lookup uses ItemIndex + 1.
    ''' The subitem order below must match the column order.
    ''' </summary>
    Private Sub Listall_RetrieveVirtualItem(ByVal sender As Object, ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles Listall.RetrieveVirtualItem
        e.Item = New ListViewItem(jobAray0(e.ItemIndex + 1).ArayRecNum0)
        Try
            ' crdate0 holds the date as yyyymmdd text and is rebuilt from those parts.
            ' If it cannot be parsed, today is used, so the job shows 0 days and the "due today"
            ' colour.
            dt1 = New Date(CInt(Mid(jobAray0(e.ItemIndex + 1).crdate0, 1, 4)), CInt(Mid(jobAray0(e.ItemIndex + 1).crdate0, 5, 2)), CInt(Mid(jobAray0(e.ItemIndex + 1).crdate0, 7, 2)))
        Catch ex As Exception
            dt1 = Today
        End Try
        dt2 = Today
        ' Positive days mean the date is still ahead. For example, a date 3 days from today gives
        ' 3.
        ts1 = dt1 - dt2
        taglink = "    "
        ' With the default thresholds 14/7/4/2, a late job with a status above 1 turns yellow.
        ' Otherwise 20 days is AntiqueWhite, 10 Lavender, 5 LightSkyBlue, 3 Thistle, 1 light
        ' green, 0 Orange and negative Coral.
        If Val(jobAray0(e.ItemIndex + 1).JobStat0) > 1 And ts1.Days < 0 Then
            e.Item.BackColor = Color.FromArgb(255, 255, 128)
        ElseIf ts1.Days > Val(CompSetup0.JobDays10) Then
            e.Item.BackColor = Color.AntiqueWhite
        ElseIf ts1.Days > Val(CompSetup0.JobDays20) Then
            e.Item.BackColor = Color.Lavender
        ElseIf ts1.Days > Val(CompSetup0.JobDays30) Then
            e.Item.BackColor = Color.LightSkyBlue
        ElseIf ts1.Days > Val(CompSetup0.JobDays40) Then
            e.Item.BackColor = Color.Thistle
        ElseIf ts1.Days > 0 Then
            e.Item.BackColor = Color.FromArgb(128, 255, 128)
        ElseIf ts1.Days = 0 Then
            e.Item.BackColor = Color.Orange
        ElseIf ts1.Days < 0 Then
            e.Item.BackColor = Color.Coral
        End If
        ' Completed jobs always show Fuchsia, overriding the date-based colour chosen above.
        If Val(jobAray0(e.ItemIndex + 1).JobStat0) = 9 Then
            e.Item.BackColor = Color.Fuchsia
        End If
        If jobAray0(e.ItemIndex + 1).Stat0 = "J" Then
            listage = "Job Card"
            e.Item.ForeColor = RGB(32, 32, 32)
        End If
        If jobAray0(e.ItemIndex + 1).Stat0 = "E" Then
            listage = "Estimate"
            e.Item.ForeColor = Color.DarkViolet
        End If
        If jobAray0(e.ItemIndex + 1).Stat0 = "Q" Then
            listage = "Quote"
            e.Item.ForeColor = Color.DarkViolet
        End If
        If jobAray0(e.ItemIndex + 1).Stat0 = "B" Then
            listage = "Backorder"
            e.Item.ForeColor = Color.Blue
        End If
        e.Item.SubItems.Add(Trim(jobAray0(e.ItemIndex + 1).IPre0) & Val(jobAray0(e.ItemIndex + 1).recordnum0).ToString)
        ' A "# " marker on the account and name columns flags a job linked to another account.
        If Val(jobAray0(e.ItemIndex + 1).LinkedActnum0) > 0 Then
            taglink = "# "
        Else
            taglink = "  "
        End If
        e.Item.SubItems.Add(taglink & Val(jobAray0(e.ItemIndex + 1).Actnum0).ToString)
        e.Item.SubItems.Add(taglink & Trim(jobAray0(e.ItemIndex + 1).name0) & "  " & Trim(jobAray0(e.ItemIndex + 1).first0))
        e.Item.SubItems.Add(CStr(ts1.Days))
        ' Redisplays the yyyymmdd creation text as dd-mm-yyyy.
        e.Item.SubItems.Add(Trim(Mid(jobAray0(e.ItemIndex + 1).crdate0, 7, 2) & "-" & Mid(jobAray0(e.ItemIndex + 1).crdate0, 5, 2) & "-" & Mid(jobAray0(e.ItemIndex + 1).crdate0, 1, 4)))
        e.Item.SubItems.Add(jobAray0(e.ItemIndex + 1).time0)
        e.Item.SubItems.Add(Trim(jobAray0(e.ItemIndex + 1).IDay0 & "-" & jobAray0(e.ItemIndex + 1).IMonth0 & "-" & jobAray0(e.ItemIndex + 1).IYear0))
        e.Item.SubItems.Add(Trim(jobAray0(e.ItemIndex + 1).JobHours0))
        ' The serviceman, status and class columns use the stored numbers directly as indexes into
        ' User0, Jstatus and jClass0.
        e.Item.SubItems.Add(User0(CInt(Val(jobAray0(e.ItemIndex + 1).ServiceMan0))).username0)
        e.Item.SubItems.Add(listage)
        e.Item.SubItems.Add(Jstatus(CInt(Val(jobAray0(e.ItemIndex + 1).JobStat0))))
        e.Item.SubItems.Add(jClass0(CInt(Val(jobAray0(e.ItemIndex + 1).Jobclass0))).jobClass0.Trim)
        e.Item.SubItems.Add(Trim(jobAray0(e.ItemIndex + 1).order0))
        e.Item.SubItems.Add(Trim(jobAray0(e.ItemIndex + 1).city0))
        e.Item.SubItems.Add(Trim(jobAray0(e.ItemIndex + 1).pda0))
        e.Item.SubItems.Add(Trim(jobAray0(e.ItemIndex + 1).code0))
        e.Item.SubItems.Add(Trim(jobAray0(e.ItemIndex + 1).job0))
    End Sub
    ''' <summary>
    ''' jsort holds the sort column plus 20. The old column loses its leading "*" marker and the
    ''' clicked column gains one; clicking column 3, for example, sets jsort to 23.
    ''' </summary>
    Private Sub Listall_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Listall.ColumnClick
        If Listall.Items.Count = 0 Then Exit Sub

        Listall.Columns(jsort - 20).Text = Mid(Listall.Columns(jsort - 20).Text, 2, Len(Listall.Columns(jsort - 20).Text) - 1)
        jsort = e.Column + 20

        Listall.Columns(jsort - 20).Text = "*" & Listall.Columns(jsort - 20).Text

        ' Records the focused job's number and prefix while listJobNum still indexes jobAray0 as
        ' currently displayed, before resetlistall runs.
        If Listall.FocusedItem IsNot Nothing Then
            listJobIndex = Listall.FocusedItem.Index
            listJobNum = listJobIndex + 1
            InvNumber = Val(jobAray0(listJobNum).recordnum0)
            Pre = jobAray0(listJobNum).IPre0
        End If

        resetlistall()
        Listall.Focus()

    End Sub
    Private Sub Listall_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Listall.MouseEnter
        ' rf is set on MouseLeave and cleared over totalPanel or toplabel. When the windowsXP0
        ' setting is on, the list is repainted once on re-entry.
        If rf = 1 And Utilfile0.windowsXP0 = "1" Then Listall.Refresh() : rf = 0
        If listPanel.Enabled = True Then
            Listall.Focus()
        End If
        ' Every help-hover handler shows the hovered control's Tag text in helpbox.
        helpbox.Text = CType(sender, System.Object).tag
    End Sub

    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitbut.Click, texitbut.Click

        ' listreturn names the caller to return to: 3 the invoice form, 2 the customer form, 1 the
        ' age form, and anything else the invoice form. It is reset to 0 before leaving.
        If listreturn = 3 Then
            listreturn = 0
            invform.Show()
            Me.Hide() : Exit Sub

        End If

        If listreturn = 2 Then
            listreturn = 0
            custForm.Show()
            Me.Hide() : Exit Sub
        End If
        If listreturn = 1 Then
            listreturn = 0
            ageForm.Show()
            Me.Hide()
            ' The age form is refreshed after it is shown so it reflects any changes made in this
            ' list.
            ageForm.refreshBut_Click(Nothing, Nothing)

            Exit Sub 'back to form if 1
        Else
            invform.Show()
            Me.Hide() : Exit Sub
        End If


    End Sub

    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmaxbut.Click

        Listall.Focus()   ''''avoid kb select 
        ' Cycles normal, full-height, maximized and back to normal. A form smaller than the normal
        ' size snaps to normal. On short screens (Hgt < 780) a normal-sized form goes straight to
        ' maximized, because And binds tighter than Or in the condition.
        If Me.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Normal
            Me.Top = topp
            Me.Height = Ht : Me.Width = wt
            Me.Left = (Screen.FromControl(Me).WorkingArea.Left) + CInt((Screen.FromControl(Me).WorkingArea.Size.Width - Me.Width) / 2)

        ElseIf Me.Height < Ht - 2 Or Me.Width < wt - 2 Then
            Me.Top = topp
            Me.Height = Ht : Me.Width = wt
        ElseIf Me.Height > Ht + 1 And Not Me.WindowState = FormWindowState.Maximized Or Hgt < 780 Then
            Me.WindowState = FormWindowState.Maximized
        Else
            Me.Top = 5 : Me.Height = Hgt - 20
            Me.Width = wt
        End If

    End Sub

    Private Sub Listall_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Listall.DoubleClick
        ' Opening a job needs exactly one selection, so a double-click with several rows selected
        ' does nothing.
        If Listall.SelectedIndices.Count > 1 Then Exit Sub
        If listPanel.Enabled = True Then showbut_Click(0, e)
    End Sub
    Private Sub Listall_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Listall.KeyDown
        If e.KeyData = Keys.Enter Then
            If listPanel.Enabled = True Then
                showbut_Click(0, e)
            End If
        End If
        ' Arrow navigation clears the type-ahead buffer so the next typed character starts a fresh
        ' search.
        If e.KeyData = Keys.Up Then
            keysfind = ""
            Exit Sub
        End If
        If e.KeyData = Keys.Down Then
            keysfind = ""
            Exit Sub
        End If
        ' Every other key, Enter included, stops Timer1; a mouse click on the list starts it
        ' again.
        Timer1.Enabled = False
    End Sub

    ''' <summary>
    ''' Type-ahead search on prefix plus record number. Typed printable characters accumulate in
    ''' keysfind, and the first matching record in jobAray0 order is selected.
    ''' </summary>
    Private Sub listall_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Listall.KeyPress

        Do Until True = False

            ' Control and non-ASCII characters end the search and empty the buffer.
            If Asc(e.KeyChar) < 32 Or Asc(e.KeyChar) > 126 Then
                keysfind = ""
                Exit Sub
            End If

            ' Searching needs the list sorted by the prefix-and-number column (jsort 21), so any
            ' other sort is switched to it and the list rebuilt first.
            If jsort <> 21 AndAlso Listall.FocusedItem IsNot Nothing Then
                Listall.Columns(jsort - 20).Text = Mid(Listall.Columns(jsort - 20).Text, 2, Len(Listall.Columns(jsort - 20).Text) - 1)
                jsort = 21
                Listall.Columns(jsort - 20).Text = "*" & Listall.Columns(jsort - 20).Text
                listJobIndex = Listall.FocusedItem.Index
                listJobNum = listJobIndex + 1

                InvNumber = Val(jobAray0(listJobNum).recordnum0)
                Pre = jobAray0(listJobNum).IPre0
                resetlistall()
                Listall.Focus()
            End If

            keysfind = keysfind & e.KeyChar


            For I = 1 To jobArayEndi
                ' The match is a case-insensitive prefix test on IPre0 joined with recordnum0. For
                ' example, a buffer "a1" matches "A12".
                If Mid(UCase(jobAray0(I).IPre0 & jobAray0(I).recordnum0), 1, Len(keysfind)) = UCase(keysfind) Then

                    listJobNum = I

                    repeat = 0
                    GoTo J2
                End If

            Next
            ' On a first miss the buffer is emptied and the loop retries with only the new
            ' character. A second miss beeps again and gives up, so a key that matches nothing
            ' gives two beeps.
            If I = jobArayEndi + 1 Then
                If repeat = 1 Then
                    keysfind = ""
                    Beep()
                    repeat = 0
                    Exit Sub
                End If

                Beep()
                keysfind = ""
                repeat = 1
            Else
                Exit Do
            End If
        Loop
J2:
        ' Clearing KeyChar stops the ListView from applying its own character navigation over this
        ' selection.
        e.KeyChar = Nothing
        ' Converts the 1-based array position back to the 0-based row index.
        listJobIndex = listJobNum - 1
        Listall.MultiSelect = False
        Listall.Items(listJobIndex).Focused = True : Listall.Items(listJobIndex).Selected = True : Listall.EnsureVisible(listJobIndex)
        Listall.Focus()
        Listall.MultiSelect = True
    End Sub

    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub exitbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditJobBut.MouseEnter, OverDuebut.MouseEnter, printBut.MouseEnter, _
    TodayBut.MouseEnter, showbut.MouseEnter, exitbut.MouseEnter, TomorrowBut.MouseEnter, PHBox.MouseEnter, Mobbox.MouseEnter, alljobsBut.MouseEnter, _
    newIvBut.MouseEnter, delInvBut.MouseEnter, bookbox.MouseEnter, FindjobTextBut.MouseEnter, completBut.MouseEnter, pendingBut.MouseEnter, _
    emailSelBut.MouseEnter, printSelbut.MouseEnter, PrintlistBut.MouseEnter


        helpbox.Text = CType(sender, System.Object).tag
    End Sub
    Private Sub printBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printBut.Click
        If PriEmlPanel.Visible = False Then
            PriEmlPanel.Visible = True : Exit Sub
        End If
        PriEmlPanel.Visible = False
    End Sub

    Private Sub Listall_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Listall.MouseDoubleClick
    End Sub

    Private Sub Listall_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Listall.MouseClick

        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' A right-click opens the job for editing, but only while the list panel is enabled.
            If listPanel.Enabled = True Then EditJobBut_Click(" ", e)
        End If
        Timer1.Enabled = True
    End Sub

    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("ivjoblst.htm")

    End Sub
    Private Sub listForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape leaves through the same path as the exit buttons, so listreturn still decides
        ' which form appears.
        If e.KeyData = Keys.Escape Then
            texitbut_Click(0, e)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.F1 Then
            helpBut_Click(0, e)
            e.SuppressKeyPress = True
            Exit Sub
        End If
    End Sub

    Private Sub Listall_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Listall.MouseLeave
        rf = 1
    End Sub
    Private Sub totalPanel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles totalPanel.MouseEnter
        rf = 0
    End Sub
    Private Sub toplabel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles toplabel.MouseEnter
        rf = 0
    End Sub
    Private Sub exitbut_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles compBut.Enter, EditJobBut.Enter, OverDuebut.Enter, printBut.Enter, _
    TodayBut.Enter, showbut.Enter, exitbut.Enter, nottagbut.Enter, tmaxbut.Enter, texitbut.Enter, Tminbut.Enter, helpBut.Enter, TomorrowBut.Enter, _
    alljobsBut.Enter, newIvBut.Enter
        helpbox.Text = CType(sender, System.Object).tag

    End Sub
    Private Sub perLabel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles StaffLabel.MouseEnter, TotalLabel.MouseEnter, ContactLabel.MouseEnter, _
    pdaRemoteLabel.MouseEnter, AddressLabel.MouseEnter, PrStatLabel.MouseEnter
        helpbox.Text = CType(sender, System.Object).tag
    End Sub
End Class
