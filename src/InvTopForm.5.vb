' Handles keyboard, mouse and barcode input for the parts list on an invoice form, in three modes
' chosen by FindCk, RefindCK and ScanCk. Find fills parttemp0 with the part0 entries whose chosen
' fields contain the box text, and Refind narrows the current parttemp0 the same way. Scan adds
' the highlighted part only if the text in ScanBox equals that row's part number. Typing in the
' list or the box moves the highlight by prefix matching on part number, using the shared buffers
' keysfind, typedIn and repeat, which the mode-switch handlers reset. Row n of PartsList is read
' as parttemp0(n + 1), and partrecnum is set from that entry before AddPartToInv or loadone runs,
' while the form-level KeyDown maps function keys according to InvMode.
Partial Public Class InvTopForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Zero-based index of the focused PartsList row; each time it is set here, plistnum =
    ''' plistindex + 1 also holds.
    ''' </summary>
    Private plistindex As Integer
    ''' <summary>
    ''' Set to 1 after a type-ahead search fails once, so that a second failure on the same key
    ''' gives up instead of retrying; any successful match resets it to 0.
    ''' </summary>
    Private repeat As Integer
    ''' <summary>
    ''' Characters gathered by type-ahead; in scan mode they are copied into ScanBox, so the box
    ''' shows what was typed rather than the prefix buffer keysfind.
    ''' </summary>
    Private typedIn As String

    ''' <summary>
    ''' Enter without scan mode adds the focused part as a double-click would; Enter in scan mode
    ''' checks ScanBox against the focused row; any other printable key drives a prefix type-ahead
    ''' over parttemp0.
    ''' </summary>
    Private Sub PartsList_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PartsList.KeyPress

        If Asc(e.KeyChar) = 13 And (ScanCk.Checked = False) Then
            If CompSetup0.Isoundoff0 <> "1" Then
                ' Once reached, On Error Resume Next stays in effect for the rest of this handler,
                ' so failures after the sound, including those raised in called procedures, are
                ' skipped as well.
                On Error Resume Next
                Dim soundfile As New Media.SoundPlayer
                soundfile = New System.Media.SoundPlayer
                soundfile.SoundLocation = "posdone.wav"
                soundfile.Play()
            End If
            PartsList_DoubleClick(sender, e)
            ' Zeroing KeyChar keeps the Enter from reaching the list's default key handling.
            e.KeyChar = ChrW(0)
            keysfind = ""
            typedIn = ""
            PartsList.Focus()

            Exit Sub

        ElseIf Asc(e.KeyChar) = 13 And (ScanCk.Checked = True) Then
            ' Precondition: a row must be focused, because FocusedItem is used directly.
            plistindex = PartsList.FocusedItem.Index
            plistnum = plistindex + 1
            partrecnum = Val(parttemp0(plistnum).recordNum0)

            ' The comparison ignores case and outer spaces. On a match the sound plays here, and
            ' OkScanBut_Click repeats the same comparison in its scan branch and does the adding.
            If UCase(Trim(ScanBox.Text)) = UCase(Trim(parttemp0(plistnum).partnum0)) Then
                If CompSetup0.Isoundoff0 <> "1" Then
                    On Error Resume Next
                    Dim soundfile As New Media.SoundPlayer
                    soundfile = New System.Media.SoundPlayer
                    soundfile.SoundLocation = "posdone.wav"
                    soundfile.Play()
                End If
                OkScanBut_Click(sender, e)
                e.KeyChar = ChrW(0)
                keysfind = ""
                typedIn = ""
                PartsList.Focus()
                PartsList.Select()
                ScanFindLabel.Text = ""
                ScanBox.Text = ""
            Else
                ' On a mismatch the label keeps what was scanned and the box is overwritten with
                ' the highlighted row's part number, so both values are shown.
                If CompSetup0.Isoundoff0 <> "1" Then
                    On Error Resume Next
                    Dim soundfile As New Media.SoundPlayer
                    soundfile = New System.Media.SoundPlayer
                    soundfile.SoundLocation = "POSnot.WAV"
                    soundfile.Play()
                End If
                keysfind = ""
                typedIn = ""
                PartsList.Focus()
                PartsList.Select()
                ScanFindLabel.Text = "Scanned-" & Trim(ScanBox.Text)
                ScanBox.Text = UCase(Trim(parttemp0(plistnum).partnum0))
            End If
        Else
findagain:
            ' The Do Until works as a guard: its body always exits, so any character outside
            ' printable ASCII 32..126 clears the buffers and ends the handler without moving the
            ' selection.
            Do Until Asc(e.KeyChar) >= 32 And Asc(e.KeyChar) <= 126
                keysfind = ""
                typedIn = ""
                Exit Sub
            Loop
            ' keysfind grows by one character per key; if the current row still starts with it,
            ' the highlight stays where it is.
            keysfind = keysfind & e.KeyChar
            If Mid(UCase(parttemp0(plistnum).partnum0), 1, Len(keysfind)) <> UCase(keysfind) Then
                ' Otherwise the first parttemp0 row whose part number starts with keysfind is
                ' found. Example: rows ABC, ABD, XY with keysfind "AB" and X typed gives "ABX",
                ' which matches nothing, so the buffer is cleared and the search is retried with
                ' "X" alone, landing on XY.
                For I = 1 To temparayENDI
                    If Mid(UCase(parttemp0(I).partnum0), 1, Len(keysfind)) = UCase(keysfind) Then
                        plistnum = I
                        repeat = 0
                        Exit For
                    End If
                Next I
                If I = temparayENDI + 1 Then
                    ' Second failure for this key: give up, keep the key in typedIn and swallow
                    ' it.
                    If repeat = 1 Then
                        keysfind = ""
                        Beep()
                        repeat = 0
                        typedIn = typedIn & e.KeyChar
                        e.KeyChar = ChrW(0)
                        Exit Sub
                    End If
                    ' First failure: clear the search state and retry with this key alone as the
                    ' new prefix.
                    Beep()
                    keysfind = ""
                    typedIn = ""
                    ScanFindLabel.Text = ""
                    ScanBox.Text = ""
                    repeat = 1
                    GoTo findagain
                End If
            Else
                GoTo xt
            End If
xt:
            typedIn = typedIn & e.KeyChar
            ' From here KeyChar is zero, so the Asc(e.KeyChar) <> 13 test below always passes and
            ' only ScanCk decides whether the box is updated.
            e.KeyChar = ChrW(0)
            ' Converts the 1-based plistnum back to a list index; this relies on row n of
            ' PartsList holding parttemp0(n + 1).
            plistindex = plistnum - 1
            PartsList.Items(plistindex).Focused = True
            PartsList.Items(plistindex).Selected = True
            PartsList.EnsureVisible(plistindex)


            If (Asc(e.KeyChar) <> 13) And (ScanCk.Checked = True) Then
                ScanBox.Text = UCase(typedIn)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Arrow keys move focus to the list. In scan mode the buffers are reloaded from the box, so
    ''' type-ahead in the list continues from the box text.
    ''' </summary>
    Private Sub ScanBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ScanBox.KeyDown
        If e.KeyData = Keys.Down Then
            PartsList.Select()
        End If
        If e.KeyData = Keys.Up Then
            PartsList.Select()
        End If

        If ScanCk.Checked Then
            keysfind = LTrim(ScanBox.Text)
            typedIn = LTrim(ScanBox.Text)
        End If
    End Sub

    ''' <summary>
    ''' Follows the PartsList_KeyPress scheme, but here the box keeps the typed characters. Outside
    ''' scan mode only Enter is handled, by running OkScanBut_Click (Find or Refind), and other keys
    ''' pass through untouched.
    ''' </summary>
    Private Sub ScanBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ScanBox.KeyPress
        If Asc(e.KeyChar) = 13 And (ScanCk.Checked = False) Then
            OkScanBut_Click(sender, e)
            e.KeyChar = ChrW(0)
            keysfind = ""
            typedIn = ""
        ElseIf Not ScanCk.Checked Then
            Exit Sub
        ElseIf Asc(e.KeyChar) = 13 And (ScanCk.Checked = True) Then
            plistindex = PartsList.FocusedItem.Index
            plistnum = plistindex + 1
            partrecnum = Val(parttemp0(plistnum).recordNum0)


            If UCase(Trim(ScanBox.Text)) = UCase(Trim(parttemp0(plistnum).partnum0)) Then
                If CompSetup0.Isoundoff0 <> "1" Then
                    On Error Resume Next
                    Dim soundfile As New Media.SoundPlayer
                    soundfile = New System.Media.SoundPlayer
                    soundfile.SoundLocation = "posdone.wav"
                    soundfile.Play()
                End If
                OkScanBut_Click(sender, e)
                e.KeyChar = ChrW(0)
                keysfind = ""
                typedIn = ""
                PartsList.Focus()
                PartsList.Select()
                ScanFindLabel.Text = ""
                ScanBox.Text = ""
            Else
                If CompSetup0.Isoundoff0 <> "1" Then
                    Dim soundfile As New Media.SoundPlayer
                    soundfile = New System.Media.SoundPlayer
                    soundfile.SoundLocation = "POSnot.WAV"
                    soundfile.Play()

                End If
                keysfind = ""
                typedIn = ""
                PartsList.Focus()
                PartsList.Select()
                ScanFindLabel.Text = "Scanned-" & Trim(ScanBox.Text)
                ScanBox.Text = UCase(Trim(parttemp0(plistnum).partnum0))
            End If
        Else
