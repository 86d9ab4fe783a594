' Builds and edits the job list on this form. The quick-filter buttons and the find panel set
' shared filter fields (serviceman, job class, status, days window, invoice type, find text), and
' each of them calls loadjobArray. loadjobArray reads the job files of each book prefix into
' jobAray0 and refreshes the list. A key-up in the list enables Timer1, whose tick fills the
' detail labels for the focused row. EditJobBut loads the selected invoice into IvTopRec0 and
' opens the status panel, and exitSaveStatBut writes the edits back to the invoice, to the
' matching jobAray0 entry and to the setup file.
Imports System.IO
Imports System.Drawing.Printing
Imports RareFind.DigitalDocumentCreation
Imports C1.Win.C1Spell

Partial Public Class jobForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Status 1 is the same value the find panel's Pending box sets. Days 100 is the value the find
    ''' panel uses for "all" in the day check.
    ''' </summary>
    Private Sub pendingBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pendingBut.Click
        toptext = "Jobs Pending "
        howToLabel.Visible = False
        servceman = 0
        jclass = 0
        jstat = 1
        ' When listQuotes0 is "1", the type string widens from " JB" to " JBQE", as the find
        ' panel's QuoteCk does. exitSaveStatBut stores this setting from listQuotesCk.
        If CompSetup0.listQuotes0 = "1" Then
            invType = " JBQE"
        Else : invType = " JB"
        End If
        ' Clears any text left from an earlier find, so the quick lists are not narrowed by it.
        FindText = ""
        days = 100
        loadjobArray(servceman, invType, days, jstat, jclass)
    End Sub

    Private Sub completBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles completBut.Click
        toptext = "Jobs Completed "
        howToLabel.Visible = False
        servceman = 0
        ' Status 9 matches the find panel's Completed box and the index that compBut puts in
        ' jobStatCombo.
        jstat = 9
        jclass = 0
        If CompSetup0.listQuotes0 = "1" Then
            invType = " JBQE"
        Else : invType = " JB"
        End If
        FindText = ""
        days = 100
        loadjobArray(servceman, invType, days, jstat, jclass)
    End Sub

    ''' <summary>
    ''' Only opens the find panel and locks the list and top panels. Nothing loads until one of the
    ''' find buttons runs, and exitfindBut unlocks the panels again.
    ''' </summary>
    Private Sub FindpanelloadBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindjobTextBut.Click
        howToLabel.Visible = False
        toptext = "Jobs "
        FindPanel.Visible = True
        listPanel.Enabled = False
        toppanel.Enabled = False
        Listall.Enabled = False
    End Sub

    Private Sub TomorrowBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TomorrowBut.Click
        toptext = "Jobs For Tomorrow "
        howToLabel.Visible = False
        servceman = 0
        ' Status -1 means every status. Days 1 is tomorrow, 0 is today and -1 is overdue, matching
        ' the day values in the find buttons below.
        jstat = -1
        jclass = 0
        If CompSetup0.listQuotes0 = "1" Then
            invType = " JBQE"
        Else : invType = " JB"
        End If
        FindText = ""
        days = 1
        loadjobArray(servceman, invType, days, jstat, jclass)
    End Sub

    Private Sub TodayBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TodayBut.Click
        toptext = "Jobs For Today "
        howToLabel.Visible = False
        servceman = 0
        jstat = -1
        jclass = 0
        If CompSetup0.listQuotes0 = "1" Then
            invType = " JBQE"
        Else : invType = " JB"
        End If
        FindText = ""
        days = 0
        loadjobArray(servceman, invType, days, jstat, jclass)
    End Sub

    Private Sub OverDuebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OverDuebut.Click
        toptext = "Jobs Overdue "
        howToLabel.Visible = False
        servceman = 0
        jstat = -1
        jclass = 0
        If CompSetup0.listQuotes0 = "1" Then
            invType = " JBQE"
        Else : invType = " JB"
        End If
        FindText = ""
        days = -1
        loadjobArray(servceman, invType, days, jstat, jclass)
    End Sub

    ''' <summary>
    ''' Differs from pendingBut only in status -1, so every status is listed with no date limit.
    ''' </summary>
    Private Sub alljobsBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles alljobsBut.Click
        toptext = "All Jobs "
        howToLabel.Visible = False
        servceman = 0
        jstat = -1
        jclass = 0
        If CompSetup0.listQuotes0 = "1" Then
            invType = " JBQE"
        Else : invType = " JB"
        End If
        FindText = ""
        days = 100
        loadjobArray(servceman, invType, days, jstat, jclass)
    End Sub

    ''' <summary>
    ''' Treats each character in bookbox as a book prefix and calls rwmod.LOADJobListFile once per
    ''' book, passing the running count jobArayEndi. The filters come from the parameters, but the
    ''' search text is always the shared FindText field. If bookbox is empty, the method exits
    ''' before touching the array or the panels.
    ''' </summary>
    Public Sub loadjobArray(ByVal servceman1 As Integer, ByVal invType1 As String, ByVal days1 As Integer, ByVal jstat1 As Integer, ByVal jclass1 As Integer)
        ' For example, typed text " ab" becomes "AB", so book A is read and then book B.
        Dim temp As String = UCase(Trim(bookbox.Text))
        If Len(temp) = 0 Then
            MsgBox("No Prefix Books have been set at top of Screen", MsgBoxStyle.Exclamation, "Job List")
            Exit Sub
        End If
        LoadingLabel.Visible = True
        LoadingLabel.Text = "Load Jobs"
        LoadingLabel.Update()
        Me.Cursor = Cursors.WaitCursor
        ' The count and the array are reset on every load, so a new filter never mixes with
        ' earlier results. Rows are read back from index 1 (see Timer1_Tick).
        jobArayEndi = 0 ' count of endi 0
        ReDim jobAray0(50000) 'array of the invoice data
        totalPanel.Enabled = True
        toppanel.Enabled = True
        Listall.Enabled = True
        For X As Integer = 1 To Len(temp)
            Dim Y As String = Mid(temp, X, 1)
            Dim F As System.IO.FileInfo
            ' A book is read only if NetPath plus its prefix plus "invtop.iv3" exists. Prefixes
            ' without that file are skipped without a message.
            F = New System.IO.FileInfo(NetPath & Y & "invtop.iv3")
            If F.Exists Then
                F = Nothing
                rwmod.LOADJobListFile(Y, jobArayEndi, invType1, FindText, servceman1, days1, jstat1, jclass1)
                ' Checked after each book; once the limit is reached the warning shows once and
                ' the remaining books are not read.
                If jobArayEndi > 49997 Then
                    MsgBox("More then 50,000 invoices were found try reducing the number of books to search in!", MsgBoxStyle.Exclamation, "List Full")
                    Exit For
                End If
            Else
                F = Nothing
            End If
        Next
        ' The list panel is re-enabled only after the load, so the list cannot be used while
        ' jobAray0 is being refilled.
        toplabel.Text = toptext
        countLabel.Text = jobArayEndi.ToString
        resetlistall()
        listPanel.Enabled = True
        LoadingLabel.Visible = False
        Me.Cursor = Cursors.Default
        Listall.Select()
    End Sub

    ''' <summary>
    ''' The timer turns itself off first, so each time it is enabled the details are filled only
    ''' once. ListView rows start at 0 and jobAray0 starts at 1, so focused row 0 reads jobAray0(1).
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim temp As String

        Timer1.Enabled = False
        If jobArayEndi > 0 AndAlso Listall.FocusedItem IsNot Nothing Then
            listJobIndex = Listall.FocusedItem.Index
            Mobbox.Text = Trim(jobAray0(listJobIndex + 1).MOB0)
            PHBox.Text = Trim(jobAray0(listJobIndex + 1).ph0)
            pdaRemoteLabel.Text = Trim(jobAray0(listJobIndex + 1).pda0)
            ContactLabel.Text = Trim(jobAray0(listJobIndex + 1).contact0)
            ' Staff0 text is converted to a number and used as the index into User0 to get the
            ' staff name.
            StaffLabel.Text = User0(CInt(Val(jobAray0(listJobIndex + 1).Staff0))).username0.Trim
            TotalLabel.Text = Format(Val(jobAray0(listJobIndex + 1).invTotal0), "c")
            listJobIndex = Listall.FocusedItem.Index
            listJobNum = listJobIndex + 1
            ' Sets the same shared InvNumber and Pre that showbut and EditJobBut set before they
            ' load an invoice.
            InvNumber = CInt(Val(jobAray0(listJobNum).recordnum0))
            Pre = jobAray0(listJobNum).IPre0
            Dim preinvbot As String = Pre & "invbot.iv4"
            Dim tempLoadInvbotnum As Integer = 0

            ' Reads record InvNumber from the book's invbot.iv4 file. The record text is then
            ' taken from strivbot10.str0.
            loadone(preinvbot, tempLoadInvbotnum, InvNumber, 31, IvbotLn)
            temp = strivbot10.str0
            ' A "*" at character 20 of that record switches the label to two 60-character
            ' segments, starting at characters 20 and 148. Otherwise the label joins the job's own
            ' address and its D-prefixed address with " / ".
            If Mid(temp, 20, 1) = "*" Then
                AddressLabel.Text = "(1)-" & Trim(Mid(temp, 20, 60)) & "  (2)-" & Trim(Mid(temp, 148, 60))
            Else
                AddressLabel.Text = Trim(jobAray0(listJobIndex + 1).add0) & "  " & Trim(jobAray0(listJobIndex + 1).city0) & " " & Trim(jobAray0(listJobIndex + 1).post0)
                AddressLabel.Text = AddressLabel.Text & "  /  " & Trim(jobAray0(listJobIndex + 1).Dadd0) & "  " & Trim(jobAray0(listJobIndex + 1).Dcity0) & " " & Trim(jobAray0(listJobIndex + 1).Dpost0)
            End If
            ' Later tests override earlier ones. sentEmail0 "2" gives Emailed, printStat0 "1"
            ' gives Printed, and both together give Emailed+Printed. If neither is set, " Not
            ' Printed " stays.
            A = " Not Printed "
            If jobAray0(listJobIndex + 1).sentEmail0 = "2" Then A = "Emailed"
            If jobAray0(listJobIndex + 1).printStat0 = "1" Then A = "Printed"
            If jobAray0(listJobIndex + 1).printStat0 = "1" And jobAray0(listJobIndex + 1).sentEmail0 = "2" Then A = "Emailed+Printed"

            PrStatLabel.Text = A
        End If
    End Sub

    Private Sub Listall_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Listall.KeyUp
        ' The detail labels are filled by Timer1_Tick after the timer interval, not directly on
        ' the key press.
        Timer1.Enabled = True
    End Sub

    Private Sub showbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles showbut.Click
        ' The checks run in order: empty list, nothing selected, several selected, focused row not
        ' selected. Only one selected row that also has focus opens an invoice, so the invoice
        ' opened is always the highlighted one.
        Listall.Select()
        If Listall.Items.Count = 0 Then
            MsgBox("No Items In List ", MsgBoxStyle.Critical, "Invoice list ")
        ElseIf Listall.SelectedIndices.Count = 0 Then
            MsgBox("A Record Was Not Selected", MsgBoxStyle.Critical, "Invoice list ")
        ElseIf Listall.SelectedIndices.Count > 1 Then
            MsgBox("More then one Invoice was Highlighted please reselect!", MsgBoxStyle.Critical, "Invoice list ")
        ElseIf Not Listall.FocusedItem.Selected Then
            MsgBox("The Last Invoice clicked was not Highlighted with focus." & Chr(13) & "Please Click and Highlight the Last Invoice Even if it looks ok.", MsgBoxStyle.Critical, "Invoice list ")
        Else
            listJobIndex = Listall.FocusedItem.Index
            listJobNum = listJobIndex + 1
            InvNumber = CInt(Val(jobAray0(listJobNum).recordnum0))
            Pre = jobAray0(listJobNum).IPre0
            rwmod.loadInvoice(Pre, InvNumber)
            invreturn = 6   ''set before calling invtopform
            InvTopForm.Show()
            Me.Hide()
        End If

    End Sub

    ''' <summary>
    ''' The customer comes from the focused job's Actnum0. With no focused row, the exception is
    ''' caught and customer record 1 is used. The customer form then opens with list type 5.
    ''' </summary>
    Private Sub newIvBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles newIvBut.Click
        Listall.Select()
        Pre = Trim(CompSetup0.ivprefix0)
        Try
            listJobIndex = Listall.FocusedItem.Index
            custrecnum = CInt(Val(jobAray0(listJobIndex + 1).Actnum0))
        Catch ex As Exception
            listJobIndex = 0
            custrecnum = 1
        End Try
        subfind = 0
        Pre = CompSetup0.ivprefix0
        custlisttype = 5
        custForm.Show()
        Me.Hide()
    End Sub

    Private Sub PHBox_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PHBox.MouseDoubleClick, Mobbox.MouseDoubleClick
        ' Double-clicking either phone box dials that box's text, using the COM port and baud rate
        ' from pinSetup0.
        DialComPort(Trim(pinSetup0.PhComPort0), Trim(pinSetup0.PhBaudRate0), sender.text)
    End Sub

    ''' <summary>
    ''' Uses the same selection checks as showbut. It then loads the invoice and fills the status
    ''' panel, and the list stays locked until exitSaveStatBut runs.
    ''' </summary>
    Private Sub EditJobBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditJobBut.Click
        Listall.Select()
        If Listall.Items.Count = 0 Then
            MsgBox("No Items In List ", MsgBoxStyle.Critical, "Job list ")
        ElseIf Listall.SelectedIndices.Count = 0 Then
            MsgBox("A Record Was Not Selected", MsgBoxStyle.Critical, "Job list ")
        ElseIf Listall.SelectedIndices.Count > 1 Then
            MsgBox("More then one Job was Highlighted please reselect!", MsgBoxStyle.Critical, "Job list ")
        ElseIf Not Listall.FocusedItem.Selected Then
            MsgBox("The Last Job clicked was not Highlighted with focus." & Chr(13) & "Please Click and Highlight the Last Job Even if it looks ok.", MsgBoxStyle.Critical, "Invoice list ")
        Else
            listJobIndex = Listall.FocusedItem.Index
            listJobNum = listJobIndex + 1
            InvNumber = CInt(Val(jobAray0(listJobNum).recordnum0))
            Pre = jobAray0(listJobNum).IPre0
            rwmod.loadInvoice(Pre, InvNumber)
            JobStatusPanel.Visible = True
            listPanel.Enabled = False
            toppanel.Enabled = False
            Listall.Enabled = False
            ' ServiceMan0 is stored counting from 1, so "03" selects combo index 2.
            ' exitSaveStatBut adds the 1 back when saving.
            serviceCombo.SelectedIndex = CInt(Val(IvTopRec0.ServiceMan0)) - 1
            ' The pda text maps to an index: SYNC is 1, SENT is 2, DONE is 3, and any other text
            ' is 0.
            pdaBox.SelectedIndex = 0
            If UCase(IvTopRec0.pda0.Trim) = "SYNC" Then pdaBox.SelectedIndex = 1
            If UCase(IvTopRec0.pda0.Trim) = "SENT" Then pdaBox.SelectedIndex = 2
            If UCase(IvTopRec0.pda0.Trim) = "DONE" Then pdaBox.SelectedIndex = 3

            Try
                ' crdate0 holds year in chars 1-4, month in 5-6 and day in 7-8, rebuilt here from
                ' those parts. Text that will not convert shows today instead.
                CrDatePicker.Value = New Date(CInt(Mid(IvTopRec0.crdate0, 1, 4)), CInt(Mid(IvTopRec0.crdate0, 5, 2)), CInt(Mid(IvTopRec0.crdate0, 7, 2)))
            Catch ex As Exception
                CrDatePicker.Value = Date.Today
            End Try
            Labeldatetoday.Text = "Today's Date = " & Format(Date.Today, "D")

            ' time0 is stored as "HH:MM", so "09:30" fills the hour box with "09" and the minute
            ' box with "30". This is the same layout exitSaveStatBut writes.
            hrBox.Text = Mid(IvTopRec0.time0, 1, 2)
            minBox.Text = Mid(IvTopRec0.time0, 4, 2)
            jobclassCombo.SelectedIndex = CInt(Val(IvTopRec0.Jobclass0)) 'now starts at ZeroNow(for no assignee)
            ' Job class and status are stored as the combo indexes themselves, so they load and
            ' save without any offset.
            jobStatCombo.SelectedIndex = CInt(Val(IvTopRec0.JobStat0))
            JobLenBox.Text = Val(IvTopRec0.JobHours0).ToString

            ' display days left
            indaysLabel.Text = Format((CrDatePicker.Value - Date.Today).Days, "00")

            serviceCombo.SelectAll()
            serviceCombo.Select()
        End If

    End Sub

    Private Sub exitSaveStatBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitSaveStatBut.Click

        ' Saves two things. First the setup values (quote flag and the four day counts) go to
        ' InvSetup plus computer plus ".fil". Then the edited job fields go into IvTopRec0 and are
        ' written with rwmod.saveInvoice under the Pre and InvNumber set by EditJobBut.
        If listQuotesCk.Checked Then
            CompSetup0.listQuotes0 = "1"
        Else : CompSetup0.listQuotes0 = "0"
        End If

        ' Val keeps only the leading number, so "7 days" is saved as "7" and an empty box as "0".
        CompSetup0.JobDays10 = Val(DaysBox1.Text).ToString
        CompSetup0.JobDays20 = Val(DaysBox2.Text).ToString
        CompSetup0.JobDays30 = Val(DaysBox3.Text).ToString
        CompSetup0.JobDays40 = Val(DaysBox4.Text).ToString
        saveone("InvSetup" & computer & ".fil", 0, 1, 7, compsetupln)
        IvTopRec0.ServiceMan0 = Format(serviceCombo.SelectedIndex + 1, "00")
        ' The date is rebuilt as yyyymmdd, the layout EditJobBut reads. Month 3, day 7 gives "03"
        ' and "07" after the four-digit year.
        IvTopRec0.crdate0 = Format(CrDatePicker.Value.Year, "0000") & Format(CrDatePicker.Value.Month, "00") & Format(CrDatePicker.Value.Day, "00")
        ' Each part is padded to two digits, so hour "9" and minute "5" give "09:05". Text that is
        ' not a number gives "00".
        IvTopRec0.time0 = Format(Val(hrBox.Text), "00") & ":" & Format(Val(minBox.Text), "00")
        IvTopRec0.Jobclass0 = jobclassCombo.SelectedIndex.ToString
        IvTopRec0.JobStat0 = jobStatCombo.SelectedIndex.ToString
        IvTopRec0.JobHours0 = Val(JobLenBox.Text).ToString
        IvTopRec0.pda0 = BCaseF(pdaBox.Text, 0, 0)
        rwmod.saveInvoice(Pre, InvNumber)
        ' Copies the saved record into the list array, so the row shows the change without a
        ' reload.
        jobAray0(listJobNum) = IvTopRec0
        JobStatusPanel.Visible = False
        listPanel.Enabled = True
        toppanel.Enabled = True
        Listall.Enabled = True
        Listall.Select()
    End Sub

    Private Sub bookbox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles bookbox.Leave
        ' The book prefix list is saved each time bookbox loses focus, so it is kept for the next
        ' load.
        CompSetup0.Jobprefixlist0 = bookbox.Text.Trim
        saveone("InvSetup" & computer & ".fil", 0, 1, 7, compsetupln)
    End Sub

    Private Sub negBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles negBut.Click
        ' indaysLabel shows the whole days from today to the picked date. Tomorrow gives "01" and
        ' yesterday gives "-01".
        CrDatePicker.Value = CrDatePicker.Value.AddDays(-1)
        indaysLabel.Text = Format((CrDatePicker.Value - Date.Today).Days, "00")
    End Sub

    Private Sub posBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles posBut.Click
        CrDatePicker.Value = CrDatePicker.Value.AddDays(1)
        indaysLabel.Text = Format((CrDatePicker.Value - Date.Today).Days, "00")
    End Sub

    Private Sub tomwBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tomwBut.Click
        CrDatePicker.Value = Date.Today.AddDays(1)
        indaysLabel.Text = Format((CrDatePicker.Value - Date.Today).Days, "00")
    End Sub

    Private Sub todaysetBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles todaysetBut.Click
        CrDatePicker.Value = Date.Today
        indaysLabel.Text = Format((CrDatePicker.Value - Date.Today).Days, "00")
    End Sub

    Private Sub odueBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles odueBut.Click
        CrDatePicker.Value = Date.Today.AddDays(-1)
        indaysLabel.Text = Format((CrDatePicker.Value - Date.Today).Days, "00")
    End Sub

    Private Sub compBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles compBut.Click
        ' Index 9 is the Completed status, the same value the completed filters use.
        jobStatCombo.SelectedIndex = 9
    End Sub

    Private Sub readymustdoBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles readymustdoBut.Click
        ' Index 1 is the same status the Pending filters use.
        jobStatCombo.SelectedIndex = 1
    End Sub

    Private Sub readybut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles readybut.Click
        ' Index 0 is the same status the find panel's Ready box uses.
        jobStatCombo.SelectedIndex = 0
    End Sub

    Private Sub classEditBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles classEditBut.Click
        ' Renames the selected job class. An empty result from BCaseF after the input box cancels
        ' the rename. The name is padded to 10 characters before it is stored.
        H = jobclassCombo.SelectedIndex
        If H = -1 Then Beep() : MsgBox("Select a place in the list to change First.") : Return
        Rub = BCaseF(InputBox(" Type in Job type Name in < 10 characters ", "Change Job Type", jClass0(H).jobClass0), 0, 0)
        If Rub = "" Then Exit Sub
        jClass0(H).jobClass0 = Rub.PadRight(10)
        jobclassCombo.Items(H) = H.ToString & " - " & jClass0(H).jobClass0
        ' Both combos are updated so the new name shows at once. The record saved is number H + 1
        ' of jobClass.fil.
        classfindCombo.Items(H + 1) = H.ToString & " - " & jClass0(H).jobClass0 ' find combo has blank in one
        saveone("jobClass.fil", 0, H + 1, 18, classln)

    End Sub

    Private Sub exitfindBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitfindBut.Click
        ' Each find button also calls this after loading, which closes the panel and unlocks the
        ' list.
        FindPanel.Visible = False
        listPanel.Enabled = True
        toppanel.Enabled = True
        Listall.Enabled = True
    End Sub

    Private Sub allfindBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles allfindBut.Click
        toptext = " All Jobs "
        ' The combo indexes are passed on directly, and 0 counts as no filter, as the "> 0" test
        ' on the title shows. The status boxes are tested in order, so if several are checked the
        ' last one wins and each adds its word to the title. If none is checked, jstat keeps its
        ' previous value.
        servceman = ServiceFindCombo.SelectedIndex
        jclass = classfindCombo.SelectedIndex
        If servceman > 0 Or jclass > 0 Then toptext = "Found Options in " & toptext
        If allCk.Checked Then jstat = -1 ''all
        If ReadyCk.Checked Then jstat = 0 : toptext = toptext & "Ready "
        If PendingCk.Checked Then jstat = 1 : toptext = toptext & "Pending "
        If CompleteCk.Checked Then jstat = 9 : toptext = toptext & "Completed "
        ' QuoteCk applies to this search only and does not change CompSetup0.listQuotes0.
        If QuoteCk.Checked Then invType = " JBQE" Else invType = " JB"
        FindText = UCase(Trim(FindTextBox.Text))
        If FindText <> "" Then toptext = toptext & "With " & FindText
        days = 100 '' all for day check
        loadjobArray(servceman, invType, days, jstat, jclass)
        exitfindBut_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Same as allfindBut except for days 1 and the title.
    ''' </summary>
    Private Sub tomorrFindBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tomorrFindBut.Click
        toptext = "Tomorrows Jobs "
        servceman = ServiceFindCombo.SelectedIndex
        jclass = classfindCombo.SelectedIndex
        If servceman > 0 Or jclass > 0 Then toptext = "Found Options in " & toptext
        If allCk.Checked Then jstat = -1 ''all
        If ReadyCk.Checked Then jstat = 0 : toptext = toptext & "Ready "
        If PendingCk.Checked Then jstat = 1 : toptext = toptext & "Pending "
        If CompleteCk.Checked Then jstat = 9 : toptext = toptext & "Completed "
        If QuoteCk.Checked Then invType = " JBQE" Else invType = " JB"
        FindText = UCase(Trim(FindTextBox.Text))
        If FindText <> "" Then toptext = toptext & "With " & FindText
        days = 1 '' tomorrow
        loadjobArray(servceman, invType, days, jstat, jclass)
        exitfindBut_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Same as allfindBut except for days 0 and the title.
    ''' </summary>
    Private Sub todayFindBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles todayFindBut.Click
        toptext = "Todays Jobs "
        servceman = ServiceFindCombo.SelectedIndex
        jclass = classfindCombo.SelectedIndex
        If servceman > 0 Or jclass > 0 Then toptext = "Found Options in " & toptext
        If allCk.Checked Then jstat = -1 ''all
        If ReadyCk.Checked Then jstat = 0 : toptext = toptext & "Ready "
        If PendingCk.Checked Then jstat = 1 : toptext = toptext & "Pending "
        If CompleteCk.Checked Then jstat = 9 : toptext = toptext & "Completed "
        If QuoteCk.Checked Then invType = " JBQE" Else invType = " JB"
        FindText = UCase(Trim(FindTextBox.Text))
        If FindText <> "" Then toptext = toptext & "With " & FindText
        days = 0 ''today
        loadjobArray(servceman, invType, days, jstat, jclass)
        exitfindBut_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Same as allfindBut except for days -1 and the title.
    ''' </summary>
    Private Sub odueFindBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles odueFindBut.Click
        toptext = "Overdue Jobs "
        servceman = ServiceFindCombo.SelectedIndex
        jclass = classfindCombo.SelectedIndex
        If servceman > 0 Or jclass > 0 Then toptext = "Found Options in " & toptext
        If allCk.Checked Then jstat = -1 ''all
        If ReadyCk.Checked Then jstat = 0 : toptext = toptext & "Ready "
        If PendingCk.Checked Then jstat = 1 : toptext = toptext & "Pending "
        If CompleteCk.Checked Then jstat = 9 : toptext = toptext & "Completed "
        If QuoteCk.Checked Then invType = " JBQE" Else invType = " JB"
        FindText = UCase(Trim(FindTextBox.Text))
        If FindText <> "" Then toptext = toptext & "With " & FindText
        days = -1 '' overdue
        loadjobArray(servceman, invType, days, jstat, jclass)
        exitfindBut_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Reloads the customer data from Anamedata.bw3. If a list is showing, it then reruns the last
    ''' filter from the shared fields, so the rows are rebuilt against the fresh data.
    ''' </summary>
    Private Sub nottagbut_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nottagbut.Click
        Listall.Focus()
        Loadcust("Anamedata.bw3", custendi, custln)
        If jobArayEndi > 0 Then
            loadjobArray(servceman, invType, days, jstat, jclass)
            resetlistall()
        End If
    End Sub

    Private Sub exitSaveStatBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles compBut.MouseEnter, classEditBut.MouseEnter, jobclassCombo.MouseEnter, serviceCombo.MouseEnter, minBox.MouseEnter, hrBox.MouseEnter, CrDatePicker.MouseEnter, jobStatCombo.MouseEnter, JobLenBox.MouseEnter, DaysBox4.MouseEnter, DaysBox3.MouseEnter, DaysBox1.MouseEnter, DaysBox2.MouseEnter, exitSaveStatBut.MouseEnter, listQuotesCk.MouseEnter, tomwBut.MouseEnter, todaysetBut.MouseEnter, odueBut.MouseEnter, negBut.MouseEnter, posBut.MouseEnter, readybut.MouseEnter
        ' Hovering over any of these controls shows that control's Tag text in helpbox.
        helpbox.Text = sender.tag
    End Sub

    Private Sub DaysBox1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles jobclassCombo.Enter, serviceCombo.Enter, minBox.Enter, hrBox.Enter, CrDatePicker.Enter, jobStatCombo.Enter, JobLenBox.Enter, DaysBox4.Enter, DaysBox3.Enter, DaysBox1.Enter, DaysBox2.Enter
        ' Focus on an edit control shows its Tag in helpbox the same way, so keyboard users see
        ' the same help.
        helpbox.Text = sender.tag
    End Sub
End Class
