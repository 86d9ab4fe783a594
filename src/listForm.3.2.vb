' On load, the form titles itself with the current directory and business name and sizes itself to
' the screen's working area according to setup flags. It then settles which invoice book prefix to
' list, fills both user combos and applies the stored book filter by calling one of three checkbox
' click handlers.
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    Private Sub listForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = FileSystem.CurDir() + "\ " + "Invoices" + " - " + bizName
        'form size
        Dim wSize As System.Drawing.Size
        wSize = Screen.FromControl(Me).WorkingArea.Size
        Hgt = wSize.Height
        ' Centers the form vertically, e.g. working height 1040 and Ht 600 give topp 220; screens
        ' under 780 pixels pin it near the top instead.
        topp = (Hgt - Ht) / 2
        If Hgt < 780 Then
            topp = 5
        End If
        ' MaxList0 takes priority over Maxheight0, which leaves 40 pixels below the form.
        If pinSetup0.MaxList0 = "1" Then
            Me.WindowState = FormWindowState.Maximized
        ElseIf pinSetup0.Maxheight0 = "1" Then
            Me.Top = 5
            Me.Height = Hgt - 40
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
        ' The Asc test catches a value starting with Chr(0), which Trim does not blank; OrElse
        ' ensures Asc only sees non-empty text.
        If Trim(CompSetup0.ivprelist0) = "" OrElse Asc(CompSetup0.ivprelist0) = 0 Then
            CompSetup0.ivprelist0 = CompSetup0.ivprefix0
        End If
        ' If the invoice prefix was blank too, both fields fall back to "A".
        If Trim(CompSetup0.ivprelist0) = "" OrElse Asc(CompSetup0.ivprelist0) = 0 Then
            CompSetup0.ivprelist0 = "A"
            CompSetup0.ivprefix0 = "A"
        End If
        bookBox.Text = CompSetup0.ivprelist0
        BookAllCk.Checked = False
        CurrentBkCk.Checked = False
        EnteredBkCk.Checked = False
        For I = 1 To 50
            salesCombo.Items.Add(User0(I).userNum0 + " - " + User0(I).username0)
            serviceCombo.Items.Add(User0(I).userNum0 + " - " + User0(I).username0)
        Next
        ' Val returns 0 for non-numeric text, so that selects all books; values other than 0, 1 or
        ' 2 select none.
        If Val(CompSetup0.listbooktype0) = 0 Then
            BookAllCk_Click(Nothing, Nothing)
        End If
        If Val(CompSetup0.listbooktype0) = 1 Then
            CurrentBkCk_Click(Nothing, Nothing)
        End If
        If Val(CompSetup0.listbooktype0) = 2 Then
            EnteredBkCk_Click(Nothing, Nothing)
        End If
    End Sub
End Class
