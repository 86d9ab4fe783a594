' Event handlers for the ageing form: arrow buttons pass key codes and agelist to keyRepeat, the
' total button toggles currency totals, and reselect reruns invform's selection.
Imports System.Windows.Forms
Partial Public Class ageForm
    Inherits System.Windows.Forms.Form

    Private Sub LeftBut_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
                Handles LeftBut.MouseDown
        Call keyRepeat("{LEFT}", agelist, Nothing)
    End Sub
    Private Sub totBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles totBut.MouseEnter
        ' Shows the hovered button's Tag as help text, read late-bound from sender.
        Helpbox.Text = sender.tag
    End Sub
    Private Sub totBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles totBut.Click
        ' agelisttotalshow works as a 0/1 toggle: 0 fills the labels from agetemp0(0), any other
        ' value clears them and resets it to 0.
        If agelisttotalshow = 0 Then
            agelisttotalshow = 1
            currTotLabel.Text = Format(agetemp0(0).currAge, "currency")
            dueTotLabel.Text = Format(agetemp0(0).dueAge, "currency")
            ODueTotLabel.Text = Format(agetemp0(0).OdueAge, "currency")
            ' For example, current 100, due 50 and overdue 25 give a grand total of 175.
            GTotLabel.Text = Format(agetemp0(0).currAge + agetemp0(0).dueAge + agetemp0(0).OdueAge, "currency")
        Else
            agelisttotalshow = 0
            currTotLabel.Text = ""
            dueTotLabel.Text = ""
            ODueTotLabel.Text = ""
            GTotLabel.Text = ""
        End If
    End Sub
    Private Sub RighBut_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
                Handles RighBut.MouseDown
        Call keyRepeat("{RIGHT}", agelist, Nothing)
    End Sub
    Private Sub reSelBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles reSelBut.Click
        ' The form stays hidden until invform.agepayBut_Click returns, then reappears.
        Me.Hide()
        invform.agepayBut_Click(Nothing, Nothing)
        Me.Show()
    End Sub
End Class
