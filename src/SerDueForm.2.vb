''' <summary>
''' Lists customers whose service is due or nearly due, built from the in-memory customer array and
''' filtered by term, by find text and by which stored date counts as the start. finddatasub fills
''' CustServAray0 from custaray0 and puts each entry's overdue days in spare0.
''' servList_RetrieveVirtualItem then draws rows from that array on demand, so each handler that
''' changes the filter calls finddatasub before resetlistall. Action buttons turn the focused row
''' into a customer number through CustServAray0, then load, update or hand that record to other
''' forms. Window size and the scroll panel come from shared setup records, and the date-basis
''' choice is saved back to the setup file whenever it changes.
''' </summary>
Public Class SerDueForm

    Dim z As New System.Drawing.Color
    ''' <summary>
    ''' Set to 1 after one failed type-ahead search, so a second miss in a row gives up instead of
    ''' retrying.
    ''' </summary>
    Dim repeat As Integer
    ''' <summary>
    ''' Becomes 1 when the mouse leaves servList and 0 over the top panels; servList_MouseEnter uses
    ''' it to repaint the list once.
    ''' </summary>
    Dim rf As Integer
    ''' <summary>
    ''' Term filter as typed; empty, "0" or non-numeric text has Val 0 and lists all terms.
    ''' </summary>
    Dim termsSet As String
    ''' <summary>
    ''' Index of the servList column whose header currently carries the leading "*" marker.
    ''' </summary>
    Dim ssort As Integer
    ''' <summary>
    ''' Working-area height of the screen holding the form, read on load and reused by the max
    ''' button.
    ''' </summary>
    Dim Hgt As Integer
    Dim topp As Integer
    ''' <summary>
    ''' Default window width and height, used for centering and for the normal-size state.
    ''' </summary>
    Dim wt As Integer = 1024
    Dim Ht As Integer = 730

    Public Sub New()
        InitializeComponent()
        ' These two handlers are wired at run time, so they have no Handles clause.
        AddHandler copyBut.Click, AddressOf copyBut_Click
        AddHandler servList.KeyUp, AddressOf servList_KeyUp
    End Sub

    Private Sub SerDueForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The caption is rebuilt on each load from the current directory and bizName.
        Me.Text = CurDir() & "\" & " Invoices - " & bizName

        If CompSetup0.ServContDate0 = "1" Then
            lastServOpt.Checked = True
        Else
            lastContactOpt.Checked = True
        End If

        ssort = 0
        Hgt = Screen.FromControl(Me).WorkingArea.Size.Height

        ' Centers the default 730-high window vertically: a 1040 working area gives topp = 155. On
        ' screens under 780 high, centering would leave almost no margin, so the top is fixed at
        ' 5.
        topp = (Hgt - Ht) / 2
        If Hgt < 780 Then topp = 5

        ' MaxList0 takes priority over Maxheight0; with neither set, the form opens at the default
        ' size.
        If pinSetup0.MaxList0 = "1" Then
            Me.WindowState = FormWindowState.Maximized
        ElseIf pinSetup0.Maxheight0 = "1" Then
            Me.Top = 5
            Me.Height = Hgt - 20
            Me.Width = wt
        Else
            Me.Top = topp
            Me.Height = Ht
            Me.Width = wt
        End If

        If pinSetup0.scrollbut0 = "1" Then
            scrollPanel.Visible = True
            openSBarBut.Visible = False
        End If
    End Sub

    Private Sub serdueForm_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged

        ' Runs on every show, because ExitBut only hides the form, so the customer data and the
        ' list are reloaded each time.
        If Not Me.Visible Then Exit Sub
        Cursor = Cursors.WaitCursor
        ' Reloads the customer file only when H is greater than custendi.
        Call loadone("Anamedata.bw3", H, 0, 0, custln)
        If H > custendi Then Call Loadcust("Anamedata.bw3", custendi, custln)
        butPanel.Enabled = False

        ' Columns 12 and 11 hold the code and the spare10/spare20 text (see RetrieveVirtualItem),
        ' so their headers take the user-defined names when those are set.
        If Trim(AllSetup0.InvCodeName0) <> "" Then
            servList.Columns(12).Text = Trim(AllSetup0.InvCodeName0)
        End If
        If Trim(AllSetup0.InvSpareName0) <> "" Then
            servList.Columns(11).Text = Trim(AllSetup0.InvSpareName0)
        End If

        CountLabel.Text = Str(custservendi)
        resetlistall()
        butPanel.Enabled = True
        Cursor = Cursors.Default
        servList.Focus()

    End Sub

    Private Sub allBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles allBut.Click

        howToLabel.Visible = False
        servList.Focus()
        termsSet = "0"
        Call finddatasub()
        Call resetlistall()

    End Sub

    Private Sub ByTermBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ByTermBut.Click

        howToLabel.Visible = False
        servList.Focus()

        termsSet = InputBox("Enter the Service Due Term " & Chr(13) & "Eg: 0 , 30 , 60 , 90 , ... " & Chr(13) & "0 = All terms", _
            "List By Service Term", termsSet, -1, -1)
        Call finddatasub()
        Call resetlistall()

    End Sub

    ''' <summary>
    ''' Rebuilds CustServAray0 from custaray0 and sets custservendi to the number of entries kept.
    ''' Entries are stored from index 1 up, because the count is increased before each store. The
    ''' body runs only when CUSTfindList is 0.
    ''' </summary>
    Public Sub finddatasub()


        ' Sized to custendi so every customer can fit even if none is filtered out.
        ReDim CustServAray0(custendi)
        If CUSTfindList = 0 Then
            custservendi = 0
            toplabel.Text = "Services List"
            If Val(termsSet) > 0 Then
                toplabel.Text = Val(termsSet).ToString & " Day " & toplabel.Text
            End If

            Dim lastcont As Double
            Dim lastserv As Double
            Dim datanow As Double
            Dim OverDue As Double
            Dim StringData As String
            Dim Dofind As Integer
            ' The find prompt appears only when FindCk is ticked. A blank answer leaves Dofind at
            ' 0, so all entries are listed.
            If FindCk.Checked Then
                FindText = UCase(InputBox("Input Data to find in Name or Address Fields" & Chr(13) & _
                "Leave Blank To List all", "FIND WITH DATA", ""))
                If Trim(FindText) = "" Then
                    Dofind = 0
                Else
                    Dofind = 1
                End If
                If Dofind = 1 Then toplabel.Text = toplabel.Text & " Found with (" & FindText & ")"
            End If
            ' Skips customers with a blank name or a zero service term. When termsSet is above 0,
            ' it also skips any whose term differs: with termsSet "60", a customer on term 90 is
            ' left out.
            For I = 1 To custendi
                If (Trim(custaray0(I).name0) = "") Then GoTo NextI1
                If (Val(custaray0(I).serday0) = 0) Then GoTo NextI1
                If (Val(custaray0(I).serday0) <> Val(termsSet)) And (Val(termsSet) > 0) Then GoTo NextI1

                ' Scores a dd?mm?yyyy string as year*360 + month*30 + day, so consecutive months
                ' are always 30 units apart. A blank or non-numeric date scores 0.
                lastcont = (Val(Mid(custaray0(I).lastdate0, 7, 4)) * 360) + (Val(Mid(custaray0(I).lastdate0, 4, 2)) * 30) + _
                    Val(Mid(custaray0(I).lastdate0, 1, 2))

                ' Scores below 720360 (including blank dates) are replaced by todaynumber - 720,
                ' so such customers appear long overdue rather than being dropped.
                If lastcont < 720360 Then lastcont = todaynumber - 720

                lastserv = (Val(Mid(custaray0(I).credact0, 7, 4)) * 360) + (Val(Mid(custaray0(I).credact0, 4, 2)) * 30) + _
                    Val(Mid(custaray0(I).credact0, 1, 2))

                If lastserv < 720360 Then lastserv = todaynumber - 720

                ' With lastServOpt checked, the lastdate0 score is the base; otherwise it is the
                ' credact0 score. Example: todaynumber minus base = 100 with serday0 "90" gives
                ' OverDue 10.
                If lastServOpt.Checked Then
                    OverDue = todaynumber - lastcont - CInt(Val(custaray0(I).serday0))
                Else
                    OverDue = todaynumber - lastserv - CInt(Val(custaray0(I).serday0))
                End If
                datanow = OverDue
                ' Keeps entries up to 30 days before due: a gap of 50 with term 90 gives -40 and
                ' is dropped, while -25 is kept.
                If OverDue < -30 Then GoTo NextI1

                ' Matches anywhere in the combined field string, including across field
                ' boundaries, because the fields are only space-separated.
                If Dofind = 1 Then
                    StringData = GetDataStringf(I)
                    If InStr(UCase(StringData), FindText) = 0 Then GoTo NextI1
                End If

                custservendi = custservendi + 1
                CustServAray0(custservendi) = custaray0(I)
                ' The overdue figure travels in spare0 of the list entry, which
                ' RetrieveVirtualItem formats and colors, and ResetBut overwrites.
                CustServAray0(custservendi).spare0 = datanow.ToString

