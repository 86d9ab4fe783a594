' Drives the customer ageing window, a virtual-mode list view over the 1-based agetemp0 array,
' whose row 0 supplies the grand totals printed under the list. Clicking a header label stores its
' tag in asort and rebuilds the rows through ResetAgeList, while the option buttons refresh them
' through custForm_VisibleChanged. Typing jumps to a customer by record number or name prefix.
' With a single focused row, the window collects that customer's unpaid invoices from every book
' letter in agebooks into listForm; it also prints statements or the ageing list through
' printtype. State is shared at module level: custrecnum carries the chosen customer to the
' loaders, and J is both the email-selection flag and the page-to-page printing row cursor.
Imports RareFind.DigitalDocumentCreation
Imports System.IO
Partial Public Class ageForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The list view's item index is 0-based but agetemp0 is filled from 1, so row N of the view
    ''' shows agetemp0(N+1).
    ''' </summary>
    Private Sub agelist_RetrieveVirtualItem(sender As Object, e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles agelist.RetrieveVirtualItem
        e.Item = New ListViewItem(agetemp0(e.ItemIndex + 1).actnam0)
        e.Item.SubItems.Add(agetemp0(e.ItemIndex + 1).daysAge.ToString)
        e.Item.SubItems.Add(Format(agetemp0(e.ItemIndex + 1).currAge, "currency"))
        e.Item.SubItems.Add(Format(agetemp0(e.ItemIndex + 1).dueAge, "currency"))
        e.Item.SubItems.Add(Format(agetemp0(e.ItemIndex + 1).OdueAge, "currency"))
        e.Item.SubItems.Add(Format(agetemp0(e.ItemIndex + 1).totAge, "currency"))
        e.Item.SubItems.Add(Format(agetemp0(e.ItemIndex + 1).credlimit, "0"))
        ' Terms are padded to two digits with a trailing dash before md0 is appended, so terms 7
        ' show as "07-" and terms 30 as "30-", each followed by md0.
        e.Item.SubItems.Add(Format(agetemp0(e.ItemIndex + 1).terms, "00-") & agetemp0(e.ItemIndex + 1).md0)
        e.Item.SubItems.Add(Trim$(agetemp0(e.ItemIndex + 1).phone0))
        e.Item.SubItems.Add(Trim$(agetemp0(e.ItemIndex + 1).mob0))
        ' Only an email0 value that Val reads as exactly 1 shows "E"; anything else, including
        ' blank, shows "-".
        If Val(agetemp0(e.ItemIndex + 1).email0) = 1 Then
            e.Item.SubItems.Add("E")
        Else
            e.Item.SubItems.Add("-")
        End If
        e.Item.SubItems.Add(Val(agetemp0(e.ItemIndex + 1).actrecnum0).ToString)

        ' Text colour goes by the oldest non-zero bucket: any overdue amount wins over a due
        ' amount, and only rows with both at zero turn green.
        If Val(agetemp0(e.ItemIndex + 1).OdueAge) <> 0 Then
            e.Item.ForeColor = Color.Firebrick
        ElseIf agetemp0(e.ItemIndex + 1).dueAge <> 0 Then
            e.Item.ForeColor = RGB(32, 32, 32)
        Else
            e.Item.ForeColor = Color.ForestGreen
        End If


        ' The stripe uses the 1-based row number, so the first row (index 0) gets the lighter
        ' odd-row colour.
        If (e.ItemIndex + 1) Mod 2 = 0 Then
            e.Item.BackColor = RGB(236, 227, 208)
        Else
            e.Item.BackColor = RGB(245, 241, 233)
        End If
        ' The yellow credit warning is applied last so it overrides the stripe; a credit limit of
        ' 0 means no limit and never triggers it, e.g. a total of 600 against a limit of 500
        ' highlights, against 0 does not.
        If agetemp0(e.ItemIndex + 1).totAge >= agetemp0(e.ItemIndex + 1).credlimit And agetemp0(e.ItemIndex + 1).credlimit > 0 Then
            e.Item.BackColor = RGB(255, 255, 128)
        End If

    End Sub
    ''' <summary>
    ''' All header labels are reset to their plain captions first, so only the clicked one ends up
    ''' carrying the "*" sort marker.
    ''' </summary>
    Private Sub agelist_ColumnClick(sender As Object, e As EventArgs) Handles Label1.Click, Label2.Click,
                Label4.Click, Label18.Click, Label19.Click, Label20.Click, Label21.Click, Label22.Click, Label23.Click, Label24.Click, Label25.Click
        Label24.Text = "Name / Company"
        Label23.Text = "Days Old"
        Label20.Text = "Terms"
        Label18.Text = "Current"
        Label21.Text = "Due"
        Label22.Text = "Over Due"
        Label25.Text = "Totals"
        Label19.Text = "Phone"
        Label2.Text = "Mobile"
        Label1.Text = "Eml"
        Label4.Text = " Act."
        ' asort is taken from the clicked label's Tag and stays set even when the list is empty
        ' and the handler beeps and leaves.
        asort = sender.tag
        sender.Text = "*" & Trim(sender.Text)
        If agelist.Items.Count < 1 Then
            Beep()
            Exit Sub
        End If
        ' The focused customer's record number is saved into custrecnum before ResetAgeList
        ' rebuilds the rows; nothing is saved when no row has focus.
        If agelist.FocusedItem IsNot Nothing Then
            agelistindex = agelist.FocusedItem.Index
            agelistnum = agelistindex + 1
            custrecnum = Val(agetemp0(agelistnum).actrecnum0)
        End If
        ResetAgeList()
    End Sub


    ''' <summary>
    ''' Passes 0 as the sender; exitbut_Click does not read its arguments.
    ''' </summary>
    Private Sub texitbut_Click(sender As Object, e As EventArgs) Handles texitbut.Click
        exitbut_Click(0, e)
    End Sub

    ''' <summary>
    ''' Width is chosen from the screen's working area: 1094 when it fits, otherwise 1024, and 1148
    ''' with recentring when the scroll panel is shown and the screen is wider than 1148.
    ''' </summary>
    Private Sub tmaxbut_Click(sender As Object, e As EventArgs) Handles tmaxbut.Click
        Dim wid As Integer
        agelist.Focus()
        If Screen.FromControl(Me).WorkingArea.Size.Width > 1094 Then
            Me.Width = 1094
        Else
            Me.Width = 1024
        End If
        If scrollPanel.Visible = True Then
            If Screen.FromControl(Me).WorkingArea.Size.Width > 1148 Then
                Me.Width = 1148
                CenterToScreen()
            End If
        End If
        wid = Me.Width
        ' Height toggles on repeated clicks: a window under 740 high grows to Hgt - 20 (or stays
        ' 720 when Hgt - 10 is under 730), and a taller one drops back to 720 at top topp; e.g.
        ' with Hgt 900, 720 becomes 880 and the next click returns it to 720.
        If Me.Height < 715 Or Me.Width < 1010 Then
            Me.Top = topp
            Me.Height = 720
            Me.Width = wid
        ElseIf Me.Height < 740 Then
            Me.Top = 5
            If Hgt - 10 < 730 Then
                Me.Height = 720
            Else
                Me.Height = Hgt - 20
            End If
            Me.Width = wid
        Else
            Me.Top = topp
            Me.Height = 720
            Me.Width = wid
        End If
    End Sub

    ''' <summary>
    ''' Returns to invform and only hides this form, so its list and selections survive until the
    ''' next visit.
    ''' </summary>
    Private Sub exitbut_Click(sender As Object, e As EventArgs) Handles ExitAgeBut.Click
        agelist.Select()
        invform.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Incremental search: keysfind accumulates typed characters across key presses and is matched
    ''' against each row in turn.
    ''' </summary>
    Private Sub agelist_KeyPress(sender As Object, e As KeyPressEventArgs) Handles agelist.KeyPress

        ' Enter opens the invoice list for the selected customer; being a control character, it
        ' then also clears the search text below.
        If Asc(e.KeyChar) = 13 Then
            listBut_Click(sender, e)
        End If
        Do
            ' Any non-printable key ends the search and discards the typed text.
            If Asc(e.KeyChar) < 32 Or Asc(e.KeyChar) > 126 Then
                keysfind = ""
                Exit Sub
            End If
            keysfind = keysfind & e.KeyChar
            ' A lone "1" is kept in keysfind without searching, so it only takes effect combined
            ' with the next key.
            If keysfind = "1" Then Exit Sub
            For I = 1 To ageEndi
                ' A match is either the record number equal to the typed text left-padded with zeros
                ' to five characters ("42" gives "00042"), or a case-insensitive prefix of the
                ' name.
                If Microsoft.VisualBasic.Right("00000" & keysfind, 5) = Format(Val(agetemp0(I).actrecnum0), "00000") Then
                    agelistnum = I
                    repeat = 0
                    Exit For
                ElseIf Mid(UCase(agetemp0(I).actnam0), 1, Len(keysfind)) = UCase(keysfind) Then
                    agelistnum = I
                    repeat = 0
                    Exit For
                End If
            Next
            ' On a miss the text is cleared, and the loop runs again with only the last key, so
            ' "ABX" failing retries as "X"; a second miss in the same key press beeps and gives
            ' up.
            If I = ageEndi + 1 Then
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
                Exit Do
            End If
        Loop
        ' Setting KeyChar to Chr(0) stops the list view from also handling the key once a match
        ' has been selected.
        e.KeyChar = Chr(0)
        agelistindex = agelistnum - 1
        ' MultiSelect is off while the found row is focused, selected and scrolled into view, then
        ' switched back on so select-all and email selection can still mark several rows.
        agelist.MultiSelect = False
        agelist.Items(agelistindex).Focused = True
        agelist.Items(agelistindex).Selected = True
        agelist.EnsureVisible(agelistindex)
        agelist.Focus()
        agelist.MultiSelect = True
    End Sub

    ''' <summary>
    ''' The find hint is shown only while the list has focus; Leave hides it again.
    ''' </summary>
    Private Sub agelist_Enter(sender As Object, e As EventArgs) Handles agelist.Enter
        findLabel.Visible = True
        Helpbox.Text = sender.tag
    End Sub

    Private Sub agelist_Leave(sender As Object, e As EventArgs) Handles agelist.Leave
        findLabel.Visible = False
    End Sub


    ''' <summary>
    ''' Selects view rows 0 to ageEndi - 1, relying on the view holding exactly ageEndi items.
    ''' </summary>
    Private Sub SelAllBut_Click(sender As Object, e As EventArgs) Handles SelAllBut.Click
        For I = 1 To ageEndi
            agelist.Items(I - 1).Selected = True
        Next I
        agelist.Select()
    End Sub

    ''' <summary>
    ''' rf is set to 1 by MouseLeave and cleared by entering the other hooked controls, so the
    ''' forced Refresh runs only when the pointer comes back without crossing them, and only when
    ''' windowsXP0 is "1".
    ''' </summary>
    Private Sub agelist_MouseEnter(sender As Object, e As EventArgs) Handles agelist.MouseEnter
        If rf = 1 And Utilfile0.windowsXP0 = "1" Then
            agelist.Refresh()
            rf = 0
        End If
        agelist.Focus()
        Helpbox.Text = sender.tag
    End Sub

    Private Sub Panel2_MouseEnter(sender As Object, e As EventArgs) Handles optAll.MouseEnter, OptDueOverdue.MouseEnter, OptOverdue.MouseEnter, OptCurr.MouseEnter, Optdue.MouseEnter,
                GTotLabel.MouseEnter, ODueTotLabel.MouseEnter, dueTotLabel.MouseEnter, currTotLabel.MouseEnter, CountLabel.MouseEnter, Label29.MouseEnter, Label3.MouseEnter, findLabel.MouseEnter, helpBut.MouseEnter, tmaxbut.MouseEnter, texitbut.MouseEnter, toplabel.MouseEnter, Tminbut.MouseEnter, Panel2.MouseEnter, NoCashCk.MouseEnter

        rf = 0
        Helpbox.Text = sender.tag
    End Sub

    Private Sub agelist_MouseLeave(sender As Object, e As EventArgs) Handles agelist.MouseLeave
        rf = 1
    End Sub

    ''' <summary>
    ''' Every filter option and the NoCashCk box rebuild the list through the same refresh path used
    ''' when the form becomes visible.
    ''' </summary>
    Private Sub optAll_Click(sender As Object, e As EventArgs) Handles optAll.Click, OptDueOverdue.Click, OptOverdue.Click, Optdue.Click, OptCurr.Click, NoCashCk.Click
        custForm_VisibleChanged(sender, e)
    End Sub

    Private Sub selEmailBut_Click(sender As Object, e As EventArgs) Handles selEmailBut.Click
        If MsgBox("Press YES to Select all with Email Address." & vbCr & vbCr & "Press NO to Select all without" &
            " Email Address.", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Select Statements") = MsgBoxResult.Yes Then
            ' J is reused here as the email flag to match; rows whose email0 reads as neither
            ' value are always deselected.
            J = 1
        Else
            J = 0
        End If
        For I = 1 To ageEndi
            If Val(agetemp0(I).email0) = J Then
                agelist.Items(I - 1).Selected = True
            Else
                agelist.Items(I - 1).Selected = False
            End If
        Next I
        agelist.Select()
    End Sub

    ''' <summary>
    ''' Collects the focused customer's unpaid invoices from every book and hands them to listForm,
    ''' hiding this form.
    ''' </summary>
    Private Sub listBut_Click(sender As Object, e As EventArgs) Handles listBut.Click
        Dim Array As String
        Dim I As Integer
        Dim Books As String
        Dim EndList As Integer
        Dim statsname As String
        Dim c As Integer

        agelist.Select()
        ' Exactly one row must be both selected and focused, because the customer is taken from
        ' FocusedItem, not from the selection.
        If agelist.Items.Count = 0 Then
            MsgBox("No Items In List ", MsgBoxStyle.Critical, "Statement list ")
            Exit Sub
        ElseIf agelist.SelectedIndices.Count = 0 Then
            MsgBox("A Customer Was Not Selected", MsgBoxStyle.Critical, "Statement list ")
            Exit Sub
        ElseIf agelist.SelectedIndices.Count > 1 Then
            MsgBox("More then one customer was Highlighted please reselect!", MsgBoxStyle.Critical, "Statement list ")
            Exit Sub
        ElseIf agelist.FocusedItem.Selected = False Then
            MsgBox("The Highlighted Statement does not have focus." & vbCr &
                   "Please Click and re-Highlight Even if it looks ok.", MsgBoxStyle.Critical, "Statement list ")
            Exit Sub
        End If
        Cursor = Cursors.WaitCursor

        agelistindex = agelist.FocusedItem.Index
        agelistnum = agelistindex + 1
        ' custrecnum is the customer filter given to LOADInvListFile for each book.
        custrecnum = Val(agetemp0(agelistnum).actrecnum0)
        listreturn = 1
        I = 0
        c = 0
        Array = ""
        IvArayEndi = 0
        ' ReDim clears the shared invoice list to 50001 slots, and IvArayEndi restarts at 0 so
        ' each book appends after the previous ones.
        ReDim IvAray0(50000)
        toptext = "Invoices For " & Trim(agetemp0(agelistnum).actnam0) & " Not Paid "
        EndList = 1
        Array = Array & "NLH"
        listtot = 0
        listpaid = 0
        listNPaid = 0
        sublisttot = 0
        sublistpaid = 0
        sublistNPaid = 0
        Cursor = Cursors.WaitCursor
        ' Each character of agebooks is a book letter; with "AB", the files NetPath &
        ' "Ainvtop.iv3" and NetPath & "Binvtop.iv3" are read, and a missing file just skips that
        ' book.
        For I = 1 To Len(agebooks)

            Books = Mid(agebooks, I, 1)
            statsname = NetPath & Books & "invtop.iv3"

            Dim file As New System.IO.FileInfo(statsname)
            If file.Exists = True Then
                file = Nothing
                LOADInvListFile(Books, IvArayEndi, "", c, 0, EndList, Array, custrecnum, 0, 0, CInt(Val(CompSetup0.ShowPrintedOnly0)), 1)
                ' Stops reading further books once more than 49997 invoices are held, leaving
                ' headroom below the 50000 array bound.
                If IvArayEndi > 49997 Then
                    MsgBox("More then 50,000 invoices were found try redusing the number of books to search in!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "List Full")
                    Exit For
                End If
            Else
                file = Nothing
            End If

        Next
        If CompSetup0.ShowPrintedOnly0 = "1" Then toptext = toptext & " (Printed only) "

        ' listForm is filled before this form hides, so its caption and count reflect the loaded
        ' IvArayEndi.
        listForm.Show()
        listForm.toplabel.Text = " " & toptext
        listForm.countLabel.Text = IvArayEndi.ToString
        listForm.Listall.Focus()
        Cursor = Cursors.Default
        Me.Hide()


    End Sub

    ''' <summary>
    ''' A right click opens the invoice list; the validation in listBut_Click still rejects multiple
    ''' or unfocused selections.
    ''' </summary>
    Private Sub agelist_MouseClick(sender As Object, e As MouseEventArgs) Handles agelist.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            listBut_Click(" ", e)

        End If
    End Sub

    ''' <summary>
    ''' Double-click opens the invoice list only when fewer than two rows are selected, so
    ''' multi-selections made with the mouse are not disturbed.
    ''' </summary>
    Private Sub agelist_DoubleClick(sender As Object, e As EventArgs) Handles agelist.DoubleClick
        If agelist.SelectedIndices.Count < 2 Then listBut_Click(0, e)
    End Sub

    ''' <summary>
    ''' Reloads the ageing figures: customers first, when H from loadone exceeds custendi, then each
    ''' book's ageing data, then the visible list.
    ''' </summary>
    Public Sub refreshBut_Click(sender As Object, e As EventArgs) Handles refreshBut.Click
        loadone("Anamedata.bw3", H, 0, 0, custln)
        If H > custendi Then
            Cursor = Cursors.WaitCursor
            Loadcust("Anamedata.bw3", custendi, custln)
        End If
        ' age0 is resized to the current customer count and cleared before the books add their
        ' amounts into it.
        ReDim age0(custendi)
        For I = 1 To Len(agebooks)
            LoadAgeStatement(Mid(agebooks, I, 1), "invtop.iv3", H, IvTopLn)
        Next I
        custForm_VisibleChanged(sender, e)
        Cursor = Cursors.Default
    End Sub


    Private Sub Tminbut_Click(sender As Object, e As EventArgs) Handles Tminbut.Click
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
    End Sub

    Private Sub helpBut_Click(sender As Object, e As EventArgs) Handles helpBut.Click
        loadhelp("Ivage.htm")
    End Sub


    Private Sub Label23_MouseEnter(sender As Object, e As EventArgs) Handles Label1.MouseEnter, Label2.MouseEnter,
                 Label4.MouseEnter, Label18.MouseEnter, Label19.MouseEnter, Label20.MouseEnter, Label21.MouseEnter, Label22.MouseEnter, Label23.MouseEnter, Label24.MouseEnter, Label25.MouseEnter
        rf = 0
        Helpbox.Text = "Click To short list by This Column."
    End Sub

    Private Sub ExitAgeBut_MouseEnter(sender As Object, e As EventArgs) Handles ExitAgeBut.MouseEnter, printBut.MouseEnter,
                    selEmailBut.MouseEnter, listBut.MouseEnter, Helpbox.MouseEnter, SelAllBut.MouseEnter, printStatementsBut.MouseEnter, EMailBut.MouseEnter, reSelBut.MouseEnter, refreshBut.MouseEnter
        rf = 0
        Helpbox.Text = sender.tag
    End Sub

    ''' <summary>
    ''' Prints the whole list; selecting several rows only triggers a warning, because the printout
    ''' ignores the selection.
    ''' </summary>
    Private Sub printBut_Click(sender As Object, e As EventArgs) Handles printBut.Click
        agelist.Select()
        If agelist.Items.Count = 0 Then
            MsgBox("No Items In List ", MsgBoxStyle.Critical, "Statement list ")
            Exit Sub
        ElseIf agelist.SelectedIndices.Count > 1 Then
            If MsgBox("You can Only Print the Full List." & vbCr & vbCr &
                      "For sub groups, use options lower Right!", MsgBoxStyle.OkCancel + MsgBoxStyle.Information,
                       "More than one Item was selected") = MsgBoxResult.Cancel Then Exit Sub
        End If

        Cursor = Cursors.WaitCursor
        ' doctype 4 with one copy is the setting handed to printtype for this list.
        doctype = 4
        copys = 1
        printtype()
        Cursor = Cursors.Default
        Me.Activate()
        Me.BringToFront()
    End Sub

    ''' <summary>
    ''' Draws the page banner offset horizontally by w: a shaded box, the caption centred on w +
    ''' 390, the first HEAD0 line, today's long date and the page label.
    ''' </summary>
    Public Sub PrintTopBox(e As Object, captions As String, w As Integer)
        Dim txtwidth As Integer
        Dim Arryline As String

        PDrawWidth = 0.5
        PForeColor = Color.Black
        PFillColor = Color.DarkGray
        PrintRectangle(e, w + 25, 10, 720, 48, 0, 5)
        PFontName = Trim(CompSetup0.PrintFont0)
        PFontUnderline = False
        PForeColor = Color.Black
        PFontItalic = False
        PFontSize = 16
        PFontBold = True
        ' Centring subtracts half the measured width, e.g. a 200-wide caption with w = 0 starts at
        ' 290.
        txtwidth = TextWidth(e, captions)
        PrintText(e, captions, w + 390 - txtwidth / 2, 18, True)
        PFontSize = 8
        PFontBold = False

        Arryline = Trim(HEAD0(1).textdata0)
        PrintText(e, Arryline, w + 35, 42, True)
        Arryline = Format(Now, "Long Date")
        PrintText(e, Arryline, w + 735, 42, False)
        ' Str puts a leading space before a non-negative number, giving "PAGE 2".
        Arryline = "PAGE" & Str(pageNum)
        PrintText(e, Arryline, w + 35, 11, True)

    End Sub

    ''' <summary>
    ''' Prints one page per call, resuming from row J; when rows remain, pageNum is left above 0,
    ''' and it is reset to 0 after the last row.
    ''' </summary>
    Public Sub printagelist(ByVal e As Object)
        Dim ARRYLINE As String
        Dim Topofpage As Integer
        Dim Spx As Integer
        ' J = 0 means a fresh run, so printing starts at the first data row.
        If J = 0 Then J = 1
        Try
            Rub = toplabel.Text
            ' CNT = 6 marks a filtered list, and the heading then says "Selected".
            If CNT = 6 Then Rub = "Selected " & Rub
            PrintTopBox(e, Rub, 0)
            PFontSize = 10
            PFontBold = True
            PFontItalic = True
            Spx = 5
            Topofpage = 70
            ARRYLINE = "Act."
            PrintText(e, ARRYLINE, 5, Topofpage, True)
            ARRYLINE = "Name / Company"
            PrintText(e, ARRYLINE, 60, Topofpage, True)
            ARRYLINE = "Old"
            PrintText(e, ARRYLINE, 220, Topofpage, True)
            ARRYLINE = "Current"
            PrintText(e, ARRYLINE, 260, Topofpage, True)
            ARRYLINE = "Due"
            PrintText(e, ARRYLINE, 350, Topofpage, True)
            ARRYLINE = "OverDue"
            PrintText(e, ARRYLINE, 410, Topofpage, True)
            ARRYLINE = "Total"
            PrintText(e, ARRYLINE, 490, Topofpage, True)
            ARRYLINE = "Terms"
            PrintText(e, ARRYLINE, 540, Topofpage, True)
            ARRYLINE = "Phone"
            PrintText(e, ARRYLINE, 610, Topofpage, True)
            ARRYLINE = "Mobile"
            PrintText(e, ARRYLINE, 700, Topofpage, True)
            Topofpage = Topofpage + 20
            PDrawWidth = 1.5
            PrintLine(e, 0, Topofpage, 765, Topofpage)
            PDrawWidth = 1
            PFontName = "Arial"
            PFontSize = 8
            PFontBold = False
            PFontItalic = False

            Topofpage = Topofpage + 5
            PFontSize = 8
            ' Rows start at y 95 and each adds 13, so the test after each row ends a page after 74
            ' rows (95 + 13 * 74 = 1057).
            While J <= ageEndi
                PrintListLine(e, Topofpage, J)
                J = J + 1
                If Topofpage > 1050 Then
                    pageNum = pageNum + 1
                    Exit While
                End If

            End While
            ' Only a finished list closes with a rule and reports completion by setting pageNum
            ' back to 0.
            If Topofpage <= 1050 Then
                Topofpage = Topofpage + 5
                PDrawWidth = 1
                PrintLine(e, 0, Topofpage, 765, Topofpage)
                PDrawWidth = 1
                pageNum = 0
            End If

            PDrawWidth = 1
            ' Column dividers are drawn after the rows so they span exactly from the header rule
            ' to the last row on this page.
            PrintLine(e, 0, 90, 0, Topofpage)
            PDrawWidth = 0.25
            PrintLine(e, 40, 90, 40, Topofpage)
            PrintLine(e, 215, 90, 215, Topofpage)
            PrintLine(e, 245, 90, 245, Topofpage)
            PrintLine(e, 320, 90, 320, Topofpage)
            PrintLine(e, 395, 90, 395, Topofpage)
            PrintLine(e, 470, 90, 470, Topofpage)
            PrintLine(e, 545, 90, 545, Topofpage)
            PrintLine(e, 580, 90, 580, Topofpage)
            PrintLine(e, 670, 90, 670, Topofpage)
            PDrawWidth = 1
            PrintLine(e, 765, 90, 765, Topofpage)

            ' An unfinished page ends with the continuation note and skips the totals, which
            ' appear only on the last page.
            If pageNum > 0 Then
                PDrawWidth = 0.25
                PrintLine(e, 0, Topofpage, 765, Topofpage)
                Topofpage = Topofpage + 10
                ARRYLINE = "*** MORE ON NEXT PAGE ***"
                PrintText(e, ARRYLINE, 5, Topofpage, True)
                Exit Sub
            End If

            PrintLine(e, 0, Topofpage, 765, Topofpage)

            PDrawWidth = 0.25
            Topofpage = Topofpage + 10
            ' Row 0 of agetemp0 holds the column totals, printed under their columns.
            ARRYLINE = Format(agetemp0(0).currAge, "currency")
            PrintText(e, ARRYLINE, 315, Topofpage, False)
            ARRYLINE = Format(agetemp0(0).dueAge, "currency")
            PrintText(e, ARRYLINE, 395, Topofpage, False)
            ARRYLINE = Format(agetemp0(0).OdueAge, "currency")
            PrintText(e, ARRYLINE, 470, Topofpage, False)
            ARRYLINE = Format(agetemp0(0).totAge, "currency")
            PrintText(e, ARRYLINE, 550, Topofpage, False)
            PFontBold = False
        Catch ex As Exception
            ' Any print error reports the row reached and resets pageNum to 0.
            MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description, MsgBoxStyle.OkOnly)
            pageNum = 0
        End Try
    End Sub


    ''' <summary>
    ''' Prints one customer row at height T, and T is advanced by 13 through ByRef so the caller's
    ''' page cursor moves.
    ''' </summary>
    Private Sub PrintListLine(ByVal e As Object, ByRef T As Integer, ByVal AC As Integer)
        Dim Arryline As String

        Arryline = agetemp0(AC).actrecnum0.ToString
        ' Values printed with False sit just left of a column divider, e.g. the record number at
        ' 40 against the divider at 40.
        PrintText(e, Arryline, 40, T, False)
        TextLongprint(e, Trim(agetemp0(AC).actnam0), 175, 43, T, 1, 0, 0)
        Arryline = agetemp0(AC).daysAge.ToString
        PrintText(e, Arryline, 245, T, False)
        Arryline = Format(agetemp0(AC).currAge, "currency")
        PrintText(e, Arryline, 315, T, False)
        Arryline = Format(agetemp0(AC).dueAge, "currency")
        PrintText(e, Arryline, 395, T, False)
        Arryline = Format(agetemp0(AC).OdueAge, "currency")
        PrintText(e, Arryline, 470, T, False)
        Arryline = Format(agetemp0(AC).totAge, "currency")
        PrintText(e, Arryline, 545, T, False)

        Arryline = Format(agetemp0(AC).terms, "00-") & agetemp0(AC).md0
        PrintText(e, Arryline, 580, T, False)
        PrintText(e, agetemp0(AC).phone0, 670, T, False)
        PrintText(e, agetemp0(AC).mob0, 760, T, False)
        T = T + 13

    End Sub

    ''' <summary>
    ''' Prints a statement for each selected customer, rebuilding that customer's invoice list
    ''' before each print.
    ''' </summary>
    Private Sub printStatementsBut_Click(sender As Object, e As EventArgs) Handles printStatementsBut.Click
        Dim I As Integer
        agelist.Select()
        If agelist.Items.Count = 0 Then
            MsgBox("No Items In List ", MsgBoxStyle.Critical, "Statement list ")
            Exit Sub
        ElseIf agelist.SelectedIndices.Count = 0 Then
            MsgBox("A Customer Was Not Selected", MsgBoxStyle.Critical, "Statement list ")
            Exit Sub
        ElseIf agelist.FocusedItem.Selected = False Then
            MsgBox("The Highlighted Statement does not have focus." & vbCr &
                   "Please Click and re-Highlight Even if it looks ok.", MsgBoxStyle.Critical, "Statement list ")
            Exit Sub
        ElseIf agelist.SelectedIndices.Count > 1 Then
            If MsgBox("All Highlighted Customers Statements" &
                    " will now be Printed", MsgBoxStyle.OkCancel +
                      MsgBoxStyle.Information, "More than 1 Statement to Print ") = MsgBoxResult.Cancel Then Exit Sub
        End If

        Cursor = Cursors.WaitCursor

        ' Selected indices are 0-based view rows and map to agetemp0(I + 1).
        For Each I In agelist.SelectedIndices
            custrecnum = Val(agetemp0(I + 1).actrecnum0)
            ' Record numbers of 1 or less are skipped, so those rows never print a statement.
            If custrecnum > 1 Then
                ' The statement layout setting is offset by 10 to form the document type, e.g.
                ' layout "2" gives doctype 12.
                doctype = CInt(Val(CompSetup0.stateLayout0)) + 10
                loadStatmentARAY()
                ' SxTwo0 = 1 prints two copies of each statement.
                If Val(CompSetup0.SxTwo0) = 1 Then
                    copys = 2
                Else
                    copys = 1
                End If
                printtype()
            End If
        Next
        Cursor = Cursors.Default
        Me.Activate()
        Me.BringToFront()
    End Sub

    ''' <summary>
    ''' Rebuilds the shared statement invoice array from every book for the customer just placed in
    ''' custrecnum.
    ''' </summary>
    Private Sub loadStatmentARAY()
        ReDim invStatementAray0(1000)
        stateEndi = 0
        For I = 1 To Len(agebooks)
            LoadInvoicesForStatement(Mid(agebooks, I, 1), "invtop.iv3", H, IvTopLn)
        Next I
        ' The array holds 1001 slots, but more than 999 invoices triggers the warning that not all
        ' will fit on the statement.
        If stateEndi > 999 Then
            MsgBox("There was more then 999 invoices and they will not all fit on statement.", MsgBoxStyle.Critical, "ERROR")
        End If
        I = 0
    End Sub

End Class
