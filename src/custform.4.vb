' A customer list form for invoices. On Load it ticks each search-field checkbox from a stored
' flag, places its overlay panels, fills the salesperson and service combos, and sizes the window
' from the screen's working area and the setup flags. Each time the form becomes visible it
' reloads customer and setup records, refreshes labels, buttons, job classes and the recent list,
' then calls finddatasub and resetlistall. resetlistall sorts the shared temporary customer array,
' finds the current customer's row and selects it in the virtual ListView. All three steps share
' module-level counters such as custtempendi, custlistnum and custrecnum.
Partial Public Class custForm
    Inherits System.Windows.Forms.Form


    Private Sub custForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = CurDir() & "\ " & "Invoices" & " - " & bizName

        ' A checkbox is ticked only when its flag is exactly "1"; any other value, including
        ' blank, leaves it unticked.
        If CompSetup0.findFirstName0 = "1" Then
            FirstCk.Checked = True
            Else
            FirstCk.Checked = False
        End If
        If CompSetup0.findName0 = "1" Then
            NameCk.Checked = True
            Else
            NameCk.Checked = False
        End If
        If CompSetup0.findAddress0 = "1" Then
            AddCk.Checked = True
            Else
            AddCk.Checked = False
        End If
        If CompSetup0.findCity0 = "1" Then
            cityCk.Checked = True
            Else
            cityCk.Checked = False
        End If
        If CompSetup0.findPostCode0 = "1" Then
            PostCk.Checked = True
            Else
            PostCk.Checked = False
        End If
        If CompSetup0.findPhone0 = "1" Then
            PhCk.Checked = True
            Else
            PhCk.Checked = False
        End If
        If CompSetup0.findContact0 = "1" Then
            ContactCk.Checked = True
            Else
            ContactCk.Checked = False
        End If
        If CompSetup0.findSpare0 = "1" Then
            SpareCk.Checked = True
            Else
            SpareCk.Checked = False
        End If
        If CompSetup0.findCode0 = "1" Then
            CodeCk.Checked = True
            Else
            CodeCk.Checked = False
        End If
        If CompSetup0.findmob0 = "1" Then
            MobCk.Checked = True
            Else
            MobCk.Checked = False
        End If
        If CompSetup0.findemail0 = "1" Then
            EmailCk.Checked = True
            Else
            EmailCk.Checked = False
        End If
        If CompSetup0.findnote0 = "1" Then
            noteCk.Checked = True
            Else
            noteCk.Checked = False
        End If
        If CompSetup0.findother0 = "1" Then
            otherCk.Checked = True
            Else
            otherCk.Checked = False
        End If

        notePanel.Top = 243
        notePanel.Left = 363
        findPanel.Top = 157
        findPanel.Left = 276
        newIvPanel.Top = 60
        newIvPanel.Left = 206

        ' Entries 1 to 50 go into both combos with the same text; nothing clears the combos first.
        For I = 1 To 50
            salesCombo.Items.Add(User0(I).userNum0 & " - " & User0(I).username0)
            serviceCombo.Items.Add(User0(I).userNum0 & " - " & User0(I).username0)
        Next
        ' topp centres a window of height Ht, e.g. working height 1000 and Ht 700 give topp 150;
        ' below 780 pixels the window is pinned at top 5 instead.
        Hgt = Screen.FromControl(Me).WorkingArea.Size.Height
        topp = (Hgt - Ht) / 2

        If Hgt < 780 Then
            topp = 5
        End If

        ' The maximise flag wins over the full-height flag, which fills the working height less 20
        ' pixels.
        If pinSetup0.MaxList0 = "1" Then
            Me.WindowState = FormWindowState.Maximized
        Else
            If pinSetup0.Maxheight0 = "1" Then
                Me.Top = 5
                Me.Height = Hgt - 20
                Me.Width = wt
            Else
                Me.Top = topp
                Me.Height = Ht
                Me.Width = wt
            End If
        End If

        ' This only shows the panel; nothing here hides it when the flag is not "1".
        If pinSetup0.scrollbut0 = "1" Then
            scrollPanel.Visible = True
            openSBarBut.Visible = False
        End If
    End Sub

    Public Sub custForm_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged

        If Me.Visible = True Then
            ' The list stays disabled during the reload and is re-enabled once the selection has
            ' been restored.
            listPanel.Enabled = False
            Call loadone("Anamedata.bw3", H, 0, 0, custln)
            ' Loadcust runs only when the count read into H exceeds custendi and subfind is 0.
            If H > custendi And subfind = 0 Then
                Call Loadcust("Anamedata.bw3", custendi, custln)
            End If
            Call loadone("AllSetup.fil", 0, 1, 6, SUln)
            ' A blank name is replaced by a padded default and saved back, so the next load finds
            ' it non-blank; Trim strips the padding for the labels.
            If Trim(AllSetup0.InvCodeName0) = "" Then
                AllSetup0.InvCodeName0 = "     Code Field"
                Call saveone("AllSetup.fil", 0, 1, 6, SUln)
            End If
            If Trim(AllSetup0.InvSpareName0) = "" Then
                AllSetup0.InvSpareName0 = "    Spare field"
                Call saveone("AllSetup.fil", 0, 1, 6, SUln)
            End If

            CodeLabel.Text = Trim(AllSetup0.InvCodeName0)
            spareLabel.Text = Trim(AllSetup0.InvSpareName0)

            listPanel.Visible = True
            totalPanel.Visible = True
            listPanel.Visible = True
            CountLabel.Text = Str(custtempendi)
            ' List types 2 and 3 disable the three list buttons; every other type enables them.
            If custlisttype = 2 Or custlisttype = 3 Then
                LNotPaid.Enabled = False
                LastInvBut.Enabled = False
                listbut.Enabled = False
            Else
                LNotPaid.Enabled = True
                LastInvBut.Enabled = True
                listbut.Enabled = True
            End If

            jobclassCombo.Items.Clear()
            For I = 0 To 9
                jobclassCombo.Items.Add(I.ToString & " - " & jClass0(I).jobClass0)
            Next

            ' The 20 recent-customer records, read from a file named with computer, are loaded
            ' only while the list has fewer than 2 items, so a filled list is kept as it is.
            If recentList.Items.Count < 2 Then
                recentList.Items.Clear()
                For I = 1 To 20
                    Call loadone("recentCust" & computer & ".bw1", 20, I, 32, 35)
                    recentList.Items.Add(rcb0.recentcust0 & " ")
                Next
            End If
            ' finddatasub runs before resetlistall, which sorts and selects from custtempendi.
            finddatasub()
            resetlistall()
            custlist.Select()
            Timer1.Enabled = True
            listPanel.Enabled = True
        End If
    End Sub

    Public Sub resetlistall()
        ' Errors are skipped; with custtempendi 0, custlistindex becomes 0 on an empty list and
        ' the selection calls fail silently.
        On Error Resume Next
        Dim I As Integer
        ' A position of 0 or past the end, e.g. 12 with 10 rows, restarts at row 1.
        If custlistnum = 0 Or custlistnum > custtempendi Then
            custlistnum = 1
        End If
        custlist.BeginUpdate()
        If custtempendi > 1 Then
            ArraySort(custtemparay0, csort, 2, custtempendi)
        End If
        ' The first row whose custnum0 equals custrecnum sets the position; with no match
        ' custlistnum keeps its earlier value.
        For I = 1 To custtempendi
            If custrecnum = Val(custtemparay0(I).custnum0) Then
                custlistnum = I
                Exit For
            End If
        Next
        custlist.VirtualListSize = custtempendi
        custlistindex = custlistnum - 1
        ' MultiSelect is off while selecting so only this row ends up selected, then it is
        ' switched back on.
        custlist.MultiSelect = False
        custlist.Items.Item(custlistindex).Focused = True
        custlist.Items.Item(custlistindex).Selected = True
        custlist.EnsureVisible(custlistindex)
        custlist.MultiSelect = True
        custlist.EndUpdate()
        CountLabel.Text = Str(custtempendi)
        custlist.Focus()
    End Sub

End Class
