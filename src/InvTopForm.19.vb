' Runs the top of the invoice form: emailing the current customer, showing and hiding the hot key
' panel, paging through hot key buttons and acting on a pressed key. An email click loads the
' customer record, then cEmailCust fills EmailForm from setup and contact data. It either hands
' off to Outlook, or shows the dialog and sends by SMTP, looping back after a failed send. The
' four menu pages share hotmenu as an offset into hotkey0: entries 1–160 are the 40 keys of each
' page and entries 161–164 hold each page's stock file name. A right click edits and saves an
' entry; a left click sets the search options, fills ScanBox, may jump to a matching part and run
' the scan, then restores the company defaults.
Imports System.Data.SqlClient
Imports System.IO

Imports System.Net.Mail
Imports System.Drawing.Printing
Imports System.Math
Imports System.Security.Cryptography

Partial Public Class InvTopForm
    Inherits System.Windows.Forms.Form




#Region "Top Of Form"


    'top of the invoice form

#Region "Email Invoice"
    ''' <summary>
    ''' When InvMode is non-zero viewBut_Click runs first. The customer record for the invoice's
    ''' account is then read from Anamedata.bw3 with loadone, so cEmailCust and the copy subject can
    ''' use custrec0.
    ''' </summary>
    Private Sub CEmailBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CEmailBut.Click
        If InvMode <> 0 Then
            viewBut_Click(sender, e)
        End If
        ' Val gives 0 for blank or non-numeric account text, so custrecnum is 0 in that case.
        custrecnum = Val(IvTopRec0.Actnum0)
        loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
        Label156.Text = "Email Working"
        emailPanel.Visible = True
        cEmailCust()
    End Sub
    ''' <summary>
    ''' Builds the email from pinSetup0, HEAD0 and the contact array, then sends it one of two ways.
    ''' If Outlook is set, it goes straight to Outlook. Otherwise the modal EmailForm is shown and
    ''' the mail goes by SMTP, with an optional copy to the sender.
    ''' </summary>
    Sub cEmailCust()

        EmailForm.lheadCk.Visible = True
        EmailForm.lheadCk.Checked = True
        EmailForm.defaultbut.Visible = True

        Dim tempstring As String = ""


        EmailForm.Host = Trim(pinSetup0.EmailSMTP0) & " "
        EmailForm.From = Trim(pinSetup0.EmailAdd0) & " "
        If Trim(pinSetup0.EmailAdd0) = "" Then EmailForm.From = Trim(HEAD0(6).textdata0)

        ' The contact number on the invoice is raised to at least 1. The box is limited to 1–5 so
        ' that the index into cLine0 stays 0–4; a box value of 7 becomes "1", which is index 0.
        If Val(IvTopRec0.contactnum0) < 1 Then
            IvTopRec0.contactnum0 = "1"
        End If
        If Val(contactNumbox.Text) < 1 Or Val(contactNumbox.Text) > 5 Then
            contactNumbox.Text = "1"
        End If
        ' Account 1, or a contact whose position starts with "*", uses the invoice's own email
        ' address. The "*" test and the address below both use the box's contact number.
        If Val(IvTopRec0.Actnum0) = 1 Or Mid(contactaray0.cLine0(Val(contactNumbox.Text) - 1).cposition0, 1, 1) = "*" Then
            ivemailto = Trim(IvTopRec0.emailIv0)
        Else
            ivemailto = Trim(contactaray0.cLine0(Val(contactNumbox.Text) - 1).cemail0)
        End If


        EmailForm.To = ivemailto
        Dim bcs As String = ""
        Dim xbcs As String = ""

        EmailForm.Subject = "Mail From " & Trim(HEAD0(1).textdata0)
        ' The plain message starts as six blank lines, leaving space above where the dialog places
        ' the cursor for typing.
        EmailForm.Message = vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf
