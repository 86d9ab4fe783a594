' Handles leaving the invoice screen and keyboard editing of its 80 part-description lines.
' FormExitBut_Click uses the shared invreturn code to show the screen that opened this form. For
' the all-invoices list and the job list, it first re-reads the saved invoice header so the list
' row shows current data. partCol_KeyDown serves every line's text box, using the shared Row as
' the current line and partbox(1..80) as the boxes, and offers row movement plus Ctrl-key commands
' that insert, delete, paste and mark lines. Line moves shift IvListOrig0 in step with ivlist0,
' and most commands that rewrite a line end with InvReTotal and calcBotLine so totals follow the
' new lines.
Option Explicit On
Option Strict Off
Imports System.Drawing.Printing
Imports C1.Win.C1Spell
Imports C1.Win.C1BarCode


Partial Public Class InvTopForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any open note panel is closed first through its own exit handler. Then invreturn, which
    ''' records where this form was opened from, picks the screen to show, and each numbered branch
    ''' resets it to 0. Codes 0 and 3 return to invform, 2 to custForm, 4 to salesForm and 5 to
    ''' SerDueForm.
    ''' </summary>
    Private Sub FormExitBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FormExitBut.Click
        If Notepanel.Visible Then
            noteexitBut_Click(Nothing, Nothing)
        End If
        custlisttype = 1
        If invreturn = 0 Then
            invreturn = 0
            invform.Show()
            Me.Hide()
        ElseIf invreturn = 1 Then
            invreturn = 0
            Dim doc As Double
            ' Returning to the all-invoices list: the invoice header is read again from the
            ' "invtop.iv3" file for the entry's prefix, using the entry's record number, and after
            ' loadone IvTopRec0 is copied over the whole list entry.
            InvNumber = Val(IvAray0(listallnum).recordnum0)
            Pre = IvAray0(listallnum).IPre0
            Call loadone(Pre & "invtop.iv3", InvEndi, InvNumber, 20, IvTopLn)
            ' ArayRecNum0 is saved in Rub before the whole-record copy and put back afterwards,
            ' because the copy replaces every field including this one; restoring it keeps the
            ' entry's own array record number.
            Rub = IvAray0(listallnum).ArayRecNum0
            IvAray0(listallnum) = IvTopRec0
            IvAray0(listallnum).ArayRecNum0 = Rub
            ' Only entries with status N, L or H get their overdue tag recalculated; other entries
            ' keep whatever tag came with the reloaded record.
            If IvAray0(listallnum).Stat0 = "N" Or
                               IvAray0(listallnum).Stat0 = "L" Or
                               IvAray0(listallnum).Stat0 = "H" Then
                ' The due day number counts on a 360-day calendar: year×360 + month×30 + term
                ' days. For year 2020, month 3 and term 30 this gives 727200 + 90 + 30 = 727320.
                doc = Val(IvAray0(listallnum).IYear0) * 360 + Val(IvAray0(listallnum).IMonth0) * 30 + Val(IvAray0(listallnum).term0)
                ' With md0 = "M" a full month plus one day is added and the invoice day is
                ' ignored; otherwise the invoice day plus one is added. Continuing the example,
                ' day 15 gives 727320 + 16 = 727336, while "M" gives 727320 + 31 = 727351.
                If IvAray0(listallnum).md0 = "M" Then
                    doc = doc + 30 + 1
                Else
                    doc = doc + Val(IvAray0(listallnum).IDay0) + 1
                End If
                ' The entry is tagged "O" once todaynumber reaches the due number and more than
                ' 0.04 is still unpaid, so a balance of a few cents does not mark it; every other
                ' case sets the tag to a blank.
                If todaynumber >= doc And Val(IvAray0(listallnum).invTotal0) - Val(IvAray0(listallnum).PartPaid0) > 0.04 Then
                    IvAray0(listallnum).hiretag0 = "O"
                Else
                    IvAray0(listallnum).hiretag0 = " "
                End If
            End If
            listForm.Show()
            Me.Hide()
        ElseIf invreturn = 2 Then
            invreturn = 0
            custForm.Show()
            Me.Hide()
        ElseIf invreturn = 3 Then
            invreturn = 0
            invform.Show()
            Me.Hide()
        ElseIf invreturn = 4 Then
            invreturn = 0
            salesForm.Show()
            Me.Hide()
        ElseIf invreturn = 5 Then
            invreturn = 0
            SerDueForm.Show()
            Me.Hide()
        ElseIf invreturn = 6 Then
            invreturn = 0
            ' Returning to the job list repeats the header reload for jobAray0 at listJobNum and
            ' restores ArayRecNum0 the same way, but no overdue tag is computed here.
            InvNumber = Val(jobAray0(listJobNum).recordnum0)
            Pre = jobAray0(listJobNum).IPre0
            Call loadone(Pre & "invtop.iv3", InvEndi, InvNumber, 20, IvTopLn)
            Rub = jobAray0(listJobNum).ArayRecNum0
            jobAray0(listJobNum) = IvTopRec0
            jobAray0(listJobNum).ArayRecNum0 = Rub
            jobForm.Show()
            Me.Hide()
        Else
            invform.Show()
            Me.Hide()
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all 80 line boxes. Lines are indexed by the shared Row, not by sender, so
    ''' Row has to hold the focused box's line number (1 to 80) when a key arrives; sender is only
    ''' used to find the next control.
    ''' </summary>
    Private Sub partCol_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
        TextBox1.KeyDown, TextBox40.KeyDown, TextBox21.KeyDown, TextBox22.KeyDown,
        TextBox23.KeyDown, TextBox24.KeyDown, TextBox25.KeyDown, TextBox26.KeyDown,
        TextBox27.KeyDown, TextBox28.KeyDown, TextBox29.KeyDown, TextBox30.KeyDown,
        TextBox31.KeyDown, TextBox32.KeyDown, TextBox33.KeyDown, TextBox34.KeyDown,
        TextBox35.KeyDown, TextBox36.KeyDown, TextBox37.KeyDown, TextBox38.KeyDown,
        TextBox39.KeyDown, TextBox41.KeyDown, TextBox42.KeyDown, TextBox43.KeyDown,
        TextBox44.KeyDown, TextBox45.KeyDown, TextBox46.KeyDown, TextBox47.KeyDown,
        TextBox48.KeyDown, TextBox49.KeyDown, TextBox50.KeyDown, TextBox51.KeyDown,
        TextBox52.KeyDown, TextBox53.KeyDown, TextBox54.KeyDown, TextBox55.KeyDown,
        TextBox56.KeyDown, TextBox57.KeyDown, TextBox58.KeyDown, TextBox59.KeyDown,
        TextBox60.KeyDown, TextBox61.KeyDown, TextBox62.KeyDown, TextBox63.KeyDown,
        TextBox64.KeyDown, TextBox65.KeyDown, TextBox66.KeyDown, TextBox67.KeyDown,
        TextBox68.KeyDown, TextBox69.KeyDown, TextBox70.KeyDown, TextBox71.KeyDown,
        TextBox72.KeyDown, TextBox73.KeyDown, TextBox74.KeyDown, TextBox75.KeyDown,
        TextBox76.KeyDown, TextBox77.KeyDown, TextBox78.KeyDown, TextBox79.KeyDown,
        TextBox80.KeyDown, TextBox20.KeyDown, TextBox19.KeyDown, TextBox18.KeyDown,
        TextBox17.KeyDown, TextBox16.KeyDown, TextBox15.KeyDown, TextBox14.KeyDown,
        TextBox13.KeyDown, TextBox12.KeyDown, TextBox11.KeyDown, TextBox10.KeyDown,
        TextBox9.KeyDown, TextBox8.KeyDown, TextBox7.KeyDown, TextBox6.KeyDown,
        TextBox5.KeyDown, TextBox4.KeyDown, TextBox3.KeyDown, TextBox2.KeyDown
        ' Editing keys work only when InvMode is not 0 and the invoice status is not "P";
        ' otherwise every key reaches the box unchanged.
        If (InvMode <> 0 And IvTopRec0.Stat0 <> "P") Then
            If e.KeyData = Keys.Enter And UCase(Mid(ivlist0(Row).partnum0, 1, 13)) = "- SUB-TOTAL -" Then '11/03/06
                e.SuppressKeyPress = True
                If Row < 80 Then
                    partbox(Row + 1).Focus()
                End If
            ElseIf e.KeyData = Keys.Enter And UCase(Mid(ivlist0(Row).partnum0, 1, 9)) = "- TOTAL -" Then
                e.SuppressKeyPress = True
                If Row < 80 Then
                    partbox(Row + 1).Focus()
                End If
            Else
                ' These tests use KeyData, which includes modifier keys, so Shift+Enter or
                ' Ctrl+Down do not match. Enter on an ordinary line moves to the next control in
                ' tab order, wrapping at the end, rather than to the next line.
                If e.KeyData = Keys.Enter Then
                    e.SuppressKeyPress = True
                    SelectNextControl(CType(sender, System.Windows.Forms.Control), True, True, True, True)
                End If

                If e.KeyData = Keys.Down Then
                    e.SuppressKeyPress = True
                    If Row < 80 Then
                        partbox(Row + 1).Focus()
                    End If
                End If

                If e.KeyData = Keys.Up Then
                    e.SuppressKeyPress = True
                    If Row > 1 Then
                        partbox(Row - 1).Focus()
                    End If
                End If

                If e.KeyData = Keys.PageDown Then
                    e.SuppressKeyPress = True
                    If Row < 20 Then
                        partbox(20).Focus()
                    ElseIf Row < 40 Then
                        partbox(40).Focus()
                    ElseIf Row < 60 Then
                        partbox(60).Focus()
                    ElseIf Row < 80 Then
                        partbox(80).Focus()
                    End If
                End If

                If e.KeyData = Keys.PageUp Then
                    e.SuppressKeyPress = True
                    If Row > 61 Then
                        partbox(61).Focus()
                    ElseIf Row > 41 Then
                        partbox(41).Focus()
                    ElseIf Row > 21 Then
                        partbox(21).Focus()
                    ElseIf Row > 1 Then
                        partbox(1).Focus()
                    End If
                End If

                ' The Ctrl tests use KeyValue, which holds the key without modifiers, so
                ' Ctrl+Shift with the same key also triggers them. Ctrl+B blanks the current
                ' line's data, then retotals and recalculates that line.
                If e.Control And e.KeyValue = Keys.B Then
                    e.SuppressKeyPress = True
                    partbox(Row).Text = ""
                    cleanInvline(ivlist0(Row))
                    InvReTotal()
                    calcBotLine(Row)
                    partbox(Row).Text = ""
                End If

                ' Ctrl+G copies the text of lines Row through the entered line number to the
                ' clipboard, joined with CR LF, trimmed and ending in one space. Unlike the other
                ' commands, the key press is not suppressed.
                If e.Control And e.KeyValue = Keys.G Then
                    I = Row
                    If I <> 0 And I <= 80 Then
                        J = Val(InputBox("GET FROM LINE " & I.ToString & " TO LINE NUMBER ENTERED ", "Get a Block of Text and send to clipboard"))
                        If J <> 0 And J <= 80 Then
                            Rub = ""
                            H = 0
                            For H = I To J
                                If I = H Then
                                    Rub = Rub & partbox(H).Text
                                Else
                                    Rub = Rub & vbCrLf & partbox(H).Text
                                End If
                            Next H
                            Clipboard.Clear()
                            Clipboard.SetText(Trim(Rub) & " ")
                        End If
                    End If
                End If

                ' Ctrl+P pastes clipboard text into consecutive line boxes starting at the current
                ' line. It word-wraps at the box's MaxLength (ML) and starts a new line at each
                ' line break. Each box's text is split into partnum0 (first 15 characters) and
                ' partname0 (the rest).
                If e.Control And e.KeyValue = Keys.P Then            ''''' PASTE BLOCK OF TEXT
                    e.SuppressKeyPress = True
                    If Clipboard.ContainsText() Then
                        Rub = Trim(Clipboard.GetText())
                    Else
                        Rub = ""
                    End If
                    ' The paste may only start on a line with no part number, name, cost or sell
                    ' value.
                    If Trim(ivlist0(Row).partnum0) <> "" Or Trim(ivlist0(Row).partname0) <> "" _
                   Or Val(ivlist0(Row).cost0) <> 0 Or Val(ivlist0(Row).Sell0) <> 0 Then
                        MsgBox("Line Must Be Blank To Paste Block Text. ", MsgBoxStyle.Exclamation, "EDIT KEYS")
                        Exit Sub
                    End If
                    Dim ML As Integer
                    ML = partbox(Row).MaxLength

                    If Len(Rub) = 0 Then Exit Sub
                    If Row > 80 Then Exit Sub
                    Dim J, K, N As Integer
                    J = 0
                    K = 0
                    ' J is the character being read, N is where the current line's text starts,
                    ' and K is the last space or line break seen, where a wrap may cut. The loop
                    ' runs once past the end, where Mid returns an empty string and nothing is
                    ' added.
                    N = 1
                    Do While J <= Len(Rub)
                        J = J + 1
                        ' A CR ends the current line and moves on to the next one. A following LF
                        ' is skipped, so CR LF counts as one break.
                        If Mid(Rub, J, 1) = vbCr Then
                            If Row + 1 > 80 Then ' Check for line available
                                Beep()
                                K = 0
                                MsgBox("All Text may not have been pasted as there were not enough lines left.")
                                Exit Sub
                            End If
                            If Trim(ivlist0(Row + 1).partnum0) <> "" Or Val(ivlist0(Row + 1).Sell0) <> 0 _
                            Or Val(ivlist0(Row + 1).cost0) <> 0 Then
                                If (Trim(ivlist0(80).partnum0) <> "" Or Val(ivlist0(80).Sell0) <> 0 _
                                    Or Val(ivlist0(80).cost0) <> 0) AndAlso
                                MsgBox("Data on line 80 will be lost, Continue? ", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "INSERT LINE") = MsgBoxResult.No Then Exit Sub
                                ' Move page to make room for new line
                                ' Save end of page line
                                For I = 1 To 80 - Row
                                    ivlist0(81 - I) = ivlist0(80 - I)
                                    IvListOrig0(81 - I) = IvListOrig0(80 - I)
                                Next I
                            End If
                            Row = Row + 1
                            partbox(Row).Text = ""
                            If Mid(Rub, J + 1, 1) = vbLf Then J = J + 1
                            K = J
                            N = J + 1
                        Else
                            If Mid(Rub, J, 1) = " " Then
                                K = J
                            End If
                            ' When the box is full, the text wraps to a new line, shifting lines
                            ' down exactly as for a line break.
                            If Len(partbox(Row).Text) >= ML Then
                                If Row + 1 > 80 Then ' Check for line available
                                    Beep()
                                    K = 0
                                    MsgBox("All Text may not have been pasted as there were not enough lines left.")
                                    Exit Sub
                                End If
                                If Trim(ivlist0(Row + 1).partnum0) <> "" Or Val(ivlist0(Row + 1).Sell0) <> 0 _
                                Or Val(ivlist0(Row + 1).cost0) <> 0 Then
                                    If (Trim(ivlist0(80).partnum0) <> "" Or Val(ivlist0(80).Sell0) <> 0 _
                                        Or Val(ivlist0(80).cost0) <> 0) AndAlso
                                    MsgBox("Data on line 80 will be lost, Continue? ", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "INSERT LINE") = MsgBoxResult.No Then Exit Sub
                                    ' Move page to make room for new line
                                    ' Save end of page line
                                    For I = 1 To 80 - Row
                                        ivlist0(81 - I) = ivlist0(80 - I)
                                        IvListOrig0(81 - I) = IvListOrig0(80 - I)
                                    Next I
                                End If
                                ' K below N means no space has been seen on this line, so the text
                                ' is cut at the box width. Otherwise it is cut just before the
                                ' last space and reading restarts after it. Example with MaxLength
                                ' 10 and "ABC DEFGHIJK": position 11 finds "ABC DEFGHI" with K =
                                ' 4, so the line keeps "ABC" and reading restarts at position 5,
                                ' putting "DEFGHIJK" on the next line.
                                If K < N Then
                                    ' With no space on the line, it is cut at the box width.
                                    partbox(Row).Text = Mid(Rub, N, J - N)
                                    ' Setting K to J - 1 makes the restart point J = K + 1 equal
                                    ' the current J, so the character that overflowed becomes the
                                    ' first one on the next line.
                                    K = J - 1
                                Else
                                    partbox(Row).Text = Mid(Rub, N, K - N)
                                End If
                                ivlist0(Row).partnum0 = partbox(Row).Text
                                ivlist0(Row).partnum0 = Mid(partbox(Row).Text, 1, 15)
                                ivlist0(Row).partname0 = Mid(partbox(Row).Text, 16)
                                ivlist0(Row).FileName0 = Space(8)
                                Row = Row + 1
                                partbox(Row).Text = ""
                                J = K + 1
                                N = J
                            End If
                            partbox(Row).Text = partbox(Row).Text & Mid(Rub, J, 1)
                            ' The split fields are rewritten after every added character, so the
                            ' record follows the box text. FileName0 is set to 8 spaces on each
                            ' pasted line.
                            ivlist0(Row).partnum0 = Mid(partbox(Row).Text, 1, 15)
                            ivlist0(Row).partname0 = Mid(partbox(Row).Text, 16)
                            ivlist0(Row).FileName0 = Space(8)
                        End If
                    Loop
                    ' Focus goes to the line after the last one filled; the paste itself does no
                    ' retotal.
                    If Row < 80 Then
                        partbox(Row + 1).Focus()
                    End If

                End If

                If e.Control And e.KeyValue = Keys.Insert Then     '''' Insert Line
                    e.SuppressKeyPress = True
                    editBut.Select()
                    If (Trim(ivlist0(80).partnum0) <> "" Or Val(ivlist0(80).Sell0) <> 0 _
                        Or Val(ivlist0(80).cost0) <> 0) AndAlso
                    MsgBox("Data on line 80 will be lost, Continue? ", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "INSERT LINE") = MsgBoxResult.No Then Exit Sub
                    partbox(Row).Text = ""
                    ' Save end of part number line
                    For I = 1 To 80 - Row
                        ivlist0(81 - I) = ivlist0(80 - I)
                        IvListOrig0(81 - I) = IvListOrig0(80 - I)
                    Next I
                    cleanInvline(ivlist0(Row))
                    cleanInvline(IvListOrig0(Row))
                    InvReTotal()
                    calcBotLine(Row)
                    partbox(Row).Text = ""
                    partbox(Row).Select()
                End If

                If e.Control And e.KeyValue = Keys.Delete Then
                    e.SuppressKeyPress = True
                    editBut.Select()
                    cleanInvline(ivlist0(Row))
                    InvReTotal()

                    For Ln As Integer = Row To 79
                        ivlist0(Ln) = ivlist0(Ln + 1)
                        IvListOrig0(Ln) = IvListOrig0(Ln + 1)
                    Next Ln
                    cleanInvline(ivlist0(80))
                    cleanInvline(IvListOrig0(80))
                    InvReTotal()
                    calcBotLine(Row)
                    partbox(Row).Select()
                End If

                ' Ctrl+F opens the stock part list through stockBut_Click, and only on a blank
                ' line.
                If e.Control And e.KeyValue = Keys.F Then
                    e.SuppressKeyPress = True
                    If Trim(ivlist0(Row).partnum0) <> "" Or Trim(ivlist0(Row).partname0) <> "" _
               Or Val(ivlist0(Row).cost0) <> 0 Or Val(ivlist0(Row).Sell0) <> 0 Then
                        MsgBox("Line Must Be Blank To Add Parts. ", MsgBoxStyle.Exclamation, "EDIT KEYS")
                        Exit Sub
                    End If

                    stockBut_Click(Nothing, Nothing)  ' get a part list  'we need a blank line
                End If

                ' Ctrl+S, Ctrl+T, Ctrl+D and Ctrl+5 write marker lines and are refused on a used
                ' line. The stored part number is padded to 15 characters: "- SUB-TOTAL -" is 13
                ' characters plus 2 spaces.
                If e.Control And e.KeyValue = Keys.S Then             '''' Subtotal
                    e.SuppressKeyPress = True
                    If Trim(ivlist0(Row).partnum0) <> "" Or Trim(ivlist0(Row).partname0) <> "" _
                    Or Val(ivlist0(Row).cost0) <> 0 Or Val(ivlist0(Row).Sell0) <> 0 Then
                        MsgBox("You can not do this control function on a line that is already used. ", MsgBoxStyle.Exclamation, "EDIT KEYS")
                        Exit Sub
                    End If
                    partbox(Row).Text = "- SUB-TOTAL -"
                    ivlist0(Row).partnum0 = ("- SUB-TOTAL -" + Space(2))
                    InvReTotal()
                    calcBotLine(Row)
                    If Row < 80 Then
                        partbox(Row + 1).Focus()
                    End If
                End If

                If e.Control And e.KeyValue = Keys.T Then             '''' Total
                    e.SuppressKeyPress = True
                    If Trim(ivlist0(Row).partnum0) <> "" Or Trim(ivlist0(Row).partname0) <> "" _
                        Or Val(ivlist0(Row).cost0) <> 0 Or Val(ivlist0(Row).Sell0) <> 0 Then
                        MsgBox("You can not do this control function on a line that is already used. ", MsgBoxStyle.Exclamation, "EDIT KEYS")
                        Exit Sub
                    End If
                    partbox(Row).Text = "- TOTAL -"
                    ' "- TOTAL -" is 9 characters, so 6 spaces bring it to 15.
                    ivlist0(Row).partnum0 = ("- TOTAL -" + Space(6))
                    InvReTotal()
                    calcBotLine(Row)
                    If Row < 80 Then
                        partbox(Row + 1).Focus()
                    End If
                End If

                ' Ctrl+H and Ctrl+W add a box line, with and without a leading "|". If weight and
                ' size calculation is off in setup, the user is offered to switch it on, and the
                ' setup record is saved at once to this computer's InvSetup file.
                If e.Control And e.KeyValue = Keys.H Then             '''' Box
                    e.SuppressKeyPress = True
                    If Trim(ivlist0(Row).partnum0) <> "" Or Trim(ivlist0(Row).partname0) <> "" _
                        Or Val(ivlist0(Row).cost0) <> 0 Or Val(ivlist0(Row).Sell0) <> 0 Then
                        MsgBox("You can not do this control function on a line that is already used. ", MsgBoxStyle.Exclamation, "EDIT KEYS")
                        Exit Sub
                    End If
                    If Val(CompSetup0.WeightCalc0) = 0 Then
                        If MsgBox("You do not have Weight and Size turned on in Setup -- TURN ON ?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Turn On Weight and Size") = MsgBoxResult.Yes Then
                            CompSetup0.WeightCalc0 = 1
                            saveone("InvSetup" + computer + ".fil", 0, 1, 7, compsetupln)
                        End If
                    End If
                    partbox(Row).Text = ("|" & "-BOX- " + Space(0))
                    ivlist0(Row).partnum0 = ("|" & "-BOX-  " + Space(0))
                    InvReTotal()
                    calcBotLine(Row)
                End If

                If e.Control And e.KeyValue = Keys.W Then             '''' BOX
                    e.SuppressKeyPress = True
                    If Trim(ivlist0(Row).partnum0) <> "" Or Trim(ivlist0(Row).partname0) <> "" _
                        Or Val(ivlist0(Row).cost0) <> 0 Or Val(ivlist0(Row).Sell0) <> 0 Then
                        MsgBox("You can not do this control function on a line that is already used. ", MsgBoxStyle.Exclamation, "EDIT KEYS")
                        Exit Sub
                    End If
                    If Val(CompSetup0.WeightCalc0) = 0 Then
                        If MsgBox("You do not have Weight and Size turned on in Setup -- TURN ON ?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Turn On Weight and Size") = MsgBoxResult.Yes Then
                            CompSetup0.WeightCalc0 = 1
                            saveone("InvSetup" + computer + ".fil", 0, 1, 7, compsetupln)
                        End If
                    End If

                    partbox(Row).Text = ("-BOX- " + Space(0))
                    ivlist0(Row).partnum0 = ("-BOX-  " + Space(0))
                    InvReTotal()
                    calcBotLine(Row)

                End If

                ' Ctrl+L appends a labour label to the box's existing text, with a dash on both
                ' sides when labouramt0 is "1". Unlike the marker commands, it makes no direct
                ' change to ivlist0 and does not retotal.
                If e.Control And e.KeyValue = Keys.L Then             '''' Add Labour
                    e.SuppressKeyPress = True
                    If Trim(ivlist0(Row).partnum0) <> "" Or Trim(ivlist0(Row).partname0) <> "" _
                        Or Val(ivlist0(Row).cost0) <> 0 Or Val(ivlist0(Row).Sell0) <> 0 Then
                        MsgBox("You can not do this control function on a line that is already used. ", MsgBoxStyle.Exclamation, "EDIT KEYS")
                        Exit Sub
                    End If

                    If CompSetup0.labouramt0 = "1" Then
                        partbox(Row).AppendText(("- Labour -" + Space(0)))
                    Else
                        partbox(Row).AppendText(("Labour -" + Space(0)))
                    End If
                End If

                ' Key code 191 is the slash key (Keys.OemQuestion). Ctrl+/ appends today's date in
                ' the current culture's short date form.
                If e.Control And e.KeyCode = 191 Then             '''' / Enter todays date
                    e.SuppressKeyPress = True
                    partbox(Row).AppendText(CStr(Now.Date))
                End If

                If e.Control And e.KeyValue = Keys.D Then             '''' Discount
                    e.SuppressKeyPress = True
                    If Trim(ivlist0(Row).partnum0) <> "" Or Trim(ivlist0(Row).partname0) <> "" _
                        Or Val(ivlist0(Row).cost0) <> 0 Or Val(ivlist0(Row).Sell0) <> 0 Then
                        MsgBox("You can not do this control function on a line that is already used. ", MsgBoxStyle.Exclamation, "EDIT KEYS")
                        Exit Sub
                    End If
                    partbox(Row).Text = "- DISCOUNT -"
                    ' "- DISCOUNT -" is 12 characters, so 3 spaces bring it to 15.
                    ivlist0(Row).partnum0 = ("- DISCOUNT -" & Space(3))
                    InvReTotal()
                    calcBotLine(Row)

                    If Row < 80 Then
                        partbox(Row + 1).Focus()
                    End If

                End If

                ' Ctrl+5 uses the top-row 5 key (Keys.D5) to write a subtotal discount marker,
                ' whose text is already 15 characters long.
                If e.Control And e.KeyValue = Keys.D5 Then             '''' Subtotal DISCOUNT
                    e.SuppressKeyPress = True
                    If Trim(ivlist0(Row).partnum0) <> "" Or Trim(ivlist0(Row).partname0) <> "" _
                        Or Val(ivlist0(Row).cost0) <> 0 Or Val(ivlist0(Row).Sell0) <> 0 Then
                        MsgBox("You can not do this control function on a line that is already used. ", MsgBoxStyle.Exclamation, "EDIT KEYS")
                        Exit Sub
                    End If
                    partbox(Row).Text = ("-SUB DISCOUNT- " & Space(0))
                    ivlist0(Row).partnum0 = ("-SUB DISCOUNT- " & Space(0))
                    InvReTotal()
                    calcBotLine(Row)

                    If Row < 80 Then
                        partbox(Row + 1).Focus()
                    End If

                End If


            End If
        End If
    End Sub


End Class