findagain:
            ' A non-printable key resets only keysfind here; typedIn is left as it is.
            Do Until Asc(e.KeyChar) >= 32 And Asc(e.KeyChar) <= 126
                keysfind = ""
                Exit Sub
            Loop
            keysfind = keysfind & e.KeyChar
            If Mid(UCase(parttemp0(plistnum).partnum0), 1, Len(keysfind)) <> UCase(keysfind) Then
                ' Same prefix search as in the list handler, but the key is not swallowed, so it
                ' still lands in the box, and a second failure simply exits.
                For I = 1 To temparayENDI
                    If Mid(UCase(parttemp0(I).partnum0), 1, Len(keysfind)) = UCase(keysfind) Then
                        plistnum = I
                        repeat = 0
                        Exit For
                    End If
                Next I
                If I = temparayENDI + 1 Then
                    If repeat = 1 Then
                        keysfind = ""
                        Beep()
                        repeat = 0
                        Exit Sub
                    End If
                    Beep()
                    keysfind = ""
                    repeat = 1
                    GoTo findagain
                Else
                    GoTo xt
                End If
            Else
                GoTo xt
            End If
xt:
            plistindex = plistnum - 1
            PartsList.Items(plistindex).Focused = True
            PartsList.Items(plistindex).Selected = True
            PartsList.EnsureVisible(plistindex)
            ' Disabling and then re-enabling Timer1 restarts its countdown, so it fires 400 ms
            ' after the last matched key; PartsList_DoubleClick and OkScanBut_Click turn it off
            ' first.
            Timer1.Enabled = False
            Timer1.Interval = 400
            Timer1.Enabled = True

        End If
    End Sub
    ''' <summary>
    ''' Any click records the clicked row. In scan mode that row's part number is copied to the box
    ''' and to keysfind, so a following Enter in the box matches it.
    ''' </summary>
    Private Sub PartsList_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PartsList.MouseClick
        plistindex = PartsList.FocusedItem.Index
        plistnum = plistindex + 1
        partrecnum = Val(parttemp0(plistnum).recordNum0)
        If ScanCk.Checked Then
            ScanBox.Text = UCase(parttemp0(plistnum).partnum0)
            keysfind = UCase(parttemp0(plistnum).partnum0)
            typedIn = ""
        End If
        ' A right-click with a selection opens partInputForm for the focused row.
        If e.Button = System.Windows.Forms.MouseButtons.Right AndAlso PartsList.SelectedIndices.Count > 0 Then
            ' When newinvtag > 0 and a nonzero pin is set, PasswordForm must leave password
            ' nonzero, or the edit is abandoned.
            If newinvtag > 0 Then
                If Val(Trim(pinSetup0.pinChangeIv0)) <> 0 Then

                    PasswordForm.Label2.Text = "Invoice Change Pin"
                    password = 12
                    PasswordForm.ShowDialog()
                    Activate()
                    BringToFront()
                    If password = 0 Then
                        Exit Sub
                    End If
                End If
            End If
            plistindex = PartsList.FocusedItem.Index
            plistnum = plistindex + 1
            partrecnum = Val(parttemp0(plistnum).recordNum0)
            ' The part record is loaded using the partrecnum taken from recordNum0, and
            ' loadparts() runs after the modal editor closes.
            loadone(FILENAME & ".Pbr", partarayENDI, partrecnum, 1, 448)
            partnew = 0
            setToQut = 0

            partInputForm.ShowDialog()
            Activate()
            BringToFront()
            loadparts()
        End If
    End Sub
    ''' <summary>
    ''' Adds the focused row's part through AddPartToInv, after two guards.
    ''' </summary>
    Private Sub PartsList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PartsList.DoubleClick

        Timer1.Enabled = False
        plistindex = PartsList.FocusedItem.Index
        plistnum = plistindex + 1
        partrecnum = Val(parttemp0(plistnum).recordNum0)

        ' A name starting with "%" points to another part: up to 29 characters after the % are
        ' taken as a part number, and reScan replaces partrecnum with that part's record from
        ' part0. Example: name "%ab12" puts "AB12" in the box, and if no part0 entry has that
        ' number, partrecnum becomes 0 and the add is refused.
        If Mid(parttemp0(plistnum).partname0, 1, 1) = "%" Then
            ScanBox.Text = UCase(Trim(Mid(parttemp0(plistnum).partname0, 2, 29)))
            reScan()
            ScanBox.Text = ""
        End If
        ' partrecnum is 0 when recordNum0 is blank or non-numeric (Val gives 0) or when a % alias
        ' could not be resolved; such rows get the error sound and a beep.
        If partrecnum = 0 Then


            On Error Resume Next
            If CompSetup0.Isoundoff0 <> "1" Then
                Dim soundfile As New Media.SoundPlayer
                soundfile = New System.Media.SoundPlayer
                soundfile.SoundLocation = "POSnot.WAV"
                soundfile.Play()
            End If
            Beep()
            Exit Sub
        End If
        AddPartToInv()
        ScanBox.SelectAll()
    End Sub

    ''' <summary>
    ''' Works by mode: Find rebuilds parttemp0 from all of part0, Refind narrows the current
    ''' parttemp0, and Scan checks the box against the focused row and then adds that part.
    ''' </summary>
    Private Sub OkScanBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkScanBut.Click
        Dim tempstring As String
        Dim n As Integer
        Timer1.Enabled = False
        If FindCk.Checked Then

            ' This is only a warning, and the search still runs. With no field chosen every
            ' candidate string is just "-", so only an empty search matches.
            If (partnumCk.Checked = False) And (descripCk.Checked = False) And (catalogCk.Checked = False) And (groupCk.Checked = False) And (noteCk.Checked = False) Then


                MsgBox("No find option have been setup.", MsgBoxStyle.Question, "Check Setups")

            End If
            ' ReDim without Preserve discards earlier results and leaves 500 spare slots above
            ' partarayENDI.
            ReDim parttemp0(partarayENDI + 500)
            temparayENDI = 0
            finddata = UCase(Trim(ScanBox.Text))
            ' An empty search becomes "-". Every candidate string starts with "-", so empty input
            ' lists every part with a nonblank part number.
            If finddata = "" Then
                finddata = "-"
            End If
            For I = 1 To partarayENDI
                If Trim(part0(I).partnum0) <> "" Then
                    ' The chosen fields are joined with no separator after the leading "-", so a
                    ' match can span two fields: part number AB and name CD give "-ABCD", which
                    ' contains "BC".
                    tempstring = "-"
                    If partnumCk.Checked Then
                        tempstring = tempstring & Trim(part0(I).partnum0)
                    End If
                    If descripCk.Checked Then
                        tempstring = tempstring & Trim(part0(I).partname0)
                    End If
                    If catalogCk.Checked Then
                        tempstring = tempstring & Trim(part0(I).catalogNum0)
                    End If
                    If groupCk.Checked Then
                        tempstring = tempstring & Trim(part0(I).groupNam0)
                    End If
                    If noteCk.Checked Then
                        tempstring = tempstring & Trim(part0(I).partnote0) & Trim(part0(I).bin0)
                    End If
                    ' finddata is already uppercased, and InStr returns 0 when the text is not
                    ' found.
                    If InStr(UCase(tempstring), finddata) > 0 Then
                        temparayENDI = temparayENDI + 1
                        parttemp0(temparayENDI) = part0(I)
                    End If
                End If
            Next I
            ' With listfullCk set and more than 6 hits, the list is enlarged through
            ' ListSizeLgBut_Click before resetStocklist is called.
            If listfullCk.Checked And temparayENDI > 6 Then
                ListSizeLgBut_Click(Nothing, Nothing)
            End If

            resetStocklist()
        ElseIf RefindCK.Checked Then
            If (partnumCk.Checked = False) And (descripCk.Checked = False) And (catalogCk.Checked = False) And (groupCk.Checked = False) And (noteCk.Checked = False) Then


                MsgBox("No find option have been setup.", MsgBoxStyle.Question, "Check Setups")

            End If

            finddata = UCase(Trim(ScanBox.Text))
            If finddata = "" Then
                finddata = "-"
            End If
            ' Refind compacts parttemp0 in place. The write index temparayENDI never passes the
            ' read index I, so each entry is read before it can be overwritten, and entries past
            ' the new count are left as they were.
            n = temparayENDI
            temparayENDI = 0
            For I = 1 To n
                If Trim(parttemp0(I).partnum0) <> "" Then
                    tempstring = "-"
                    If partnumCk.Checked Then
                        tempstring = tempstring & Trim(parttemp0(I).partnum0)
                    End If
                    If descripCk.Checked Then
                        tempstring = tempstring & Trim(parttemp0(I).partname0)
                    End If
                    If catalogCk.Checked Then
                        tempstring = tempstring & Trim(parttemp0(I).catalogNum0)
                    End If
                    If groupCk.Checked Then
                        tempstring = tempstring & Trim(parttemp0(I).groupNam0)
                    End If
                    If noteCk.Checked Then
                        tempstring = tempstring & Trim(parttemp0(I).partnote0) & Trim(parttemp0(I).bin0)
                    End If
                    If InStr(UCase(tempstring), finddata) > 0 Then
                        temparayENDI = temparayENDI + 1
                        parttemp0(temparayENDI) = parttemp0(I)
                    End If
                End If
            Next I
            If listfullCk.Checked And temparayENDI > 6 Then
                ListSizeLgBut_Click(Nothing, Nothing)
            End If
            resetStocklist()
        ElseIf ScanCk.Checked Then
            finddata = UCase(Trim(ScanBox.Text))
            plistindex = PartsList.FocusedItem.Index
            plistnum = plistindex + 1
            partrecnum = Val(parttemp0(plistnum).recordNum0)

            ' The match path repeats PartsList_DoubleClick's % alias check and zero-record check
            ' before calling AddPartToInv.
            If UCase(Trim(ScanBox.Text)) = UCase(Trim(parttemp0(plistnum).partnum0)) Then
                If Mid(parttemp0(plistnum).partname0, 1, 1) = "%" Then
                    ScanBox.Text = UCase(Trim(Mid(parttemp0(plistnum).partname0, 2, 29)))
                    reScan()
                    ScanBox.Text = ""
                End If

                If partrecnum = 0 Then
                    On Error Resume Next
                    If CompSetup0.Isoundoff0 <> "1" Then
                        Dim soundfile As New Media.SoundPlayer
                        soundfile = New System.Media.SoundPlayer
                        soundfile.SoundLocation = "POSnot.WAV"
                        soundfile.Play()
                    End If
                    Beep()
                    Exit Sub
                End If
                Timer1.Enabled = False
                AddPartToInv()
                ScanBox.SelectAll()
                keysfind = ""
                typedIn = ""
                PartsList.Focus()
                PartsList.Select()
                ScanFindLabel.Text = ""
                ScanBox.Text = ""
            Else
                ' The mismatch feedback is the same as in the key handlers: error sound, scanned
                ' text in the label, and the expected part number in the box.
                If CompSetup0.Isoundoff0 <> "1" Then
                    Dim soundfile As New Media.SoundPlayer
                    soundfile = New System.Media.SoundPlayer
                    soundfile.SoundLocation = "POSnot.WAV"
                    soundfile.Play()
                End If
                keysfind = ""
                typedIn = ""
                PartsList.Focus()
                PartsList.Select()
                ScanFindLabel.Text = "Scanned-" & Trim(ScanBox.Text)
                ScanBox.Text = UCase(Trim(parttemp0(plistnum).partnum0))

            End If

        End If

    End Sub
    ''' <summary>
    ''' Searches the whole part0 list, not the filtered parttemp0, for an exact case-insensitive
    ''' part number equal to the box text. The first match wins; with none, partrecnum stays 0.
    ''' keysfind is left holding the box text.
    ''' </summary>
    Private Sub reScan()
        keysfind = ScanBox.Text
        partrecnum = 0
        For I = 1 To partarayENDI
            If UCase(Trim(part0(I).partnum0)) = UCase(keysfind) Then
                partrecnum = Val(part0(I).recordNum0)
                Return
            End If
        Next
    End Sub
    ''' <summary>
    ''' Clicking the box clears the type-ahead buffers. In scan mode it also empties the box and
    ''' moves focus to the list, where a row is highlighted before scanning.
    ''' </summary>
    Private Sub ScanBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScanBox.Click
        keysfind = ""
        typedIn = ""


        ScanFindLabel.Text = "Type Number to Find "
        If (ScanCk.Checked = True) Then
            ScanFindLabel.Text = "Highlight list to Barcode"
            ScanBox.Text = ""
            PartsList.Focus()

        End If

    End Sub

    ''' <summary>
    ''' Entering scan mode focuses the list and clears the box and the buffers.
    ''' </summary>
    Private Sub ScanCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScanCk.Click
        PartsList.Focus()

        ScanBox.SelectAll()

        keysfind = ""
        typedIn = ""
        ScanFindLabel.Text = "Highlight list to Barcode"
        ScanBox.Text = ""

    End Sub

    ''' <summary>
    ''' Shared by Find and Refind: both read their search text from the box, so focus goes there.
    ''' </summary>
    Private Sub FINDCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindCk.Click, RefindCK.Click
        ScanBox.Focus()
        ScanBox.SelectAll()

        keysfind = ""
        typedIn = ""
        ScanFindLabel.Text = "Type Number to Find "

    End Sub

    ''' <summary>
    ''' F1 opens help in every mode, and other keys depend on InvMode. Each handled key sets
    ''' SuppressKeyPress, so no KeyPress follows it.
    ''' </summary>
    Private Sub InvTopForm_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.F1 Then
            loadhelp("Invshow.HTM")

        End If
        If InvMode = 2 Then
            ' 107 is Keys.Add (keypad plus) and 187 is the plus/equals key. The Shift+187 test
            ' must come before the plain 187 test, or Shift+= would select Find. Setting Checked
            ' in code does not raise the Click handlers, so the buffers are not reset here.
            If e.KeyValue = 107 Or (e.Shift And e.KeyValue = 187) Then
                RefindCK.Checked = True
                e.SuppressKeyPress = True
                ScanBox.Select()
                ScanBox.SelectAll()
                Exit Sub
            End If
            If e.KeyValue = 187 Then
                FindCk.Checked = True
                e.SuppressKeyPress = True
                ScanBox.Select()
                ScanBox.SelectAll()
                Exit Sub
            End If
            If e.KeyData = Keys.F7 Then
                e.SuppressKeyPress = True
                partCol_MouseClick(TextBox1, Nothing)
                Exit Sub
            End If
            If e.KeyData = Keys.F6 Then
                ScanCk.Checked = True
                e.SuppressKeyPress = True

                ScanBox.Select()
                ScanBox.SelectAll()
                Exit Sub
            End If
            If e.KeyData = Keys.F5 Then
                fileBox_Enter(sender, e)
                e.SuppressKeyPress = True
                Exit Sub
            End If
            If e.KeyData = Keys.F4 Then
                editBut_Click(sender, e)
                e.SuppressKeyPress = True
                Exit Sub
            End If
            If e.KeyData = Keys.F3 Then
                stockBut_Click(sender, e)
                e.SuppressKeyPress = True
                Exit Sub
            End If
            If e.KeyData = Keys.F2 Then
                viewBut_Click(sender, e)
                e.SuppressKeyPress = True
                Exit Sub
            End If
            ' 40 and 38 are the KeyValue codes of Keys.Down and Keys.Up.
            If (e.Control And e.KeyValue = 40) Then
                ListSizeLgBut_Click(sender, e)
                e.SuppressKeyPress = True
                Exit Sub
            End If
            If (e.Control And e.KeyValue = 38) Then
                ListSizeSmBut_Click(sender, e)
                e.SuppressKeyPress = True
                Exit Sub
            End If
            If e.KeyData = Keys.Escape Then
                ExitStockBut_Click(sender, e)
                e.SuppressKeyPress = True
                Exit Sub
            End If
        End If
        If InvMode = 1 Then
            If e.KeyData = Keys.Escape Then
                SaveBut_Click(sender, e)
                e.SuppressKeyPress = True
                Exit Sub
            End If
            If e.KeyData = Keys.F7 Then
                e.SuppressKeyPress = True
                partCol_MouseClick(TextBox1, Nothing)
                Exit Sub
            End If
            If e.KeyData = Keys.F3 Then
                stockBut_Click(sender, e)
                e.SuppressKeyPress = True
                Exit Sub
            End If
            If e.KeyData = Keys.F2 Then
                viewBut_Click(sender, e)
                e.SuppressKeyPress = True
                Exit Sub
            End If
        End If
        If InvMode = 0 Then
            If e.KeyData = Keys.F4 Then
                editBut_Click(sender, e)
                e.SuppressKeyPress = True
                Exit Sub
            End If
            If e.KeyData = Keys.F3 Then
                stockBut_Click(sender, e)
                e.SuppressKeyPress = True
                Exit Sub
            End If
            If e.KeyData = Keys.F7 Then
                e.SuppressKeyPress = True
                partCol_MouseClick(TextBox1, Nothing)
                Exit Sub
            End If
            If e.KeyData = Keys.Escape Then
                FormExitBut_Click(sender, e)
                e.SuppressKeyPress = True
                Exit Sub
            End If
            ' 39 and 37 are the KeyValue codes of Keys.Right and Keys.Left.
            If e.Control And e.KeyValue = 39 Then
                InvUpBut_Click(sender, e)
                e.SuppressKeyPress = True
                Exit Sub
            End If
            If e.Control And e.KeyValue = 37 Then
                InvDnBut_Click(sender, e)
                e.SuppressKeyPress = True
                Exit Sub
            End If

            ' AutoScrollPosition reads back as negative but is set with positive values. PageUp
            ' moves up by 420: from Y = -1000 it sets 580, and if less than 420 has been scrolled
            ' it goes to the top.
            If e.KeyData = Keys.PageUp Then
                If invBotPanel.AutoScrollPosition.Y > -420 Then
                    invBotPanel.AutoScrollPosition = New System.Drawing.Point(0, 0)

                Else
                    invBotPanel.AutoScrollPosition = New System.Drawing.Point(0, -invBotPanel.AutoScrollPosition.Y - 420)
                End If

            End If
            ' PageDown moves down by 420: from Y = -400 it sets 820, and past 840 it sets 1260.
            ' Neither page key is suppressed.
            If e.KeyData = Keys.PageDown Then
                If invBotPanel.AutoScrollPosition.Y < -840 Then
                    invBotPanel.AutoScrollPosition = New System.Drawing.Point(0, 1260)
                Else
                    invBotPanel.AutoScrollPosition = New System.Drawing.Point(0, -invBotPanel.AutoScrollPosition.Y + 420)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' A leading "=", "+" or "#" in the box switches to Find, Refind or Scan. The character stays
    ''' in the text and so becomes part of finddata.
    ''' </summary>
    Private Sub ScanBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScanBox.TextChanged
        If Mid(Trim(ScanBox.Text), 1, 1) = "=" Then
            FindCk.Checked = True

        End If
        If Mid(Trim(ScanBox.Text), 1, 1) = "+" Then
            RefindCK.Checked = True

        End If
        If Mid(Trim(ScanBox.Text), 1, 1) = "#" Then
            ScanCk.Checked = True

        End If

    End Sub

End Class