' Target of the retry jump after a failed SMTP send. Message then holds what the user typed, so
' the dialog reopens with that text.
eTop:
        EmailForm.HTMLMessage = " "

        ' Any non-zero useOutlook0 value sends a letterhead HTML body through Outlook and jumps to
        ' goout. In that case the dialog and SMTP path are skipped entirely.
        If Val(pinSetup0.useOutlook0) Then
            EmailForm.Message = EmailForm.letterheadhtml()
            EmailForm.attachLHeadFile = True
            EmailForm.SendOutlookEmail(Trim(EmailForm.Message) & "<BR>", " ", EmailForm.To, EmailForm.Subject, EmailForm.Attachments)
            GoTo goout
        End If



        DocManType = 0
        ' The dialog is modal. Afterwards the invoice form is made visible, activated and brought
        ' to the front again.
        EmailForm.ShowDialog()
        Visible = True
        Activate()
        BringToFront()



        ' Cancel or Ignore ends without sending, clearing attachments and hiding the working
        ' panel.
        If EmailForm.DialogResult = System.Windows.Forms.DialogResult.Cancel Or EmailForm.DialogResult = System.Windows.Forms.DialogResult.Ignore Then
            EmailForm.Attachments = Nothing
            Cursor = Cursors.Default
            emailPanel.Visible = False
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor
        Application.DoEvents()

        ' The To text is split at its first comma. The first address is the direct recipient and
        ' the rest go to bcs with ", " separators: "a@x,b@y,c@z" gives xbcs "a@x" and bcs "b@y,
        ' c@z". A comma at position 0 or no comma leaves the whole text in xbcs.
        I = EmailForm.ToTxt.Text.IndexOf(",")
        If I > 0 Then
            xbcs = EmailForm.ToTxt.Text.Substring(0, I)
            bcs = Trim(EmailForm.ToTxt.Text.Substring(I + 1))
            bcs = Replace(bcs, ",", ", ")

        Else
            xbcs = EmailForm.ToTxt.Text
            bcs = ""
        End If

        ' A True result from SendSMTPEmail is treated as a failure here. The error is shown, the
        ' typed message is kept and control loops back to eTop to reopen the dialog.
        If EmailForm.SendSMTPEmail(Trim(pinSetup0.EmailSMTP0), EmailForm.Message, EmailForm.HTMLMessage, EmailForm.FromTxt.Text, xbcs, bcs, EmailForm.SubjectTxt.Text, EmailForm.Attachments) Then
            MsgBox("ERROR in sending mail please check the " & Rub, MsgBoxStyle.Critical, "EMAIL ERROR")
            emailPanel.Visible = False
            Cursor = Cursors.Default
            EmailForm.Message = EmailForm.MessageTxt.Text
            GoTo eTop
        End If

        ' The copy goes to the From address with a subject such as "(COPY) Sent: name / a@x /
        ' subject". A failure here is only reported and is not retried.
        If EmailForm.copyCk.Checked Then
            Application.DoEvents()

            tempstring = "Sent: " + Trim(custrec0.name0)
            If EmailForm.SendSMTPEmail(Trim(pinSetup0.EmailSMTP0), EmailForm.Message, EmailForm.HTMLMessage, EmailForm.FromTxt.Text, EmailForm.FromTxt.Text, " ", "(COPY) " + tempstring + " / " + xbcs + " / " + EmailForm.SubjectTxt.Text, EmailForm.Attachments) Then
                MsgBox("ERROR in sending email 'COPY' please check " & Rub & " settings", MsgBoxStyle.Critical, "EMAIL ERROR")
            End If
        End If
        Cursor = Cursors.Default

' Both the Outlook and SMTP paths finish here, clearing attachments so the next email starts
' without them.
goout:

        EmailForm.Attachments = Nothing
        emailPanel.Visible = False
        Cursor = Cursors.Default
    End Sub
#End Region


    ''' <summary>
    ''' Hides the hot key panel and stretches invBotPanel down to 5 pixels above botpanel. A stock
    ''' panel taller than 300 is docked to the top and filled down to botpanel; otherwise it is
    ''' reset to 170.
    ''' </summary>
    Private Sub HotkeyExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HotkeyExit.Click
        HotKeyPanel.Visible = False
        invBotPanel.Height = botpanel.Top - invBotPanel.Top - 5
        If StockPanel.Height > 300 Then
            StockPanel.Dock = DockStyle.Top
            StockPanel.Height = botpanel.Top - StockPanel.Top
        Else
            StockPanel.Height = 170
        End If
    End Sub
    ''' <summary>
    ''' Toggles the hot key panel. When showing it, panel heights are worked out from the panel's
    ''' current Top before it is moved to 460, then page one is loaded with m1_Click.
    ''' </summary>
    Private Sub hotkeyBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles hotkeyBut.Click
        If Not (HotKeyPanel.Visible) Then
            HotKeyPanel.Visible = True
            invBotPanel.Height = HotKeyPanel.Top - invBotPanel.Top - 5
            If StockPanel.Height > 300 Then
                StockPanel.Dock = DockStyle.Top
                StockPanel.Height = HotKeyPanel.Top - StockPanel.Top
            End If
            HotKeyPanel.Top = 460
            HotKeyPanel.Left = 0
            m1_Click(Nothing, Nothing)

            partbox(Row).Select()
            ' ScanBox is selected last, so it ends up with focus and a key press can start typing
            ' a scan straight away.
            ScanBox.Select()

        Else

            HotkeyExit_Click(sender, e)

            ScanBox.Select()
        End If
    End Sub

    Private Sub pay2but_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pay2but.Click
        viewBut_Click(sender, e)
        PayInvBut_Click(sender, e)
    End Sub

    ''' <summary>
    ''' The check box mirrors the panel: checked shows it, unchecked hides it.
    ''' </summary>
    Private Sub hotkeyCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hotkeyCk.Click
        If hotkeyCk.Checked = True Then
            hotkeyBut_Click(sender, e)
        Else
            HotkeyExit_Click(sender, e)
        End If
    End Sub