NextI1:
            Next I
        End If
    End Sub
    Public Function GetDataStringf(ByVal I As Integer) As String
        Dim stringv As String = ""
        stringv = stringv & (Trim(custaray0(I).first0)) & " "
        stringv = stringv & (Trim(custaray0(I).name0)) & " "
        stringv = stringv & (Trim(custaray0(I).add0)) & " "
        stringv = stringv & (Trim(custaray0(I).Dadd0)) & " "
        stringv = stringv & (Trim(custaray0(I).city0)) & " "
        stringv = stringv & (Trim(custaray0(I).Dcity0)) & " "
        stringv = stringv & (Trim(custaray0(I).post0)) & " "
        stringv = stringv & (Trim(custaray0(I).Dpost0)) & " "
        stringv = stringv & (Trim(custaray0(I).ph0)) & " "
        stringv = stringv & (Trim(custaray0(I).contact0)) & " "
        stringv = stringv & (Trim(custaray0(I).spare10) & RTrim(custaray0(I).spare20)) & " "
        stringv = stringv & (Trim(custaray0(I).code0)) & " "
        stringv = stringv & (Trim(custaray0(I).MOB0)) & " "

        Return stringv
    End Function

    ''' <summary>
    ''' servList is virtual: each zero-based ItemIndex maps to CustServAray0(ItemIndex + 1), and the
    ''' subitem order must match the column order, with 11 the spare text and 12 the code.
    ''' </summary>
    Private Sub servList_RetrieveVirtualItem(ByVal sender As Object, ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles servList.RetrieveVirtualItem

        e.Item = New ListViewItem(Format(Val(CustServAray0(e.ItemIndex + 1).spare0), "0"))

        ' Overdue under 1 day is drawn dark grey, 1 to 29 firebrick, and 30 or more red. Example:
        ' spare0 "45" gives red.
        If Val(CustServAray0(e.ItemIndex + 1).spare0) < 1 Then
            e.Item.ForeColor = RGB(64, 64, 64)
        ElseIf (Val(CustServAray0(e.ItemIndex + 1).spare0) < 30) Then
            e.Item.ForeColor = Color.Firebrick
        Else
            e.Item.ForeColor = Color.Red
        End If

        ' Even one-based rows are white and odd rows light green.
        If (e.ItemIndex + 1) Mod 2 = 0 Then
            e.Item.BackColor = Color.FromArgb(255, 255, 255)
        Else
            e.Item.BackColor = Color.FromArgb(243, 255, 233)
        End If

        e.Item.SubItems.Add(Trim(CustServAray0(e.ItemIndex + 1).serday0))

        ' Customers with LINK0 above 1 get a "#" before the number and name.
        If Val(CustServAray0(e.ItemIndex + 1).LINK0) > 1 Then

            e.Item.SubItems.Add("#" & Val(CustServAray0(e.ItemIndex + 1).custnum0).ToString)
            e.Item.SubItems.Add("# " & (Trim(CustServAray0(e.ItemIndex + 1).name0)) & "  " & (Trim(CustServAray0(e.ItemIndex + 1).first0)))
        Else
            e.Item.SubItems.Add(Val(CustServAray0(e.ItemIndex + 1).custnum0).ToString)
            e.Item.SubItems.Add("  " & (Trim(CustServAray0(e.ItemIndex + 1).name0)) & "  " & (Trim(CustServAray0(e.ItemIndex + 1).first0)))
        End If

        e.Item.SubItems.Add(Trim(CustServAray0(e.ItemIndex + 1).ph0))
        e.Item.SubItems.Add(Trim(CustServAray0(e.ItemIndex + 1).MOB0))
        e.Item.SubItems.Add(Trim(CustServAray0(e.ItemIndex + 1).lastdate0))
        e.Item.SubItems.Add(Trim(CustServAray0(e.ItemIndex + 1).credact0))
        e.Item.SubItems.Add(Trim(CustServAray0(e.ItemIndex + 1).contact0))
        e.Item.SubItems.Add(Trim(CustServAray0(e.ItemIndex + 1).add0) & " " & Trim(CustServAray0(e.ItemIndex + 1).city0) & " " & Trim(CustServAray0(e.ItemIndex + 1).post0))
        e.Item.SubItems.Add(Trim(CustServAray0(e.ItemIndex + 1).post0) & " ")
        e.Item.SubItems.Add(Trim(CustServAray0(e.ItemIndex + 1).spare10) & RTrim(CustServAray0(e.ItemIndex + 1).spare20) & " ")
        e.Item.SubItems.Add(Trim(CustServAray0(e.ItemIndex + 1).code0) & " ")
        ' The last column shows the one-based position in CustServAray0, the same number the other
        ' handlers use as servListnum.
        e.Item.SubItems.Add((e.ItemIndex + 1).ToString & " ")

    End Sub

    Private Sub servList_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles servList.ColumnClick

        If servList.Items.Count = 0 Then Exit Sub
        ' Drops the first character of the old sort column's header, which must be the "*" marker,
        ' then marks the clicked column.
        servList.Columns(ssort).Text = Mid(servList.Columns(ssort).Text, 2, Len(servList.Columns(ssort).Text) - 1)
        ssort = e.Column
        servList.Columns(ssort).Text = "*" & servList.Columns(ssort).Text

        If servList.Items.Count < 1 Then
            Beep()
            Exit Sub
        End If

        ' Records the focused customer, or the first row if nothing has focus, in servListnum and
        ' custrecnum before calling resetlistall.
        servListindex = If(servList.FocusedItem Is Nothing, 0, servList.FocusedItem.Index)
        servListnum = servListindex + 1
        custrecnum = Val(CustServAray0(servListnum).custnum0)
        If custrecnum = 0 Then custrecnum = 1

        resetlistall()
    End Sub

    Private Sub servList_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles servList.MouseEnter, servList.Enter
        ' Repaints at most once per exit from the list, and only when windowsXP0 is "1".
        If rf = 1 And Utilfile0.windowsXP0 = "1" Then
            servList.Refresh()
            rf = 0
        End If
        servList.Focus()
        ' Helpbox shows the Tag text of whichever control the pointer enters.
        Helpbox.Text = sender.tag
    End Sub

    Private Sub servList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles servList.KeyDown
        If e.KeyData = Keys.Enter Then Exit Sub
    End Sub
    ''' <summary>
    ''' Type-ahead search: printable keys build keysfind, and the first entry whose custnum0 equals
    ''' keysfind padded to 5 digits ("42" becomes "00042") or whose name starts with it (ignoring
    ''' case) is selected.
    ''' </summary>
    Private Sub servList_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles servList.KeyPress

250:
        ' Control and non-ASCII keys clear the buffer. The retry after a first miss re-enters here
        ' with the buffer emptied, so the failing key starts a new search.
        If Asc(e.KeyChar) < 32 Or Asc(e.KeyChar) > 126 Then
            keysfind = ""
            Exit Sub
        End If
        keysfind = keysfind & e.KeyChar
        ' A lone "1" is only buffered, with no search run.
        If keysfind = "1" Then
            Exit Sub
        Else

            For I = 1 To custservendi


                If Right("00000" & keysfind, 5) = CustServAray0(I).custnum0 Then
                    servListnum = I
                    repeat = 0
                    Exit For
                Else
                    If Mid(UCase(CustServAray0(I).name0), 1, Len(keysfind)) = UCase(keysfind) Then
                        servListnum = I
                        repeat = 0
                        Exit For
                    End If
                End If
            Next I

            ' The loop ran to the end with no match. The first miss beeps and retries with just
            ' this key; a second miss in a row beeps and stops.
            If I = custservendi + 1 Then
                If repeat = 1 Then
                    keysfind = ""
                    Beep()
                    repeat = 0
                    Exit Sub
                Else
                    Beep()
                    keysfind = ""
                    repeat = 1
                    GoTo 250
                End If
            End If

        End If

        e.KeyChar = ""

        servListindex = servListnum - 1

        ' MultiSelect is off while selecting, so only the found row ends up selected, then it is
        ' turned back on.
        servList.MultiSelect = False
        servList.Items(servListindex).Focused = True
        servList.Items(servListindex).Selected = True
        servList.EnsureVisible(servListindex)
        servList.Focus()
        servList.MultiSelect = True


    End Sub

    Private Sub servList_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles servList.MouseDown

    End Sub
    Private Sub totalPanel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles totalPanel.MouseEnter, toplabel.MouseEnter, butPanel.MouseEnter
        rf = 0
    End Sub

    Private Sub servList_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles servList.MouseLeave
        rf = 1
    End Sub

    Private Sub servList_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles servList.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
        End If
    End Sub

    Private Sub ExitBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitBut.Click
        ' The form is hidden, not closed, so its fields (termsSet, ssort) keep their values for
        ' the next show.
        invform.Show()
        Me.Hide()
    End Sub

    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        servList.Focus()
        Call loadhelp("ivserv.htm")
    End Sub

    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        servList.Focus()
        Me.WindowState = FormWindowState.Minimized
    End Sub


    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmaxbut.Click

        servList.Focus()

        ' Cycles the window through three states. From maximized, it returns to the centered
        ' default size. From the default 730 height on a 1040 screen, it goes to the full working
        ' height (1020). From the full height, it maximizes.
        If Me.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Normal
            Me.Top = topp
            Me.Height = Ht
            Me.Width = wt
            Me.Left = Screen.FromControl(Me).WorkingArea.Left + CInt((Screen.FromControl(Me).WorkingArea.Size.Width - Me.Width) / 2)
            Exit Sub
        End If

        ' A window shrunk below the default (2 pixels of slack) returns to the default size first.
        If Me.Height < Ht - 2 Or Me.Width < wt - 2 Then
            Me.Top = topp
            Me.Height = Ht
            Me.Width = wt
        Else
            ' Screens under 780 high skip the full-height step and maximize at once.
            If (Me.Height > Ht + 1 And Me.WindowState <> FormWindowState.Maximized) Or Hgt < 780 Then
                Me.WindowState = FormWindowState.Maximized
            Else
                Me.Top = 5
                Me.Height = Hgt - 20
                Me.Width = wt
            End If
        End If

    End Sub

    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texitbut.Click
        ' Calls ExitBut_Click with 0 as sender, so both buttons exit the same way.
        ExitBut_Click(0, e)
    End Sub

    Private Sub lastServOpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lastServOpt.Click
        servList.Focus()
        ' Stores the date basis in CompSetup0 and writes it to this computer's InvSetup file; the
        ' list is recomputed only when it already has entries.
        If lastServOpt.Checked Then
            CompSetup0.ServContDate0 = "1"
        End If
        Call saveone("InvSetup" & computer & ".fil", 0, 1, 7, compsetupln)
        If custservendi > 0 Then
            Call finddatasub()
            Call resetlistall()
        End If
    End Sub

    Private Sub lastContactOpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lastContactOpt.Click
        servList.Focus()
        If lastContactOpt.Checked Then
            CompSetup0.ServContDate0 = "0"
        End If
        Call saveone("InvSetup" & computer & ".fil", 0, 1, 7, compsetupln)
        If custservendi > 0 Then
            Call finddatasub()
            Call resetlistall()
        End If
    End Sub

    ''' <summary>
    ''' Marks the selected customer as serviced today. It writes today's date into credact0 on disk,
    ''' in CustServAray0 and in custaray0, then recomputes that row's overdue days.
    ''' </summary>
    Private Sub ResetBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetBut.Click

        Dim olddate As Double
        Dim lastdate As Double
        Dim days As Double
        servList.Focus()
        If servList.Items.Count < 1 Then MsgBox("No Items In List ", MsgBoxStyle.Critical, "Service list ") : Exit Sub
        ' Requires exactly one selected row, and that row must also have focus, because the
        ' focused item is what gets updated.
        If servList.SelectedIndices.Count = 0 Then MsgBox("A Reccord Was Not Selected", MsgBoxStyle.Critical, "Service list ") : Exit Sub
        If servList.SelectedIndices.Count > 1 Then MsgBox("More then one Service was Highlighted please reselect!", MsgBoxStyle.Critical, "Service list ") : Exit Sub
        If Not servList.FocusedItem.Selected Then MsgBox("The Last Service Selected was not Highlighted with focus." & Chr(13) & _
        "Please Click and Highlight the Selection Even if it looks ok.", MsgBoxStyle.Critical, "Service list ") : Exit Sub
        servListindex = servList.FocusedItem.Index
        servListnum = servListindex + 1
        custrecnum = Val(CustServAray0(servListnum).custnum0)

        If custrecnum = 0 Then custrecnum = 1


        Call loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
        ' MsgBox returns 2 for Cancel, which leaves the record untouched. OK goes on, and the lock
        ' tag is cleared on save.
        If (custrec0.locktag0 = "1") Then I = MsgBox("THIS RECORD IS TAGGED AS IN USE BY ANOTHER USER PLEASE CHECK" & Chr(13) & _
            "THAT NO OTHER USER HAS THIS RECORD OPEN " & Chr(13) & "Press OK if safe to change only.", MsgBoxStyle.Information + MsgBoxStyle.OkCancel) : If I = 2 Then Exit Sub
        custrec0.locktag0 = "0"

        custrec0.credact0 = dateday0 & datedash0 & datemonth0 & datedash0 & dateyear0
        Call saveone("Anamedata.bw3", 0, custrecnum, 10, custln)
        CustServAray0(servListnum).credact0 = dateday0 & datedash0 & datemonth0 & datedash0 & dateyear0
        ' custaray0 is indexed by the customer number here, so its positions must equal custnum0
        ' values for the in-memory copy to match the file.
        custaray0(custrecnum).credact0 = dateday0 & datedash0 & datemonth0 & datedash0 & dateyear0

        ' Uses the same scoring and fallback as finddatasub, so the new figure matches what a full
        ' rebuild would give.
        lastdate = (Val(Mid(custaray0(custrecnum).lastdate0, 7, 4)) * 360) + (Val(Mid(custaray0(custrecnum).lastdate0, 4, 2)) * 30) + _
            Val(Mid(custaray0(custrecnum).lastdate0, 1, 2))

        If lastdate < 720360 Then lastdate = todaynumber - 720

        olddate = (Val(Mid(custaray0(custrecnum).credact0, 7, 4)) * 360) + (Val(Mid(custaray0(custrecnum).credact0, 4, 2)) * 30) + _
            Val(Mid(custaray0(custrecnum).credact0, 1, 2))

        If olddate < 720360 Then olddate = todaynumber - 720


        If lastServOpt.Checked Then
            days = todaynumber - lastdate - CInt(Val(custaray0(custrecnum).serday0))
        Else
            days = todaynumber - olddate - CInt(Val(custaray0(custrecnum).serday0))
        End If

        CustServAray0(servListnum).spare0 = days.ToString
        ' Refresh repaints the virtual rows, which re-reads the new spare0.
        servList.Refresh()

    End Sub

    Private Sub refreshBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles refreshBut.Click
        servList.Focus()
        ' Reloads all customers from disk; the list is rebuilt only if it had entries.
        Loadcust("Anamedata.bw3", custendi, custln)
        If custservendi > 0 Then
            Call finddatasub()
            Call resetlistall()
        End If

    End Sub

    ''' <summary>
    ''' Opens the last invoice of the selected customer. lastinv0 holds a one-character prefix
    ''' followed by the number: "A123" gives Pre "A" and InvNumber 123.
    ''' </summary>
    Private Sub lastBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lastBut.Click

        servList.Focus()
        If servList.Items.Count < 1 Then Beep() : Exit Sub
        servListindex = servList.FocusedItem.Index
        If Not servList.Items(servListindex).Selected Or servList.SelectedIndices.Count > 1 Then MsgBox("Record is not selected or More than one was selected", MsgBoxStyle.Exclamation) : Exit Sub

        servListnum = servListindex + 1
        custrecnum = Val(CustServAray0(servListnum).custnum0)
        ' A customer number of 0 beeps and stops.
        If custrecnum = 0 Then custrecnum = 1 : Beep() : Exit Sub

        Call loadone("Anamedata.bw3", 0, custrecnum, 10, custln)

        If Len(Trim(custrec0.lastinv0)) < 2 Then MsgBox("No last Invoice Number was found!", MsgBoxStyle.Critical, " ") : Exit Sub

        Pre = Mid(custrec0.lastinv0, 1, 1)

        InvNumber = Val(Mid(custrec0.lastinv0, 2, Len(custrec0.lastinv0) - 1))

        Call loadone(Pre & "invtop.iv3", InvEndi, 1, 0, IvTopLn)
        ' After the prefix's invtop file is loaded, a number above InvEndi is refused.
        If InvNumber > InvEndi Then MsgBox("Invoice Number was found!", MsgBoxStyle.Critical, " ") : Exit Sub

        Call loadInvoice(Pre, InvNumber)
        invreturn = 5
        InvTopForm.Show()
        Me.Hide()

    End Sub

    Private Sub printBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printBut.Click

        servList.Focus()

        CNT = 0
        ' With one selected row, Yes prints that customer alone (doctype 3) after loading its
        ' data, memo and note records. Anything else falls through to the list print.
        If servList.SelectedIndices.Count = 1 Then

            If MsgBox("Press YES to print the Selected Item Only" & Chr(13) & _
            "Press NO to print list items.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Print") = MsgBoxResult.Yes Then

                servList.Focus()
                If servList.Items.Count < 1 Then Beep() : Exit Sub
                servListindex = servList.FocusedItem.Index

                If Not servList.FocusedItem.Selected Then MsgBox("The Last Customer Selected was not Highlighted with Focus." & Chr(13) & _
                    "Please Click and Highlight the Last Customer Even if it looks ok.", MsgBoxStyle.Critical, "Print ") : Exit Sub

                servListnum = servListindex + 1
                custrecnum = Val(CustServAray0(servListnum).custnum0)
                ' Customer numbers below 2 are not printed singly.
                If custrecnum < 2 Then Beep() : Exit Sub

                Call loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
                Call loadone("ANameMemo.bw1", 0, custrecnum, 11, 256)
                Call loadone("ANameNote.bw1", 0, custrecnum, 12, 2000)

                doctype = 3 : custForm.printtype()
                Me.Activate()
                Me.BringToFront()
                Exit Sub
            End If
        End If

        CNT = MsgBox("Press YES to print Selected Items Only" & Chr(13) & _
        "Press NO to print All items.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "More than one Item was selected")

        ' MsgBoxResult.Yes is 6, so CNT stays 6 for "selected only" and any other answer (No is 7)
        ' becomes 0 for all items before doctype 4 prints.
        If CNT <> 6 Then CNT = 0

        doctype = 4 : custForm.printtype()
        Me.Activate()
        Me.BringToFront()
    End Sub

    Private Sub custBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles custBut.Click

        servList.Focus()
        If servList.Items.Count < 1 Then Beep() : Exit Sub
        servListindex = servList.FocusedItem.Index
        If Not servList.Items(servListindex).Selected Or servList.SelectedIndices.Count > 1 Then MsgBox("Record is not selected or More than one was selected", MsgBoxStyle.Exclamation) : Exit Sub

        servListnum = servListindex + 1
        custrecnum = Val(CustServAray0(servListnum).custnum0)
        ' A customer number of 0 beeps and stops instead of opening the customer form.
        If custrecnum = 0 Then custrecnum = 1 : Beep() : Exit Sub

        subfind = 0
        Pre = CompSetup0.ivprefix0
        ' subfind, Pre and custlisttype are set before custForm is shown.
        custlisttype = 4
        custForm.Show()
        Me.Hide()

    End Sub

    Private Sub ExitBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitBut.MouseEnter, helpBut.MouseEnter, Helpbox.MouseEnter, ByTermBut.MouseEnter, _
    allBut.MouseEnter, tmaxbut.MouseEnter, ResetBut.MouseEnter, copyBut.MouseEnter, printBut.MouseEnter, lastBut.MouseEnter, Tminbut.MouseEnter, texitbut.MouseEnter, findLabel.MouseEnter, _
    lastServOpt.MouseEnter, lastContactOpt.MouseEnter, FindCk.MouseEnter, CountLabel.MouseEnter, custBut.MouseEnter, refreshBut.MouseEnter
        Helpbox.Text = sender.tag
    End Sub

    Private Sub SerDueForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Escape exits and F1 opens help; SuppressKeyPress keeps the key from reaching the focused
        ' control.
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


    ''' <summary>
    ''' Toggles the on-screen scroll buttons; openSBarBut is shown only while the panel is hidden.
    ''' </summary>
    Private Sub openSBarBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles openSBarBut.Click, openBut.Click
        If scrollPanel.Visible Then
            scrollPanel.Visible = False
            openSBarBut.Visible = True
        Else
            scrollPanel.Visible = True
            openSBarBut.Visible = False
        End If
    End Sub

    Private Sub PTopBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PTopBut.Click
        servList.Focus()
        ' Focus moves to servList first, so the sent Home and End keys scroll the list.
        My.Computer.Keyboard.SendKeys("{HOME}", True)
    End Sub


    Private Sub PBotBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBotBut.Click
        servList.Focus()
        My.Computer.Keyboard.SendKeys("{END}", True)
    End Sub

    Private Sub upBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles upBut.MouseDown
        ' Each press passes servList and a key code to keyRepeat; releasing or leaving any of
        ' these buttons sets keyrept to 0 and returns focus to the list.
        keyRepeat("{UP}", servList)
    End Sub

    Private Sub DnBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DnBut.MouseDown
        keyRepeat("{DOWN}", servList)
    End Sub

    Private Sub PUpBut_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PUpBut.MouseDown
        keyRepeat("{PGUP}", servList)
    End Sub

    Private Sub PDnBut_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PDnBut.MouseDown
        keyRepeat("{PGDN}", servList)
    End Sub

    Private Sub upBut_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles upBut.MouseUp, PUpBut.MouseUp _
    , LeftBut.MouseUp, RighBut.MouseUp, DnBut.MouseUp, PDnBut.MouseUp
        keyrept = 0
        servList.Focus()
    End Sub

    Private Sub upBut_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles upBut.MouseLeave, PUpBut.MouseLeave _
    , LeftBut.MouseLeave, RighBut.MouseLeave, DnBut.MouseLeave, PDnBut.MouseLeave
        keyrept = 0
        servList.Focus()
    End Sub


    Private Sub LeftBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LeftBut.MouseDown
        keyRepeat("{LEFT}", servList)
    End Sub

    Private Sub RighBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RighBut.MouseDown
        keyRepeat("{RIGHT}", servList)
    End Sub

End Class
