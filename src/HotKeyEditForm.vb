''' <summary>
''' Edits the hotkey0 record picked by hotindex. Each time the form becomes visible, that record's
''' caption, find text, colour, mode and yes/no flags are copied into the controls. OK copies them
''' back as text and writes the record with saveone before hiding. Flags are stored as "1" or "0",
''' the mode as "1" to "3" for the checked radio button or "0" for none, and the colour as the
''' combo's index. The form is hidden rather than closed, so the same instance is reused and
''' hotindex must be set before every show. Exit hides without writing anything back.
''' </summary>
Public Class HotKeyEditForm
    ''' <summary>
    ''' The hotkey0 record being edited. The caller sets it before ShowDialog.
    ''' </summary>
    Public hotindex As Integer

    ''' <summary>
    ''' Each show fills the boxes from hotkey0(hotindex).
    ''' </summary>
    Private Sub HotKeyEditForm_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' The handler also runs when the form hides, and only a show loads the boxes.
        If Visible = False Then Exit Sub
        captionBox.Text = Trim(hotkey0(hotindex).caption0)
        findBox.Text = Trim(hotkey0(hotindex).finddata0)
        ' A blank colour field gives Val 0, which selects the first entry.
        colorCombo.SelectedIndex = Val(hotkey0(hotindex).color0)
        ' A stored mode outside 1 to 3 leaves all three buttons unchecked, and OK then saves it as
        ' "0".
        scanRb.Checked = Val(hotkey0(hotindex).hotmode0) = 1
        findRb.Checked = Val(hotkey0(hotindex).hotmode0) = 2
        refindRb.Checked = Val(hotkey0(hotindex).hotmode0) = 3
        ' Only an exact "1" checks a box, so a blank field reads as unchecked.
        askQutCk.Checked = hotkey0(hotindex).AskQut0 = "1"
        askPriceCk.Checked = hotkey0(hotindex).AskPrice0 = "1"
        askDisCk.Checked = hotkey0(hotindex).AskDis0 = "1"
        partnumCk.Checked = hotkey0(hotindex).findpartnum0 = "1"
        descripCk.Checked = hotkey0(hotindex).findpartdes0 = "1"
        catalogCk.Checked = hotkey0(hotindex).findpartcatalog0 = "1"
        groupCk.Checked = hotkey0(hotindex).findpartgroup0 = "1"
        noteCk.Checked = hotkey0(hotindex).findpartnote0 = "1"
        fullListCk.Checked = hotkey0(hotindex).fullList0 = "1"
        exstendCk.Checked = hotkey0(hotindex).exstend0 = "1"
        precodeCk.Checked = hotkey0(hotindex).Precode0 = "1"
        discountCk.Checked = hotkey0(hotindex).discount0 = "1"
        captionBox.Select()
    End Sub

    ''' <summary>
    ''' Puts the boxes back into hotkey0(hotindex) and writes the record to hotkeys.fil.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        hotkey0(hotindex).caption0 = Trim(captionBox.Text)
        hotkey0(hotindex).finddata0 = Trim(findBox.Text)
        ' With no colour picked, "0" is stored and the combo is set to match.
        If colorCombo.SelectedIndex < 0 Then colorCombo.SelectedIndex = 0
        hotkey0(hotindex).color0 = colorCombo.SelectedIndex.ToString
        If scanRb.Checked Then
            hotkey0(hotindex).hotmode0 = "1"
        ElseIf findRb.Checked Then
            hotkey0(hotindex).hotmode0 = "2"
        ElseIf refindRb.Checked Then
            hotkey0(hotindex).hotmode0 = "3"
        Else
            hotkey0(hotindex).hotmode0 = "0"
        End If
        hotkey0(hotindex).AskQut0 = IIf(askQutCk.Checked, "1", "0")
        hotkey0(hotindex).AskPrice0 = IIf(askPriceCk.Checked, "1", "0")
        hotkey0(hotindex).AskDis0 = IIf(askDisCk.Checked, "1", "0")
        hotkey0(hotindex).findpartnum0 = IIf(partnumCk.Checked, "1", "0")
        hotkey0(hotindex).findpartdes0 = IIf(descripCk.Checked, "1", "0")
        hotkey0(hotindex).findpartcatalog0 = IIf(catalogCk.Checked, "1", "0")
        hotkey0(hotindex).findpartgroup0 = IIf(groupCk.Checked, "1", "0")
        hotkey0(hotindex).findpartnote0 = IIf(noteCk.Checked, "1", "0")
        hotkey0(hotindex).fullList0 = IIf(fullListCk.Checked, "1", "0")
        hotkey0(hotindex).exstend0 = IIf(exstendCk.Checked, "1", "0")
        hotkey0(hotindex).Precode0 = IIf(precodeCk.Checked, "1", "0")
        hotkey0(hotindex).discount0 = IIf(discountCk.Checked, "1", "0")
        saveone("hotkeys.fil", 0, hotindex, 25, hotln)
        Me.Hide()
    End Sub

    Private Sub Exit_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Exit_Button.Click
        Me.Hide()
    End Sub
End Class
