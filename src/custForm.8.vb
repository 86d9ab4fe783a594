' Prints pages of the service-due list, drives the customer list view (type-to-find, delayed
' detail refresh, right-click change) and runs the find panel. Printing keeps its place across
' pages in the shared counter J and marks an unfinished page through pageNum. PrintservListLine
' draws each record and advances the running Y position T. Key and mouse events on the list
' restart Timer1, whose one-shot tick fills the detail boxes and memo for the focused row of
' custtemparay0, a 1-based array behind the 0-based list. The find buttons set FindText, FindLett,
' CUSTfindList and subfind, which finddatasub then uses to rebuild custtemparay0 from either the
' full customer array or the current list.
Partial Public Class custForm
    Inherits System.Windows.Forms.Form

#Region " Node Procedures "

    ''' <summary>
    ''' Prints one page of the service list, starting at row J of CustServAray0 (a J of 0 means row
    ''' 1). Headings sit at Y 70, a rule at 90 and rows from 95. A page stops once T passes 1050,
    ''' leaving pageNum above 0 and J on the next unprinted row; reaching the end resets pageNum to
    ''' 0 and prints the total instead.
    ''' </summary>
    Public Sub printservicelist(ByVal e As Object)
        If J = 0 Then J = 1

        On Error GoTo L4
        listForm.PrintTopBox(e, SerDueForm.toplabel.Text, 0)
        PFontSize = 10
        PFontBold = True
        PFontItalic = True

        ' The heading X positions pair with the column rules drawn after L3 and with the fields
        ' placed by PrintservListLine.
        Dim T As Integer = 70
        Dim Tex As String = "Odue"
        PrintText(e, Tex, 5, T, True)
        Tex = "Term"
        PrintText(e, Tex, 47, T, True)
        Tex = "Account"
        PrintText(e, Tex, 83, T, True)
        Tex = "Name / Contact"
        PrintText(e, Tex, 230, T, True)
        Tex = "Last Service"
        PrintText(e, Tex, 524, T, True)
        Tex = "Last Contact"
        PrintText(e, Tex, 600, T, True)
        Tex = "Phone No."
        PrintText(e, Tex, 690, T, True)
        T = T + 20
        PDrawWidth = 1.5!
        PrintLine(e, 0, T, 765, T)
        PDrawWidth = 1
        PFontName = "Arial"
        PFontSize = 8
        PFontBold = False
        PFontItalic = False
        T = T + 5

        PFontSize = 8
        ' With CNT 6 only rows selected in SerDueForm.servList are printed, and list item J-1
        ' corresponds to array row J. J is stepped inside the page-break branch because the GoTo
        ' skips the increment at the loop end.
        If CNT = 6 Then
            While J <= custservendi
                If SerDueForm.servList.Items(J - 1).Selected Then
                    PrintservListLine(e, T, J)
                    If T > 1050 Then
                        J = J + 1
                        pageNum += 1
                        GoTo L3
                    End If
                End If
                J = J + 1
            End While
            GoTo L2
        End If
        ' All rows are printed here, and J is advanced before the page test so the next page
        ' resumes at the following row.
        While J <= custservendi
            PrintservListLine(e, T, J)
            J = J + 1
            ' Example: when P is 0, PrintservListLine's own steps add 30 to T per row, so from 95
            ' the 32nd row takes T to 1055 and ends the page.
            If T > 1050 Then
                pageNum += 1
                GoTo L3
            End If
        End While
' L2 is reached only when the list is exhausted. L3 is also the page-break target, where pageNum
' stays above 0.
L2:     pageNum = 0
' Vertical column rules run from the heading rule at Y 90 down to the last row's T, then the
' bottom border closes the table.
L3:     PDrawWidth = 1
        PrintLine(e, 0, 90, 0, T)
        PDrawWidth = 0.25!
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
        PDrawWidth = 0.25! ' reset the print parameters
        ' A pageNum above 0 marks an interrupted page. Otherwise the list is complete and the
        ' total is printed: the selected rows for CNT 6, else all custservendi rows.
        If pageNum > 0 Then
            T = T + 10
            Tex = "*** MORE ON NEXT PAGE ***"
            PrintText(e, Tex, 5, T, True)
        Else
            T = T + 10
            PFontBold = True
            If CNT = 6 Then
                Tex = "Total Listed =" & Str(SerDueForm.servList.SelectedIndices.Count)
                PrintText(e, Tex, 300, T, False)
            Else
                Tex = "Total Listed =" & Str(custservendi)
                PrintText(e, Tex, 300, T, False)
            End If
            PFontBold = False
            custlist.Focus()
        End If
        Exit Sub
' Any error reports the row J being printed and leaves pageNum at 0, as on a finished list.
L4:     MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0
    End Sub

    ''' <summary>
    ''' Prints record AC of CustServAray0 at height T and advances T by reference. Its own steps add
    ''' 13 for one line, or 30 when P is 0, which adds a second line with address and mobile, a gap
    ''' and a separator rule.
    ''' </summary>
    Private Sub PrintservListLine(ByVal e As Object, ByRef T As Integer, ByVal AC As Integer)
        Dim Tex As String
        Tex = Format(Val(CustServAray0(AC).spare0), "0")
        PrintText(e, Tex, 48, T, False)
        Tex = Trim(CustServAray0(AC).serday0)
        PrintText(e, Tex, 78, T, False)
        ' Customer numbers with LINK0 above 1 get a leading #. Val drops leading zeros, so a
        ' stored 00042 prints as 42.
        If Val(CustServAray0(AC).LINK0) > 1 Then
            Tex = "#" & Val(CustServAray0(AC).custnum0).ToString
            PrintText(e, Tex, 128, T, False)
        Else
            Tex = Val(CustServAray0(AC).custnum0).ToString
            PrintText(e, Tex, 128, T, False)
        End If 'string concatenation
        ' RTrim of three spaces plus a field gives a three-space separator only when the field has
        ' text, so a blank first0 or contact0 adds nothing. A is not local and is overwritten
        ' here.
        A = RTrim("   " & CustServAray0(AC).first0)
        A = A & RTrim("   " & CustServAray0(AC).contact0)
        ' When P is non-zero the address is folded into the single name line; when P is 0 it goes
        ' on a second line below.
        If P <> 0 Then
            A = A & "  " & Trim(CustServAray0(AC).add0) & "  " & Trim(CustServAray0(AC).city0) + " " + Trim(CustServAray0(AC).post0)
        End If
        TextLongprint(e, Trim(CustServAray0(AC).name0) & A, 410, 135, T, 1, 10, 0)
        Tex = Trim(CustServAray0(AC).lastdate0)
        PrintText(e, Tex, 598, T, False)
        Tex = Trim(CustServAray0(AC).credact0)
        PrintText(e, Tex, 673, T, False)
        Tex = Trim(CustServAray0(AC).ph0)
        PrintText(e, Tex, 678, T, True)
        T = T + 13
        If P = 0 Then
            A = Trim(CustServAray0(AC).add0) & "  " & Trim(CustServAray0(AC).city0) + " " + Trim(CustServAray0(AC).post0)
            TextLongprint(e, Trim(A), 410, 135, T, 1, 10, 0)
            Tex = Trim(CustServAray0(AC).MOB0)
            PrintText(e, Tex, 678, T, True)
            T = T + 15 ' rem space between items
            PDrawWidth = 0.25!
            PrintLine(e, 0, T, 765, T) 'DRAW LINE FOR BETWEEN ITEMS
            T = T + 2
        End If
    End Sub
#End Region

    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' One-shot refresh: the tick disables Timer1 at once, and the list's KeyUp and MouseDown
    ''' handlers re-enable it, so the details follow the focused row after a key is released or a
    ''' mouse button pressed.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        On Error GoTo L0

        Timer1.Enabled = False
        ' The getting-started hint shows only while Helptag is 0 and custendi is below 2; setting
        ' Helptag to 1 suppresses it afterwards.
        If custendi < 2 And Helptag = 0 Then
            Helptag = 1
            MsgBox("To Start Add a new Customer" & Chr(13) & "Use the [Add Customer] Button along the bottom to add customers" & Chr(13) & "to the list, when done then select a customer by double clicking" & Chr(13) & "on them to make an Invoice for them.", MsgBoxStyle.Exclamation, "Getting Started Help")
        End If
        If custtempendi > 0 Then ' if the array has anything in it
            ' custtemparay0 is 1-based, so list item n maps to entry n+1.
            custlistindex = custlist.FocusedItem.Index
            mobbox.Text = Trim(custtemparay0(custlistindex + 1).MOB0)
            sparebox.Text = custtemparay0(custlistindex + 1).spare10 + RTrim(custtemparay0(custlistindex + 1).spare20)
            codebox.Text = Trim(custtemparay0(custlistindex + 1).code0)
            FaxBox.Text = Trim(custtemparay0(custlistindex + 1).fax0)
            PhBox.Text = Trim(custtemparay0(custlistindex + 1).ph0)
            ' The memo is reloaded from ANameMemo.bw1 only when the focused customer number
            ' differs from lastselected, so repeated ticks on the same customer do not re-read it.
            If Val(custtemparay0(custlistindex + 1).custnum0) <> lastselected Then
                loadone("ANameMemo.bw1", 0, Val(custtemparay0(custlistindex + 1).custnum0), 11, 256)
                lastselected = Val(custtemparay0(custlistindex + 1).custnum0)
                MemoLabel.Text = "Memo: " & Trim(memo0.TextMemo0)
            End If
            ' An @ counts only after at least one character, so an address starting with @ leaves
            ' the button uncoloured.
            If InStr(custtemparay0(custlistindex + 1).email0, "@") > 1 Then
                Emailbut.BackColor = Color.LawnGreen
            Else
                Emailbut.BackColor = Color.Transparent
            End If
            If Val(custtemparay0(custlistindex + 1).doc0) <> 0 Then
                DocBut.BackColor = Color.DeepSkyBlue
            Else
                DocBut.BackColor = Color.Transparent
            End If
        End If
        If starttag = 0 Then ' try and set focus to AR form which is only way I can get main menu focus to work
            starttag = 1
            custInputForm.Activate()
        End If
        Exit Sub
' Resume Next continues after the failing statement, so the remaining steps still run.
L0:     Beep()
        MsgBox("error in timer tick")
        Resume Next
    End Sub

    ''' <summary>
    ''' rf is set to 1 by MouseLeave and cleared by entering toplabel or totalPanel. The list is
    ''' therefore refreshed on re-entry only after leaving by another route, and only when
    ''' windowsXP0 is 1.
    ''' </summary>
    Private Sub custlist_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles custlist.MouseEnter, custlist.Enter
        If rf = 1 And Utilfile0.windowsXP0 = "1" Then
            custlist.Refresh()
            rf = 0
        End If
        If listPanel.Enabled Then
            custlist.Focus()
        End If
        helpbox.Text = sender.tag
    End Sub

    Private Sub custlist_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles custlist.KeyDown
        If e.KeyData = Keys.Enter Then 'change cust
            If listPanel.Enabled Then
                Selectbut_Click(" ", e)
            End If
        End If
        ' Arrow keys clear keysfind so the next typed character starts a new search. Any other key
        ' stops Timer1 until KeyUp restarts it.
        If e.KeyData = Keys.Up Then
            keysfind = ""
        ElseIf e.KeyData = Keys.Down Then
            keysfind = ""
        Else
            Timer1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Type-to-find: each printable character extends keysfind, which is matched against customer
    ''' numbers and name prefixes in custtemparay0, and the first hit is focused and selected. A
    ''' miss clears keysfind and retries once with just the new character; a second miss beeps and
    ''' gives up.
    ''' </summary>
    Private Sub custlist_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles custlist.KeyPress
        'find test type in option
        While True
            ' Control characters and anything above ~ cancel the search.
            If Asc(e.KeyChar) < 32 Or Asc(e.KeyChar) > 126 Then
                keysfind = "" : Exit Sub
            End If
            ' A digit that starts a new search while another column is sorted moves the * marker
            ' to column 0 and calls resetlistall, keeping the focused customer's number in
            ' custrecnum.
            If csort > 0 And Asc(e.KeyChar) < 58 And Asc(e.KeyChar) > 47 And keysfind = "" Then
                custlist.Columns(csort).Text = Mid(custlist.Columns(csort).Text, 2, Len(custlist.Columns(csort).Text) - 1)
                csort = 0
                custlist.Columns(csort).Text = "*" & custlist.Columns(csort).Text
                If custlist.Items.Count < 1 Then
                    Beep() : Exit Sub
                End If
                If custlist.FocusedItem Is Nothing Then custlistindex = 0 Else custlistindex = custlist.FocusedItem.Index
                custlistnum = custlistindex + 1
                custrecnum = Val(custtemparay0(custlistnum).custnum0)
                If custrecnum = 0 Then
                    custrecnum = 1
                End If
                resetlistall()
            End If
            ' Characters above code 58, which include letters, switch to column 1. This also runs
            ' when column 1 is already current, removing and re-adding its *.
            If csort > 1 Or Asc(e.KeyChar) > 58 Then
                custlist.Columns(csort).Text = Mid(custlist.Columns(csort).Text, 2, Len(custlist.Columns(csort).Text) - 1)
                csort = 1
                custlist.Columns(csort).Text = "*" & custlist.Columns(csort).Text
                If custlist.Items.Count < 1 Then
                    Beep() : Exit Sub
                End If
                If custlist.FocusedItem Is Nothing Then custlistindex = 0 Else custlistindex = custlist.FocusedItem.Index
                custlistnum = custlistindex + 1
                custrecnum = Val(custtemparay0(custlistnum).custnum0)
                If custrecnum = 0 Then
                    custrecnum = 1
                End If
                resetlistall()
            End If
            ' Example: keysfind 42 becomes 00042 for the number test, and a name such as 42ND
            ' STREET also matches by prefix. The first entry passing either test wins.
            keysfind = keysfind & e.KeyChar
            For I = 1 To custtempendi
                If Strings.Right("00000" + keysfind, 5) = custtemparay0(I).custnum0 Then
                    custlistnum = I
                    repeat = 0
                    Exit For
                End If
                If Mid(UCase(custtemparay0(I).name0), 1, Len(keysfind)) = UCase(keysfind) Then
                    custlistnum = I
                    repeat = 0
                    Exit For
                End If
            Next
            If I = custtempendi + 1 Then
                ' repeat is 1 only during the retry pass within one keypress, and every path out
                ' of this handler leaves it at 0.
                If repeat = 1 Then
                    keysfind = ""
                    Beep()
                    repeat = 0
                    Exit Sub
                Else
                    Beep()
                    keysfind = ""
                    repeat = 1
                End If
            Else
                Exit While
            End If
        End While
        e.KeyChar = ""
        custlistindex = custlistnum - 1
        custlist.MultiSelect = False ' not nice deselect other items on list
        custlist.Items(custlistindex).Focused = True
        custlist.Items(custlistindex).Selected = True
        custlist.EnsureVisible(custlistindex)
        custlist.Focus()
        custlist.MultiSelect = True
    End Sub

    ''' <summary>
    ''' Records the focused customer's number in custrecnum, shows the search text and restarts
    ''' Timer1. On Error Resume Next covers the case where no item is focused.
    ''' </summary>
    Private Sub custlist_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles custlist.KeyUp
        On Error Resume Next
        Dim Index As Int32
        Index = custlist.FocusedItem.Index
        custrecnum = Val(custtemparay0(Index + 1).custnum0)
        findLabel.Text = UCase(keysfind)
        Timer1.Enabled = True
    End Sub

    Private Sub custlist_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles custlist.MouseDown
        Timer1.Enabled = True ' and reset the timer 1
    End Sub

    Private Sub totalPanel_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toplabel.MouseEnter, totalPanel.MouseEnter
        rf = 0
    End Sub

    Private Sub custlist_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles custlist.MouseLeave
        rf = 1
    End Sub

    Private Sub custlist_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles custlist.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then 'change cust
            If listPanel.Enabled Then
                changebut_Click(" ", e)
            End If
        End If
    End Sub

    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click 'open help file 
        loadhelp("ivcust.htm")
    End Sub

    ''' <summary>
    ''' Stores each find-field checkbox as 1 or 0 in CompSetup0, then writes the settings to a file
    ''' named per computer.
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
    ''' Opens the find panel for a search of the whole customer array (subfind 0) and disables the
    ''' other panels until FindExitBut, findOkBut or SubFindBut closes it. The &amp; before 7 and 8
    ''' makes those digits the checkboxes' access keys.
    ''' </summary>
    Private Sub findBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles findBut.Click
        subfind = 0
        toppanel.Enabled = False : listPanel.Enabled = False : findPanel.Visible = True
        SpareCk.Text = "&7 " & Trim(AllSetup0.InvSpareName0)
        CodeCk.Text = "&8 " & Trim(AllSetup0.InvCodeName0)
        findTextBox.SelectAll() : findTextBox.Select()
    End Sub

    Private Sub FindExitBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindExitBut.Click
        custlist.Enabled = True
        toppanel.Enabled = True : listPanel.Enabled = True : findPanel.Visible = False
    End Sub

    ''' <summary>
    ''' CUSTfindList encodes which inputs were given: 0 none, 1 both text and letters, 2 text only,
    ''' 3 letters only. For example, text SMITH with no letters gives 2. With subfind 0, finddatasub
    ''' searches the full customer array.
    ''' </summary>
    Private Sub findOkBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles findOkBut.Click
        custlist.Enabled = True
        toppanel.Enabled = True : listPanel.Enabled = True : findPanel.Visible = False
        FindText = UCase(Trim(findTextBox.Text))
        FindLett = UCase(Trim(findLetBox.Text))
        CUSTfindList = 1 'both
        If FindText <> "" And FindLett = "" Then
            CUSTfindList = 2 'text
        End If
        If FindLett <> "" And FindText = "" Then
            CUSTfindList = 3 'letters
        End If
        If FindText = "" And FindLett = "" Then
            CUSTfindList = 0 'none
        End If
        subfind = 0
        Call custForm_VisibleChanged(0, e)
    End Sub


    ''' <summary>
    ''' Same as findOkBut, but subfind 1 makes finddatasub search only the entries already in
    ''' custtemparay0, narrowing the current result.
    ''' </summary>
    Private Sub SubFindBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubFindBut.Click
        custlist.Enabled = True
        toppanel.Enabled = True : listPanel.Enabled = True : findPanel.Visible = False
        FindText = UCase(Trim(findTextBox.Text))
        FindLett = UCase(Trim(findLetBox.Text))
        CUSTfindList = 1 'both
        If FindText <> "" And FindLett = "" Then
            CUSTfindList = 2 'text
        End If
        If FindLett <> "" And FindText = "" Then
            CUSTfindList = 3 'letters
        End If
        If FindText = "" And FindLett = "" Then
            CUSTfindList = 0 'none
        End If
        subfind = 1
        Call custForm_VisibleChanged(0, e)
    End Sub


#Region " Find Procedures"


    ''' <summary>
    ''' Rebuilds custtemparay0 and custtempendi from the source array according to CUSTfindList,
    ''' skipping deactivated customers while DeactivateCK is checked. It also sets the title and
    ''' exit button to show normal or find mode.
    ''' </summary>
    Sub finddatasub()
        Dim Endixa As Int32
        ' Find modes skip entry 1 when it is record 1, the cash account, so that it never appears in
        ' find results. A sub-find's current list starts with it only when it holds it.
        Dim firstfind As Integer = 2
        If subfind = 0 Then
            Endixa = custendi
            ReDim findaray0(Endixa)
            findaray0 = custaray0
        Else
            Endixa = custtempendi
            ReDim findaray0(Endixa)
            findaray0 = custtemparay0
            If Val(findaray0(1).custnum0) <> 1 Then firstfind = 1
        End If
        ' Mode 0 lists every named customer from entry 1, ignoring firstfind.
        If CUSTfindList = 0 Then
            custtempendi = 0
            toplabel.Text = "SELECT CUSTOMER "
            exitbut.Text = "E&xit"
            exitbut.BackColor = Color.Transparent
            For I = 1 To Endixa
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
            For I = firstfind To Endixa
                If Val(findaray0(I).deActive0) = 0 Or DeactivateCK.Checked = False Then
                    ' FindLett is a set of letters; for example, AB keeps names starting with A or
                    ' B. A blank name gives an empty first letter, and InStr finds an empty string
                    ' in any non-empty FindLett, so blank names pass this test.
                    If InStr(FindLett, UCase(Mid(findaray0(I).name0, 1, 1))) > 0 Then
                        If InStr(UCase(GetDataStringf(I)), FindText) > 0 Then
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
            ' OrangeRed marks text-only find; the other find modes use Coral.
            exitbut.BackColor = Color.OrangeRed
            For I = firstfind To Endixa
                If Val(findaray0(I).deActive0) = 0 Or DeactivateCK.Checked = False Then
                    ' Only modes 0 and 2 drop entries with a blank name.
                    If Trim(findaray0(I).name0) <> "" Then 'added cos wrong data sorting out needed 4.92
                        If InStr(UCase(GetDataStringf(I)), FindText) > 0 Then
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
            For I = firstfind To Endixa
                If Val(findaray0(I).deActive0) = 0 Or DeactivateCK.Checked = False Then
                    If InStr(FindLett, UCase(Mid(findaray0(I).name0, 1, 1))) > 0 Then
                        custtempendi = custtempendi + 1
                        custtemparay0(custtempendi) = findaray0(I)
                    End If
                End If
            Next
        End If
    End Sub

#End Region

End Class