#Region "TAB Buttons"
    'tab button for hot keys
    Private Sub m1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles m1.Click
        ' Each page fills hotbut(1–40) from its own 40 hotkey0 entries and records the offset in
        ' hotmenu for b1_MouseDown. Entry 160 plus the page number holds the page's stock file. If
        ' that is set and differs from fileBox, ignoring case, the file is switched and loadparts
        ' reloads the list. Gold marks the active page button.
        hotmenu = 0
        For I = 1 To 40
            hotbut(I).Text = Trim(hotkey0(I).caption0)
            hotbut(I).FlatAppearance.BorderColor = colorbut(Val(hotkey0(I).color0))
        Next
        If Trim(hotkey0(161).finddata0) <> "" Then
            If UCase(Trim(fileBox.Text)) <> UCase(Trim(hotkey0(161).finddata0)) Then
                fileBox.Text = Trim(hotkey0(161).finddata0)
                loadparts()
            End If
        End If
        m1.BackColor = Color.Gold
        m2.BackColor = Color.Transparent
        m3.BackColor = Color.Transparent
        m4.BackColor = Color.Transparent
    End Sub
    Private Sub m2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles m2.Click
        hotmenu = 40
        For I = 41 To 80
            ' With hotmenu 40, entry 41 goes to hotbut(1) and entry 80 to hotbut(40).
            hotbut(I - hotmenu).Text = Trim(hotkey0(I).caption0)
            hotbut(I - hotmenu).FlatAppearance.BorderColor = colorbut(Val(hotkey0(I).color0))
        Next
        If Trim(hotkey0(162).finddata0) <> "" Then
            If UCase(Trim(fileBox.Text)) <> UCase(Trim(hotkey0(162).finddata0)) Then
                fileBox.Text = Trim(hotkey0(162).finddata0)
                loadparts()
            End If
        End If
        m1.BackColor = Color.Transparent
        m2.BackColor = Color.Gold
        m3.BackColor = Color.Transparent
        m4.BackColor = Color.Transparent
    End Sub
    Private Sub m3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles m3.Click
        hotmenu = 80
        For I = 81 To 120
            hotbut(I - hotmenu).Text = Trim(hotkey0(I).caption0)
            hotbut(I - hotmenu).FlatAppearance.BorderColor = colorbut(Val(hotkey0(I).color0))
        Next
        If Trim(hotkey0(163).finddata0) <> "" Then
            If UCase(Trim(fileBox.Text)) <> UCase(Trim(hotkey0(163).finddata0)) Then
                fileBox.Text = Trim(hotkey0(163).finddata0)
                loadparts()
            End If
        End If
        m1.BackColor = Color.Transparent
        m2.BackColor = Color.Transparent
        m3.BackColor = Color.Gold
        m4.BackColor = Color.Transparent
    End Sub
    Private Sub m4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles m4.Click
        hotmenu = 120
        For I = 121 To 160
            hotbut(I - hotmenu).Text = Trim(hotkey0(I).caption0)
            hotbut(I - hotmenu).FlatAppearance.BorderColor = colorbut(Val(hotkey0(I).color0))
        Next
        If Trim(hotkey0(164).finddata0) <> "" Then
            If UCase(Trim(fileBox.Text)) <> UCase(Trim(hotkey0(164).finddata0)) Then
                fileBox.Text = Trim(hotkey0(164).finddata0)
                loadparts()
            End If
        End If
        m1.BackColor = Color.Transparent
        m2.BackColor = Color.Transparent
        m3.BackColor = Color.Transparent
        m4.BackColor = Color.Gold
    End Sub
