' Prints the service-due list one page per call, drives type-ahead search in the customer list
' view, and filters customers into the temporary list through a find panel. Printing walks
' CustServAray0 entries 1 to custservendi. The shared cursor J and the counter pageNum carry the
' position from one page call to the next. The find buttons set FindText, FindLett, CUSTfindList
' and subfind, then hand off to custForm_VisibleChanged. finddatasub rebuilds custtemparay0 from
' the full customer array or from the current temp list, and GetDataStringf builds the text each
' record is searched by from the ticked checkboxes.
Option Strict Off
Option Explicit On
Partial Public Class custForm
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prints one page per call. When a row pushes T past 1050, pageNum is raised and control jumps
    ''' to PPP to close the page with J left at the next unprinted entry. When the loop runs out,
    ''' pageNum is reset to 0 and the total line is printed.
    ''' </summary>
    Public Sub printservicelist(ByVal e As Object)
        Dim ADD As String
        ' J of 0 starts the list from entry 1; a later page call finds J already pointing at the
        ' next entry to print.
        If J = 0 Then J = 1
        ' Any error reports the current entry J and resets pageNum, so no further page follows.
        On Error GoTo ERR1
        listForm.PrintTopBox(e, SerDueForm.toplabel.Text, 0)
        PFontSize = 10
        PFontBold = True
        PFontItalic = True
        Dim S As Integer
        S = 5
        Dim T As Integer
        ' T is the running vertical print position: headings at 70, the heading rule at 90, and
        ' rows from 95 down.
        T = 70
        ADD = "Odue"
        PrintText(e, ADD, 5, T, True)
        ADD = "Term"
        PrintText(e, ADD, 47, T, True)
        ADD = "Account"
        PrintText(e, ADD, 83, T, True)
        ADD = "Name / Contact"
        PrintText(e, ADD, 230, T, True)
        ADD = "Last Service"
        PrintText(e, ADD, 524, T, True)
        ADD = "Last Contact"
        PrintText(e, ADD, 600, T, True)
        ADD = "Phone No."
        PrintText(e, ADD, 690, T, True)
        T = T + 20
        PDrawWidth = 1.5
        PrintLine(e, 0, T, 765, T)
        PDrawWidth = 1
        PFontName = "Arial"
        PFontSize = 8
        PFontBold = False
        PFontItalic = False
        T = T + 5
        PFontSize = 8
        ' CNT = 6 prints only the rows selected in SerDueForm.servList; the list view is 0-based,
        ' so array entry J matches item J - 1.
        If CNT = 6 Then
            While J <= custservendi
                If SerDueForm.servList.Items(J - 1).Selected = True Then
                    Call PrintservListLine(e, T, J)
                    ' A row adds 13 or 30 to T, so a page can end slightly past 1050.
                    If T > 1050 Then
                        ' J is advanced here because the GoTo skips the increment below; otherwise
                        ' the next page would reprint this row.
                        J = J + 1
                        pageNum = pageNum + 1
                        GoTo PPP
                    End If
                End If
                J = J + 1
            End While
        Else
            While J <= custservendi
                PrintservListLine(e, T, J)
                J = J + 1
                ' Here J was already advanced before the check, so the next page starts after the
                ' row just printed.
                If T > 1050 Then
                    pageNum = pageNum + 1
                    GoTo PPP
                End If
            End While
        End If
        ' Reached only when every entry has been visited; pageNum 0 marks this as the final page.
        pageNum = 0
PPP:
        ' Column rules run from the heading rule at 90 down to the last row, at the x positions
        ' that separate the heading columns.
        PDrawWidth = 1
        PrintLine(e, 0, 90, 0, T)
        PDrawWidth = 0.25
        PrintLine(e, 50, 90, 50, T)
        PrintLine(e, 80, 90, 80, T)
        PrintLine(e, 130, 90, 130, T)
        PrintLine(e, 525, 90, 525, T)
        PrintLine(e, 600, 90, 600, T)
        PrintLine(e, 675, 90, 675, T)
        PDrawWidth = 1
        PrintLine(e, 765, 90, 765, T)
        PDrawWidth = 1
        PrintLine(e, 0, T, 765, T)
        PDrawWidth = 0.25

        ' A page that broke early gets the continuation notice and leaves the total for the final
        ' page.
        If pageNum > 0 Then
            T = T + 10
            ADD = "*** MORE ON NEXT PAGE ***"
            PrintText(e, ADD, 5, T, True)
            Exit Sub
        End If
        T = T + 10
        PFontBold = True
        If CNT = 6 Then
            ' In selected-only mode the total counts selected items, not every entry.
            ADD = "Total Listed =" & Str(SerDueForm.servList.SelectedIndices.Count)
            PrintText(e, ADD, 300, T, False)
        Else
            ADD = "Total Listed =" & Str(custservendi)
            PrintText(e, ADD, 300, T, False)
        End If
        PFontBold = False
        custlist.Focus()

        Exit Sub

ERR1:
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0
        Exit Sub
    End Sub
    ''' <summary>
    ''' Prints entry AC and advances the caller's T by reference. With P set, the address is
    ''' appended to the name line and T grows by 13. Otherwise a second line carries the address and
    ''' mobile, followed by a thin rule, so T grows by 13 + 15 + 2 = 30.
    ''' </summary>
    Private Sub PrintservListLine(ByVal e As Object, ByRef T As Integer, ByVal AC As Integer)
        Dim ADD As String
        ADD = Format(Val(CustServAray0(AC).spare0), "0")
        PrintText(e, ADD, 48, T, False)
        ADD = Trim(CustServAray0(AC).serday0)
        PrintText(e, ADD, 78, T, False)
        ' Entries whose LINK0 is above 1 get "#" before the account number.
        If Val(CustServAray0(AC).LINK0) > 1 Then
            ADD = "#" & Val(CustServAray0(AC).custnum0).ToString()
            PrintText(e, ADD, 128, T, False)
        Else
            ADD = Val(CustServAray0(AC).custnum0).ToString
            PrintText(e, ADD, 128, T, False)
        End If
        ' A is shared state, not a local. RTrim drops the padding when the field is blank: first0
        ' "Ann " gives "   Ann", while an all-space first0 gives "".
        A = RTrim("   " & CustServAray0(AC).first0)
        A = A & RTrim("   " & CustServAray0(AC).contact0)
        If P Then
            A = A & "  " & Trim(CustServAray0(AC).add0) & "  " & Trim(CustServAray0(AC).city0) & " " & Trim(CustServAray0(AC).post0)
        End If
        ' The trimmed name is printed first, followed by the first name, contact and any address
        ' gathered in A.
        TextLongprint(e, Trim(CustServAray0(AC).name0) & A, 410, 135, T, 1, 10, 0)
        ADD = Trim(CustServAray0(AC).lastdate0)
        PrintText(e, ADD, 598, T, False)
        ADD = Trim(CustServAray0(AC).credact0)
        PrintText(e, ADD, 673, T, False)
        ADD = Trim(CustServAray0(AC).ph0)
        PrintText(e, ADD, 678, T, True)
        T = T + 13
        If P = False Then
            A = Trim(CustServAray0(AC).add0) & "  " & Trim(CustServAray0(AC).city0) & " " & Trim(CustServAray0(AC).post0)
            TextLongprint(e, Trim(A), 410, 135, T, 1, 10, 0)
            ADD = Trim(CustServAray0(AC).MOB0)
            PrintText(e, ADD, 678, T, True)
            T = T + 15
            PDrawWidth = 0.25
            PrintLine(e, 0, T, 765, T)
            T = T + 2
        End If
    End Sub

    Private Sub Tminbut_Click(sender As Object, e As EventArgs) Handles Tminbut.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' rf is set to 1 by MouseLeave and cleared by the totalPanel/toplabel MouseEnter handler. The
    ''' list therefore refreshes once on re-entry after the pointer left it, and only when
    ''' windowsXP0 is "1".
    ''' </summary>
    Private Sub custlist_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles custlist.MouseEnter, custlist.Enter
        If rf = 1 And Utilfile0.windowsXP0 = "1" Then
            custlist.Refresh()
            rf = 0
        End If
        If listPanel.Enabled Then custlist.Focus()
        ' helpbox shows the Tag of whichever control raised the event.
        helpbox.Text = sender.tag
    End Sub

    ''' <summary>
    ''' Up and Down clear the type-ahead buffer and return before Timer1 is touched. Any other key,
    ''' Return included, disables Timer1, which MouseDown enables.
    ''' </summary>
    Private Sub custlist_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles custlist.KeyDown
        If e.KeyData = Keys.Return AndAlso listPanel.Enabled Then Selectbut_Click(" ", e)
        If e.KeyData = Keys.Up Then
            keysfind = ""
            Exit Sub
        End If
        If e.KeyData = Keys.Down Then
            keysfind = ""
            Exit Sub
        End If
        Timer1.Enabled = False
    End Sub

    ''' <summary>
    ''' Type-ahead search. Each printable key is appended to keysfind, and custtemparay0 is scanned
    ''' for a padded account-number match or a name prefix. A miss beeps, empties the buffer and
    ''' loops once to retry the same key as a fresh search. A second miss in a row gives up.
    ''' </summary>
    Private Sub custlist_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles custlist.KeyPress
        Do
            ' Control and non-ASCII characters reset the buffer and are left to the list view.
            If Asc(e.KeyChar) < 32 Or Asc(e.KeyChar) > 126 Then
                keysfind = ""
                Exit Sub
            End If
            ' Type-ahead only searches in column-1 order. The "*" marker moves from the current
            ' sort column to column 1, and the focused row's record number is kept before
            ' resetlistall runs.
            If csort <> 1 Then
                custlist.Columns(csort).Text = Mid(custlist.Columns(csort).Text, 2, Len(custlist.Columns(csort).Text) - 1)
                csort = 1
                custlist.Columns(csort).Text = "*" & custlist.Columns(csort).Text
                ' Beep and exit when the list has no rows to focus.
                If custlist.Items.Count < 1 Then
                    Beep()
                    Exit Sub
                End If
                If custlist.FocusedItem Is Nothing Then custlistindex = 0 Else custlistindex = custlist.FocusedItem.Index
                custlistnum = custlistindex + 1
                custrecnum = CInt(Val(custtemparay0(custlistnum).custnum0))
                ' A record number of 0 is replaced by 1.
                If custrecnum = 0 Then custrecnum = 1
                resetlistall()
            End If
            keysfind = keysfind & e.KeyChar
            For I = 1 To custtempendi
                ' The buffer is left-padded with zeros to five characters, so typing "42" matches
                ' custnum0 "00042".
                If Strings.Right("00000" & keysfind, 5) = custtemparay0(I).custnum0 Then
                    custlistnum = I
                    repeat = 0
                    Exit For
                End If
                ' Name match is a case-insensitive prefix test; "sm" matches "SMITH".
                If Mid(UCase(custtemparay0(I).name0), 1, Len(keysfind)) = UCase(keysfind) Then
                    custlistnum = I
                    repeat = 0
                    Exit For
                End If
            Next
            ' The For counter ends at custtempendi + 1 only when no Exit For fired, which also
            ' holds for an empty list.
            If I <> custtempendi + 1 Then Exit Do
            ' repeat is 1 only when the previous pass already missed, so a second miss ends the
            ' search.
            If repeat = 1 Then
                keysfind = ""
                Beep()
                repeat = 0
                Exit Sub
            End If
            Beep()
            keysfind = ""
            repeat = 1
        Loop
        ' Chr(0) stops the list view from acting on the key itself.
        e.KeyChar = Chr(0)
        ' Converts the 1-based array position to a 0-based row; this relies on the rows being in
        ' custtemparay0 order.
        custlistindex = custlistnum - 1
        ' With MultiSelect off, selecting the match clears any other selection; MultiSelect is
        ' then restored.
        custlist.MultiSelect = False
        custlist.Items(custlistindex).Focused = True
        custlist.Items(custlistindex).Selected = True
        custlist.EnsureVisible(custlistindex)
        custlist.Focus()
        custlist.MultiSelect = True
    End Sub

    Private Sub custlist_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles custlist.MouseDown
        Timer1.Enabled = True
    End Sub

    Private Sub totalPanel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles totalPanel.MouseEnter, toplabel.MouseEnter
        rf = 0
    End Sub

    Private Sub custlist_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles custlist.MouseLeave
        rf = 1
    End Sub
    Private Sub custlist_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles custlist.MouseClick
        ' A right-click on the enabled list acts as the Change button.
        If e.Button = Windows.Forms.MouseButtons.Right AndAlso listPanel.Enabled Then changebut_Click(" ", e)
    End Sub

    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("ivcust.htm")
    End Sub

    ''' <summary>
    ''' Stores each find checkbox as "1" or "0" in CompSetup0, then saveone writes the setup record
    ''' to a file named per computer.
    ''' </summary>
    Private Sub findsavebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles findsavebut.Click
        If FirstCk.Checked = True Then CompSetup0.findFirstName0 = "1" Else CompSetup0.findFirstName0 = "0"
        If NameCk.Checked = True Then CompSetup0.findName0 = "1" Else CompSetup0.findName0 = "0"
        If AddCk.Checked = True Then CompSetup0.findAddress0 = "1" Else CompSetup0.findAddress0 = "0"
        If cityCk.Checked = True Then CompSetup0.findCity0 = "1" Else CompSetup0.findCity0 = "0"
        If PostCk.Checked = True Then CompSetup0.findPostCode0 = "1" Else CompSetup0.findPostCode0 = "0"
        If PhCk.Checked = True Then CompSetup0.findPhone0 = "1" Else CompSetup0.findPhone0 = "0"
        If ContactCk.Checked = True Then CompSetup0.findContact0 = "1" Else CompSetup0.findContact0 = "0"
        If SpareCk.Checked = True Then CompSetup0.findSpare0 = "1" Else CompSetup0.findSpare0 = "0"
        If CodeCk.Checked = True Then CompSetup0.findCode0 = "1" Else CompSetup0.findCode0 = "0"
        If MobCk.Checked = True Then CompSetup0.findmob0 = "1" Else CompSetup0.findmob0 = "0"
        If EmailCk.Checked = True Then CompSetup0.findemail0 = "1" Else CompSetup0.findemail0 = "0"
        If otherCk.Checked = True Then CompSetup0.findother0 = "1" Else CompSetup0.findother0 = "0"
        If noteCk.Checked = True Then CompSetup0.findnote0 = "1" Else CompSetup0.findnote0 = "0"
        saveone("InvSetup" & computer & ".fil", 0, 1, 7, compsetupln)
    End Sub

    ''' <summary>
    ''' The top and list panels are disabled while the find panel is open. Checkboxes 7 and 8 take
    ''' their captions from the configured spare and code names.
    ''' </summary>
    Private Sub findBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles findBut.Click
        subfind = 0
        toppanel.Enabled = False
        listPanel.Enabled = False
        findPanel.Visible = True
        SpareCk.Text = "&7 " & Trim(AllSetup0.InvSpareName0)
        CodeCk.Text = "&8 " & Trim(AllSetup0.InvCodeName0)
        findTextBox.SelectAll()
        findTextBox.Select()
    End Sub

    ''' <summary>
    ''' Closes the find panel without changing the current filter.
    ''' </summary>
    Private Sub FindExitBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindExitBut.Click
        custlist.Enabled = True
        toppanel.Enabled = True
        listPanel.Enabled = True
        findPanel.Visible = False
    End Sub

    ''' <summary>
    ''' CUSTfindList encodes the filter: 0 neither box filled, 1 both, 2 text only, 3 letters only.
    ''' subfind 0 searches every customer.
    ''' </summary>
    Private Sub findOkBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles findOkBut.Click
        custlist.Enabled = True
        toppanel.Enabled = True
        listPanel.Enabled = True
        findPanel.Visible = False
        FindText = UCase(Trim(findTextBox.Text))
        FindLett = UCase(Trim(findLetBox.Text))
        CUSTfindList = 1
        If FindText <> "" And FindLett = "" Then
            CUSTfindList = 2
        End If
        If FindLett <> "" And FindText = "" Then
            CUSTfindList = 3
        End If
        If FindText = "" And FindLett = "" Then
            CUSTfindList = 0
        End If
        subfind = 0
        custForm_VisibleChanged(0, e)
    End Sub
    Private Sub SubFindBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubFindBut.Click
        custlist.Enabled = True
        toppanel.Enabled = True
        listPanel.Enabled = True
        findPanel.Visible = False
        FindText = UCase(Trim(findTextBox.Text))
        FindLett = UCase(Trim(findLetBox.Text))
        CUSTfindList = 1
        If FindText <> "" And FindLett = "" Then
            CUSTfindList = 2
        End If
        If FindLett <> "" And FindText = "" Then
            CUSTfindList = 3
        End If
        If FindText = "" And FindLett = "" Then
            CUSTfindList = 0
        End If
        ' subfind 1 makes finddatasub search within the current temp list instead of all
        ' customers.
        subfind = 1
        custForm_VisibleChanged(0, e)
    End Sub
    ''' <summary>
    ''' Fills custtemparay0 from findaray0 according to CUSTfindList. Each pass resets custtempendi,
    ''' then appends matching records in source order. Records with nonzero deActive0 are dropped
    ''' only while DeactivateCK is ticked.
    ''' </summary>
    Public Sub finddatasub()
        Dim findCount As Integer
        Dim firstfind As Integer = 2
        If subfind = 0 Then
            findCount = custendi
            ReDim findaray0(findCount)
            findaray0 = custaray0
        Else
            findCount = custtempendi
            ReDim findaray0(findCount)
            findaray0 = custtemparay0
            ' For a sub-find, scanning starts at entry 1 when that entry is not record 1.
            If Val(findaray0(1).custnum0) <> 1 Then firstfind = 1
        End If
        ' Mode 0 lists every record with a non-blank name and restores the normal caption and exit
        ' button.
        If CUSTfindList = 0 Then
            custtempendi = 0
            toplabel.Text = "SELECT CUSTOMER "
            exitbut.Text = "E&xit"
            exitbut.BackColor = Color.Transparent
            For I = 1 To findCount
                If Val(findaray0(I).deActive0) = 0 Or DeactivateCK.Checked = False Then
                    If Trim(findaray0(I).name0) <> "" Then
                        custtempendi = custtempendi + 1
                        custtemparay0(custtempendi) = findaray0(I)
                    End If
                End If
            Next
        End If
        If CUSTfindList = 1 Then
            custtempendi = 0
            toplabel.Text = "FIND MODE"
            exitbut.Text = "E&xit Find"
            exitbut.BackColor = Color.Coral
            ' The find modes skip entry 1 when it is record 1, so record 1 never appears in find
            ' results; a sub-find's list starts with it only when it holds it. The
            ' unfiltered list includes it but skips blank names.
            For I = firstfind To findCount
                If Val(findaray0(I).deActive0) = 0 Or DeactivateCK.Checked = False Then
                    ' Keeps records whose upper-cased first name character appears in FindLett;
                    ' "ABC" keeps names starting with A, B or C. A blank name gives "", which
                    ' InStr reports as found, so blank names pass this test.
                    If InStr(FindLett, UCase(Mid(findaray0(I).name0, 1, 1)), CompareMethod.Binary) > 0 Then
                        ' FindText is already upper case, so this substring test ignores case.
                        If InStr(UCase(GetDataStringf(I)), FindText, CompareMethod.Binary) > 0 Then
                            custtempendi = custtempendi + 1
                            custtemparay0(custtempendi) = findaray0(I)
                        End If
                    End If
                End If
            Next
        End If
        If CUSTfindList = 2 Then
            custtempendi = 0
            toplabel.Text = "FIND MODE"
            exitbut.Text = "E&xit Find"
            exitbut.BackColor = Color.OrangeRed
            For I = firstfind To findCount
                If Val(findaray0(I).deActive0) = 0 Or DeactivateCK.Checked = False Then
                    ' Only the text-only mode skips blank names.
                    If Trim(findaray0(I).name0) <> "" Then
                        If InStr(UCase(GetDataStringf(I)), FindText, CompareMethod.Binary) > 0 Then
                            custtempendi = custtempendi + 1
                            custtemparay0(custtempendi) = findaray0(I)
                        End If
                    End If
                End If
            Next
        End If
        If CUSTfindList = 3 Then
            custtempendi = 0
            toplabel.Text = "FIND MODE"
            exitbut.Text = "E&xit Find"
            exitbut.BackColor = Color.Coral
            For I = firstfind To findCount
                If Val(findaray0(I).deActive0) = 0 Or DeactivateCK.Checked = False Then
                    If InStr(FindLett, UCase(Mid(findaray0(I).name0, 1, 1)), CompareMethod.Binary) > 0 Then
                        custtempendi = custtempendi + 1
                        custtemparay0(custtempendi) = findaray0(I)
                    End If
                End If
            Next
        End If

    End Sub
    ''' <summary>
    ''' Builds the text one record is searched by: a leading space, then each ticked field followed
    ''' by a space. Address, city and postcode include the matching D-prefixed fields. When otherCk
    ''' or noteCk is ticked, records are loaded per customer, so each search does extra reads for
    ''' every record scanned.
    ''' </summary>
    Public Function GetDataStringf(ByVal I As Integer) As String
        Dim R As Integer
        GetDataStringf = " "
        If FirstCk.Checked = True Then GetDataStringf = GetDataStringf & Trim(findaray0(I).first0) & " "
        If NameCk.Checked = True Then GetDataStringf = GetDataStringf & Trim(findaray0(I).name0) & " "
        If AddCk.Checked = True Then GetDataStringf = GetDataStringf & Trim(findaray0(I).add0) & " "
        If AddCk.Checked = True Then GetDataStringf = GetDataStringf & Trim(findaray0(I).Dadd0) & " "
        If cityCk.Checked = True Then GetDataStringf = GetDataStringf & Trim(findaray0(I).city0) & " "
        If cityCk.Checked = True Then GetDataStringf = GetDataStringf & Trim(findaray0(I).Dcity0) & " "
        If PostCk.Checked = True Then GetDataStringf = GetDataStringf & Trim(findaray0(I).post0) & " "
        If PostCk.Checked = True Then GetDataStringf = GetDataStringf & Trim(findaray0(I).Dpost0) & " "
        If PhCk.Checked = True Then GetDataStringf = GetDataStringf & Trim(findaray0(I).ph0) & " " & Trim(findaray0(I).fax0) & " "
        If ContactCk.Checked = True Then GetDataStringf = GetDataStringf & Trim(findaray0(I).contact0) & " "
        ' spare10 is joined to spare20 untrimmed and without a separator.
        If SpareCk.Checked = True Then GetDataStringf = GetDataStringf & findaray0(I).spare10 & RTrim(findaray0(I).spare20) & " "
        If CodeCk.Checked = True Then GetDataStringf = GetDataStringf & Trim(findaray0(I).code0) & " "
        If MobCk.Checked = True Then GetDataStringf = GetDataStringf & Trim(findaray0(I).MOB0) & " "
        If EmailCk.Checked = True Then GetDataStringf = GetDataStringf & Trim(findaray0(I).email0) & " "
        If otherCk.Checked = True Then
            ' Sizes five contact lines, 0 to 4, before loadone fills them for this customer.
            ReDim contactaray0.cLine0(4)
            loadone("ANamecont.bw1", 0, findaray0(I).custnum0, 13, 750)
            For R = 0 To 4
                ' The phone, contact, mobile and email boxes also select the matching fields of
                ' the extra contact lines.
                If PhCk.Checked = True Then GetDataStringf = GetDataStringf & Trim(contactaray0.cLine0(R).cph0) & " " & Trim(contactaray0.cLine0(R).cfax0) & " "
                If ContactCk.Checked = True Then GetDataStringf = GetDataStringf & Trim(contactaray0.cLine0(R).contactname0) & " "
                If MobCk.Checked = True Then GetDataStringf = GetDataStringf & Trim(contactaray0.cLine0(R).cMOB0) & " "
                If EmailCk.Checked = True Then GetDataStringf = GetDataStringf & Trim(contactaray0.cLine0(R).cemail0) & " "
            Next
        End If
        If noteCk.Checked = True Then
            loadone("ANameNote.bw1", 0, findaray0(I).custnum0, 12, 2000)
            GetDataStringf = GetDataStringf & Trim(Notes0.TextNotes0) & " "
        End If
    End Function

    ''' <summary>
    ''' Return applies the search, Down moves to the letter box, and Up moves to the previous
    ''' control.
    ''' </summary>
    Private Sub findTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles findTextBox.KeyDown
        If (e.KeyData = Keys.Return) Then
            findOkBut_Click(Nothing, Nothing)
            e.SuppressKeyPress = True
        End If
        If (e.KeyData = Keys.Down) Then
            findLetBox.Focus()
            e.SuppressKeyPress = True
        End If
        If (e.KeyData = Keys.Up) Then
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub
    Private Sub findLetBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles findLetBox.KeyDown
        If (e.KeyData = Keys.Return) Then
            findOkBut_Click(Nothing, Nothing)
            e.SuppressKeyPress = True
        End If
        If (e.KeyData = Keys.Down) Then
            ' Down moves to the next control in tab order.
            Me.SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If (e.KeyData = Keys.Up) Then
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

    ''' <summary>
    ''' Escape closes the innermost open layer first: the new panel, then the find panel, otherwise
    ''' it triggers texitbut. F1 opens help.
    ''' </summary>
    Private Sub custForm_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If (e.KeyData = Keys.Escape And newIvPanel.Visible) Then
            ExitNewBut_Click(0, e)
            e.SuppressKeyPress = True
            Exit Sub
        End If
        If (e.KeyData = Keys.Escape) Then
            If findPanel.Visible Then
                FindExitBut_Click(0, e)
                e.SuppressKeyPress = True
            Else
                texitbut_Click(0, e)
                e.SuppressKeyPress = True
            End If
        End If
        If (e.KeyData = Keys.F1) Then
            helpBut_Click(0, e)
            e.SuppressKeyPress = True
            Exit Sub
        End If
    End Sub
End Class
