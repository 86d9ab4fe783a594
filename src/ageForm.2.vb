' Sizes and places the aged-statement form on its screen at load, then rebuilds the aged customer
' list every time the form becomes visible. Loading reads the screen's working area and setup
' flags to choose the form's top, width and height. When the form is shown, the visibility handler
' copies matching entries from age0 into agetemp0 according to the checked option. It keeps slot 0
' of agetemp0 as the running totals and counts the copied entries in ageEndi. It then fills the
' total labels and calls ResetAgeList.
Partial Public Class ageForm
    Inherits System.Windows.Forms.Form

    Private Sub custForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = CurDir() & "\ Invoices - " & bizName
        Label24.Text = "*Name / Company"
        asort = 0
        ' Centres a 730-pixel-high form vertically: a 900-pixel working area gives topp = (900 -
        ' 730) / 2 = 85, while any height under 780 pins the top at 5.
        Hgt = Screen.FromControl(Me).WorkingArea.Size.Height
        topp = (Hgt - 730) / 2
        If Hgt < 780 Then
            topp = 5
        End If
        ' Width is 1094 on a working area wider than that, otherwise 1024; a visible scrollPanel
        ' on a working area wider than 1148 then overrides this with 1148.
        If Screen.FromControl(Me).WorkingArea.Size.Width > 1094 Then
            Me.Width = 1094
        Else
            Me.Width = 1024
        End If
        If Screen.FromControl(Me).WorkingArea.Size.Width > 1148 And scrollPanel.Visible = True Then
            Me.Width = 1148
        End If
        ' Either setup flag equal to "1" stretches the form to the working height less 20,
        ' starting near the top; otherwise the fixed 730 height and the centred top are used.
        If pinSetup0.Maxheight0 = "1" Or pinSetup0.MaxList0 = "1" Then
            Me.Top = 5
            Me.Height = Hgt - 20
        Else
            Me.Top = topp
            Me.Height = 730
        End If
        ' Opens the scroll bar at load when setup asks for it, by calling the click handler
        ' directly with 0 and Nothing as its arguments.
        If Val(pinSetup0.scrollbut0) = 1 Then
            openSBarBut_Click(0, Nothing)
        End If
    End Sub 'CustomerLoad


    Private Sub custForm_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        Dim s1, s2, s3, s As Decimal
        ' Hiding the form only returns focus to the list, so the list is rebuilt only when the
        ' form becomes visible.
        If Me.Visible = False Then
            agelist.Focus()
            Exit Sub
        End If
        ' ReDim without Preserve discards the previous selection; slot 0 is not a customer but the
        ' running totals for the entries copied into slots 1 to ageEndi.
        ReDim agetemp0(custendi)

        ' The two branches differ only in the heading suffix and in the wording and colour of the
        ' note.
        If CompSetup0.ShowPrintedOnly0 = "1" Then
            toplabel.Text = "Aged Statements up to " & Format(sDay, "00") & datedash0 & Format(sMon, "00") & datedash0 & Format(sYear, "0000")
            If pMon > 0 Then toplabel.Text = toplabel.Text & " (Back Dated) & (Printed Only)"
            Label3.Text = "NOTE: ( Show Printed Invoices only on Statement ) is ON in Setup."
            Label3.ForeColor = Color.White
        Else
            Label3.ForeColor = Color.Yellow
            toplabel.Text = "Aged Statements up to " & Format(sDay, "00") & datedash0 & Format(sMon, "00") & datedash0 & Format(sYear, "0000")
            If pMon > 0 Then toplabel.Text = toplabel.Text & " (Back Dated)"
            Label3.Text = "     Yellow = Over Credit Limit (unlisted not included)"
        End If

        ageEndi = 0
        Dim infrom As Integer = 1
        ' With NoCashCk ticked, entry 1 of age0 is left out of both the list and the totals.
        If NoCashCk.Checked = True Then infrom = 2
        ' Each matching option copies the customer into the next slot and adds its current, due,
        ' overdue and total amounts into slot 0; optAll and OptCurr also keep an entry whose
        ' amounts are zero when its showtag0 is "1".
        For I = infrom To custendi
            If optAll.Checked = True AndAlso (age0(I).totAge <> 0 Or age0(I).showtag0 = "1") Then
                ageEndi = ageEndi + 1
                agetemp0(ageEndi) = age0(I)
                s1 = agetemp0(0).currAge + age0(I).currAge
                agetemp0(0).currAge = s1
                s2 = agetemp0(0).dueAge + age0(I).dueAge
                agetemp0(0).dueAge = s2
                s2 = agetemp0(0).OdueAge + age0(I).OdueAge
                agetemp0(0).OdueAge = s2
                s3 = agetemp0(0).totAge + age0(I).totAge
                agetemp0(0).totAge = s3
            End If
            If OptOverdue.Checked AndAlso age0(I).OdueAge <> 0 Then
                ageEndi = ageEndi + 1
                agetemp0(ageEndi) = age0(I)
                s1 = agetemp0(0).currAge + age0(I).currAge
                agetemp0(0).currAge = s1
                s2 = agetemp0(0).dueAge + age0(I).dueAge
                agetemp0(0).dueAge = s2
                s2 = agetemp0(0).OdueAge + age0(I).OdueAge
                agetemp0(0).OdueAge = s2
                s3 = agetemp0(0).totAge + age0(I).totAge
                agetemp0(0).totAge = s3
            End If
            If Optdue.Checked AndAlso age0(I).dueAge <> 0 Then
                ageEndi = ageEndi + 1
                agetemp0(ageEndi) = age0(I)
                s1 = agetemp0(0).currAge + age0(I).currAge
                agetemp0(0).currAge = s1
                s2 = agetemp0(0).dueAge + age0(I).dueAge
                agetemp0(0).dueAge = s2
                s2 = agetemp0(0).OdueAge + age0(I).OdueAge
                agetemp0(0).OdueAge = s2
                s3 = agetemp0(0).totAge + age0(I).totAge
                agetemp0(0).totAge = s3
            End If
            ' For example, a customer with dueAge 50 and OdueAge 0 is kept by Optdue and
            ' OptDueOverdue but skipped by OptOverdue.
            If OptDueOverdue.Checked AndAlso (age0(I).OdueAge <> 0 Or age0(I).dueAge <> 0) Then
                ageEndi = ageEndi + 1
                agetemp0(ageEndi) = age0(I)
                s1 = agetemp0(0).currAge + age0(I).currAge
                agetemp0(0).currAge = s1
                s2 = agetemp0(0).dueAge + age0(I).dueAge
                agetemp0(0).dueAge = s2
                s2 = agetemp0(0).OdueAge + age0(I).OdueAge
                agetemp0(0).OdueAge = s2
                s3 = agetemp0(0).totAge + age0(I).totAge
                agetemp0(0).totAge = s3
            End If

            If OptCurr.Checked AndAlso (age0(I).currAge <> 0 Or age0(I).showtag0 = "1") Then
                ageEndi = ageEndi + 1
                agetemp0(ageEndi) = age0(I)

                s1 = agetemp0(0).currAge + age0(I).currAge
                agetemp0(0).currAge = s1
                s2 = agetemp0(0).dueAge + age0(I).dueAge
                agetemp0(0).dueAge = s2
                s2 = agetemp0(0).OdueAge + age0(I).OdueAge
                agetemp0(0).OdueAge = s2
                s3 = agetemp0(0).totAge + age0(I).totAge
                agetemp0(0).totAge = s3

            End If
        Next

        ' GTotLabel shows the sum of the three bucket totals rather than the summed totAge; when
        ' agelisttotalshow is not 1, all four labels are blanked.
        If agelisttotalshow = 1 Then
            currTotLabel.Text = Format(agetemp0(0).currAge, "currency")
            dueTotLabel.Text = Format(agetemp0(0).dueAge, "currency")
            ODueTotLabel.Text = Format(agetemp0(0).OdueAge, "currency")
            GTotLabel.Text = Format(agetemp0(0).currAge + agetemp0(0).dueAge + agetemp0(0).OdueAge, "currency")
        Else
            currTotLabel.Text = "" : dueTotLabel.Text = ""
            ODueTotLabel.Text = "" : GTotLabel.Text = ""
        End If

        ' ResetAgeList runs only after agetemp0 and ageEndi are complete for the chosen option.
        CountLabel.Text = ageEndi.ToString
        ResetAgeList()
        agelist.Select()
    End Sub
End Class