#End Region


#Region "Hot Key Buttons"
    Private Sub b1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles b1.MouseDown, b33.MouseDown, b25.MouseDown, b17.MouseDown, b9.MouseDown, b7.MouseDown, b6.MouseDown, b5.MouseDown, b4.MouseDown, b3.MouseDown, b2.MouseDown, b8.MouseDown, b40.MouseDown, b39.MouseDown, b38.MouseDown, b37.MouseDown, b36.MouseDown, b35.MouseDown, b34.MouseDown, b32.MouseDown, b31.MouseDown, b30.MouseDown, b29.MouseDown, b28.MouseDown, b27.MouseDown, b26.MouseDown, b24.MouseDown, b23.MouseDown, b22.MouseDown, b21.MouseDown, b20.MouseDown, b19.MouseDown, b18.MouseDown, b16.MouseDown, b15.MouseDown, b14.MouseDown, b13.MouseDown, b12.MouseDown, b11.MouseDown, b10.MouseDown
        ' The button's tag plus the page offset picks the hotkey0 entry: tag 5 on page three
        ' (hotmenu 80) gives entry 85.
        Dim tempx As Integer = Val(sender.tag) + hotmenu
        ' A right click opens the editor for that entry. The current page is then reloaded so the
        ' new caption and border colour show.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            'change button key layout
            HotKeyEditForm.hotindex = tempx
            HotKeyEditForm.ShowDialog()
            Activate()
            BringToFront()
            If hotmenu = 0 Then m1_Click(sender, e)
            If hotmenu = 40 Then m2_Click(sender, e)
            If hotmenu = 80 Then m3_Click(sender, e)
            If hotmenu = 120 Then m4_Click(sender, e)

            Exit Sub
        End If
        ' A discount key only works on an empty line, meaning no part number, name, cost or sell.
        ' It stores finddata0 in Perdis, marks the line as a discount and retotals. Focus moves on
        ' to the next line unless this is row 80.
        If hotkey0(tempx).discount0 = "1" Then
            'add to discount
            Perdis = Trim(hotkey0(tempx).finddata0)
            If Trim(ivlist0(Row).partnum0) <> "" Or Trim(ivlist0(Row).partname0) <> "" Or Val(ivlist0(Row).cost0) <> 0 Or Val(ivlist0(Row).Sell0) <> 0 Then
                MsgBox("You can not do this control function on a line that is already used. ", MsgBoxStyle.Exclamation, "EDIT KEYS")
                Exit Sub
            End If
            partbox(Row).Text = "- DISCOUNT -"
            ivlist0(Row).partnum0 = "- DISCOUNT -   "
            InvReTotal()
            calcBotLine(Row)

            If Row < 80 Then
                partbox(Row + 1).Focus()
            End If
        Else
            If hotkey0(tempx).fullList0 = "1" Then
                ListSizeLgBut_Click(sender, e)
            End If

            ' These per-key ask and find flags are overwritten from CompSetup0 further down. They
            ' therefore only affect the OkScanBut_Click run in this same press.
            If hotkey0(tempx).AskQut0 = "1" Then
                askQutCk.Checked = True
            Else
                askQutCk.Checked = False
            End If
            If hotkey0(tempx).AskPrice0 = "1" Then
                AskPriceCk.Checked = True
            Else
                AskPriceCk.Checked = False
            End If
            If hotkey0(tempx).AskDis0 = "1" Then
                AskDisCk.Checked = True
            Else
                AskDisCk.Checked = False
            End If

            'set the find check boxes
            If hotkey0(tempx).findpartnum0 = "1" Then
                partnumCk.Checked = True
            Else
                partnumCk.Checked = False
            End If
            If hotkey0(tempx).findpartdes0 = "1" Then
                descripCk.Checked = True
            Else
                descripCk.Checked = False
            End If
            If hotkey0(tempx).findpartcatalog0 = "1" Then
                catalogCk.Checked = True
            Else
                catalogCk.Checked = False
            End If
            If hotkey0(tempx).findpartgroup0 = "1" Then
                groupCk.Checked = True
            Else
                groupCk.Checked = False
            End If
            If hotkey0(tempx).findpartnote0 = "1" Then
                noteCk.Checked = True
            Else
                noteCk.Checked = False
            End If

            'set mode scan ? find ? refind
            If Val(hotkey0(tempx).hotmode0) = 1 Then
                ScanCk.Checked = True
            End If
            If Val(hotkey0(tempx).hotmode0) = 2 Then
                FindCk.Checked = True
            End If
            If Val(hotkey0(tempx).hotmode0) = 3 Then
                RefindCK.Checked = True
            End If

            'place words in builder and find
            If Val(hotkey0(tempx).exstend0) = 1 Then
                ScanBox.Text = ScanBox.Text + Trim(hotkey0(tempx).finddata0)
            Else
                ScanBox.Text = Trim(hotkey0(tempx).finddata0)
            End If


            ' In Scan mode with Precode0 = 0, the first part in parttemp0(1 to temparayENDI) whose
            ' number starts with ScanBox's text, ignoring case, is located. Text "ab" matches
            ' "AB123".
            If Val(hotkey0(tempx).hotmode0) = 1 And Val(hotkey0(tempx).Precode0) = 0 Then


                keysfind = ScanBox.Text
                For I = 1 To temparayENDI
                    If Mid(UCase(parttemp0(I).partnum0), 1, Len(keysfind)) = UCase(keysfind) Then
                        plistnum = I
                        Exit For
                    End If
                Next

                If I = temparayENDI + 1 Then
                    Beep()
                    MsgBox("not found")
                    keysfind = ""
                    Exit Sub
                End If


                ' parttemp0 starts at 1 while ListView items start at 0, hence the minus one.
                plistindex = plistnum - 1
                PartsList.Items(plistindex).Focused = True
                PartsList.Items(plistindex).Selected = True
                PartsList.EnsureVisible(plistindex)

                ' Disabling and re-enabling restarts Timer1's 400 ms interval from now.
                Timer1.Enabled = False
                Timer1.Interval = 400
                Timer1.Enabled = True

            End If

            ' Only keys with Precode0 = 0 run the scan at once. Others leave their text in ScanBox
            ' without running it.
            If Val(hotkey0(tempx).Precode0) = 0 Then
                OkScanBut_Click(sender, e)
            End If

            'set up preferences
            'display for ask qty/price /discount
            If CompSetup0.IAskQut0 = "1" Then
                askQutCk.Checked = True
            Else
                askQutCk.Checked = False
            End If
            If CompSetup0.IAskPrice0 = "1" Then
                AskPriceCk.Checked = True
            Else
                AskPriceCk.Checked = False
            End If
            If CompSetup0.IAskDis0 = "1" Then
                AskDisCk.Checked = True
            Else
                AskDisCk.Checked = False
            End If
            If CompSetup0.LStkXtax0 = "1" Then
                taxck.Checked = True
            Else
                taxck.Checked = False
            End If

            'set the find check boxes
            If CompSetup0.findpartnum0 = "1" Then
                partnumCk.Checked = True
            Else
                partnumCk.Checked = False
            End If
            If CompSetup0.findpartdes0 = "1" Then
                descripCk.Checked = True
            Else
                descripCk.Checked = False
            End If
            If CompSetup0.findpartcatalog0 = "1" Then
                catalogCk.Checked = True
            Else
                catalogCk.Checked = False
            End If
            If CompSetup0.findpartgroup0 = "1" Then
                groupCk.Checked = True
            Else
                groupCk.Checked = False
            End If
            If CompSetup0.findpartnote0 = "1" Then
                noteCk.Checked = True
            Else
                noteCk.Checked = False
            End If
            If CompSetup0.AutoPicShow0 = "1" Then
                picShowCk.Checked = True
            Else
                picShowCk.Checked = False
            End If

            If CompSetup0.DontCollate0 = "1" Then
                collateCk.Checked = True
            Else
                collateCk.Checked = False
            End If

            ScanBox.Select()
        End If
    End Sub
    Private Sub b40_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles b1.MouseEnter, b33.MouseEnter, b25.MouseEnter, b17.MouseEnter, b9.MouseEnter, b7.MouseEnter, b6.MouseEnter, b5.MouseEnter, b4.MouseEnter, b3.MouseEnter, b2.MouseEnter, b8.MouseEnter, b40.MouseEnter, b39.MouseEnter, b38.MouseEnter, b37.MouseEnter, b36.MouseEnter, b35.MouseEnter, b34.MouseEnter, b32.MouseEnter, b31.MouseEnter, b30.MouseEnter, b29.MouseEnter, b28.MouseEnter, b27.MouseEnter, b26.MouseEnter, b24.MouseEnter, b23.MouseEnter, b22.MouseEnter, b21.MouseEnter, b20.MouseEnter, b19.MouseEnter, b18.MouseEnter, b16.MouseEnter, b15.MouseEnter, b14.MouseEnter, b13.MouseEnter, b12.MouseEnter, b11.MouseEnter, b10.MouseEnter
        helpbox.Text = "To program Hot Keys right click on the button you wish to setup."
    End Sub
    Private Sub m1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles m4.MouseEnter, m3.MouseEnter, m2.MouseEnter, m1.MouseEnter
        helpbox.Text = "To program Menu Keys right click on the button you wish to setup."
    End Sub
    Private Sub HotkeyExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles HotkeyExit.MouseEnter
        helpbox.Text = "Click to hide Hot Keys"
    End Sub
