' Sizes and places the aged-statements form when it loads, and rebuilds its filtered list each
' time it is shown. On load, the height comes from the screen's working area unless a setup flag
' asks for full height, and the width steps up with screen width and the scroll panel's
' visibility. On becoming visible, it copies each qualifying record from age0 into agetemp0,
' starting at index 1. It keeps the column totals in element 0 and counts the copied records in
' ageEndi. Labels and ResetAgeList then read those shared arrays.
Partial Public Class ageForm
    Inherits System.Windows.Forms.Form

    Private Sub custForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = CurDir() & "\ Invoices - " & bizName
        Label24.Text = "*Name / Company"

        asort = 0
        Hgt = Screen.FromControl(Me).WorkingArea.Size.Height
        ' Centres a 730-pixel form vertically, for example a 900-pixel working height gives (900 -
        ' 730) / 2 = 85; below 780 pixels the form is pinned near the top instead.
        topp = (Hgt - 730) / 2
        If Hgt < 780 Then topp = 5
        If Screen.FromControl(Me).WorkingArea.Size.Width > 1094 Then
            Me.Width = 1094
        Else : Me.Width = 1024
        End If
        ' This reads scrollPanel.Visible before the setup-driven click below runs, so the 1148
        ' width depends on the panel's state at load time.
        If Screen.FromControl(Me).WorkingArea.Size.Width > 1148 And scrollPanel.Visible Then
            Me.Width = 1148
        End If
        If pinSetup0.Maxheight0 = "1" Or pinSetup0.MaxList0 = "1" Then
            Me.Top = 5 : Me.Height = Hgt - 20
        Else
            Me.Top = topp
            Me.Height = 730
        End If
        If Val(pinSetup0.scrollbut0) = 1 Then
            ' Calls the button's click handler directly when the setup value is 1, passing 0 and
            ' Nothing as sender and arguments.
            openSBarBut_Click(0, Nothing)
        End If
    End Sub

    Private Sub custForm_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        Me.VisibleChanged
        ' A hidden form only moves focus to the list; the rebuild below runs only when the form
        ' becomes visible.
        If Not Me.Visible Then
            agelist.Focus()
            Exit Sub
        End If

        ' ReDim without Preserve clears every element, so the running totals in element 0 start
        ' from zero on each showing.
        ReDim agetemp0(custendi)
        If CompSetup0.ShowPrintedOnly0 = "1" Then
            toplabel.Text = "Aged Statements up to " & Format(sDay, "00") & datedash0 &
                            Format(sMon, "00") & datedash0 & Format(sYear, "0000")
            If pMon > 0 Then toplabel.Text = toplabel.Text & " (Back Dated) & (Printed Only)"
            Label3.Text = "NOTE: ( Show Printed Invoices only on Statement ) is ON in Setup."
            Label3.ForeColor = Color.White
        Else
            Label3.ForeColor = Color.Yellow
            toplabel.Text = "Aged Statements up to " & Format(sDay, "00") & datedash0 &
                            Format(sMon, "00") & datedash0 & Format(sYear, "0000")
            If pMon > 0 Then toplabel.Text = toplabel.Text & " (Back Dated)"
            Label3.Text = "     Yellow = Over Credit Limit (unlisted not included)"
        End If

        ageEndi = 0

        Dim hh As Integer
        hh = 1
        ' With the box checked, the loop starts at 2, so record 1 is never copied or totalled.
        If NoCashCk.Checked = True Then hh = 2
        For I = hh To custendi
            ' Each checked option adds the record and its four amounts to the totals
            ' independently. The "all" and "current" filters also keep zero-balance records whose
            ' showtag0 is "1".
            If optAll.Checked = True And (age0(I).totAge <> 0 Or age0(I).showtag0 = "1") Then
                ageEndi += 1
                agetemp0(ageEndi) = age0(I)
                agetemp0(0).currAge = agetemp0(0).currAge + age0(I).currAge
                agetemp0(0).dueAge = agetemp0(0).dueAge + age0(I).dueAge
                agetemp0(0).OdueAge = agetemp0(0).OdueAge + age0(I).OdueAge
                agetemp0(0).totAge = agetemp0(0).totAge + age0(I).totAge
            End If
            If OptOverdue.Checked = True And age0(I).OdueAge <> 0 Then
                ageEndi += 1
                agetemp0(ageEndi) = age0(I)
                agetemp0(0).currAge = agetemp0(0).currAge + age0(I).currAge
                agetemp0(0).dueAge = agetemp0(0).dueAge + age0(I).dueAge
                agetemp0(0).OdueAge = agetemp0(0).OdueAge + age0(I).OdueAge
                agetemp0(0).totAge = agetemp0(0).totAge + age0(I).totAge
            End If
            If Optdue.Checked = True And age0(I).dueAge <> 0 Then
                ageEndi += 1
                agetemp0(ageEndi) = age0(I)
                agetemp0(0).currAge = agetemp0(0).currAge + age0(I).currAge
                agetemp0(0).dueAge = agetemp0(0).dueAge + age0(I).dueAge
                agetemp0(0).OdueAge = agetemp0(0).OdueAge + age0(I).OdueAge
                agetemp0(0).totAge = agetemp0(0).totAge + age0(I).totAge
            End If
            If OptDueOverdue.Checked = True And (age0(I).OdueAge <> 0 Or age0(I).dueAge <> 0) Then
                ageEndi += 1
                agetemp0(ageEndi) = age0(I)
                agetemp0(0).currAge = agetemp0(0).currAge + age0(I).currAge
                agetemp0(0).dueAge = agetemp0(0).dueAge + age0(I).dueAge
                agetemp0(0).OdueAge = agetemp0(0).OdueAge + age0(I).OdueAge
                agetemp0(0).totAge = agetemp0(0).totAge + age0(I).totAge
            End If

            If OptCurr.Checked = True And (age0(I).currAge <> 0 Or age0(I).showtag0 = "1") Then
                ageEndi += 1
                agetemp0(ageEndi) = age0(I)
                agetemp0(0).currAge = agetemp0(0).currAge + age0(I).currAge
                agetemp0(0).dueAge = agetemp0(0).dueAge + age0(I).dueAge
                agetemp0(0).OdueAge = agetemp0(0).OdueAge + age0(I).OdueAge
                agetemp0(0).totAge = agetemp0(0).totAge + age0(I).totAge
            End If
        Next

        currTotLabel.Text = Format(agetemp0(0).currAge, "currency")
        dueTotLabel.Text = Format(agetemp0(0).dueAge, "currency")
        ODueTotLabel.Text = Format(agetemp0(0).OdueAge, "currency")
        ' The grand total is the sum of the three bucket totals, not the accumulated totAge.
        GTotLabel.Text = Format(agetemp0(0).currAge + agetemp0(0).dueAge + agetemp0(0).OdueAge, "currency")
        CountLabel.Text = ageEndi.ToString()
        ' Runs only after agetemp0 and ageEndi are filled, so the list reads the filtered set.
        ResetAgeList()
        agelist.Select()
    End Sub

End Class