#End Region


    ''' <summary>
    ''' A right click on a menu button edits its page entry, 160 plus the tag; a tag of 2 gives
    ''' entry 162, the one m2_Click reads. Cancel stores a single space, which trims to blank, so
    ''' switching to that page keeps the current stock file. The caption is asked for and the record
    ''' is saved to hotkeys.fil with saveone.
    ''' </summary>
    Private Sub m1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles m4.MouseDown, m3.MouseDown, m2.MouseDown, m1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            CNT = 160 + Val(sender.tag)
            If MsgBox("Press OK to set this menu to Find or Scan ONLY on the '" + UCase(fileBox.Text) + "' Stock file." & vbCr & _
                   "To use a different stock file select the file before changing the menu button." & vbCr & _
                    "Press CANCEL to not Specify a file just use the selected one.", MsgBoxStyle.Information Or MsgBoxStyle.OkCancel Or MsgBoxStyle.DefaultButton2, " ") = MsgBoxResult.Cancel Then
                hotkey0(CNT).finddata0 = " "
            Else
                hotkey0(CNT).finddata0 = Trim(fileBox.Text)
            End If
            hotkey0(CNT).caption0 = inputboxf(Me, "HotKey Menu Button Change ", "Enter the Caption for this menu button", Trim(hotkey0(CNT).caption0))
            saveone("hotkeys.fil", 0, CNT, 25, hotln)
            sender.text = Trim(hotkey0(CNT).caption0)
        End If
    End Sub

    ''' <summary>
    ''' Only the length is checked: any 10-character text passes and anything else keeps focus in
    ''' the box.
    ''' </summary>
    Private Sub CrDateBox_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrDateBox.Leave
        If Len(Trim(CrDateBox.Text)) <> 10 Then
            MsgBox("Date format not right Please use DD-MM-YYYY")
            CrDateBox.Select()
        End If
    End Sub

    ''' <summary>
    ''' With the full-list option on, more than 6 parts loaded and InvMode 2, the list is enlarged
    ''' on hover. FindOPTPanel and StockPanel shrink it again.
    ''' </summary>
    Private Sub PartsList_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PartsList.MouseEnter
        If listfullCk.Checked And temparayENDI > 6 And InvMode = 2 Then ListSizeLgBut_Click(Nothing, Nothing)

        ' rf is set when the mouse leaves the list. The next entry refreshes the list once, but
        ' only when the windowsXP0 setting is "1".
        If rf = 1 And Utilfile0.windowsXP0 = "1" Then
            PartsList.Refresh()
            rf = 0
        End If

        helpbox.Text = sender.tag
    End Sub

    Private Sub PartsList_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles PartsList.MouseLeave
        rf = 1

    End Sub

    Private Sub FindOPTPanel_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindOPTPanel.MouseEnter
        If listfullCk.Checked And InvMode = 2 Then ListSizeSmBut_Click(Nothing, Nothing)
        helpbox.Text = sender.tag
    End Sub

    Private Sub StockPanel_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StockPanel.MouseEnter
        If listfullCk.Checked And InvMode = 2 Then ListSizeSmBut_Click(Nothing, Nothing)
        ' Entering StockPanel clears rf, so moving back into the list from there does not refresh
        ' it.
        rf = 0
        helpbox.Text = sender.tag
    End Sub

    Private Sub emailPanel_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles emailPanel.DoubleClick
        emailPanel.Visible = False
    End Sub
#End Region


End Class
