Public Class MemoNewForm

    ''' <summary>
    ''' Appends the memo as the next record of MemoMail.fil in the memo company's folder memoPath:
    ''' the boxes' type, urgency, time, date, account and text; the fields without a box stay blank.
    ''' </summary>
    Private Sub sendBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sendBut.Click
        Dim endi As Integer
        memorec0 = BlankRec(memorec0)
        memorec0.memotype0 = Strings.Left(typeCombo.Text, 1)
        memorec0.urgent0 = Strings.Left(urgentCombo.Text, 1)
        memorec0.time0 = TimeBox.Text
        memorec0.day0 = dayBox.Text
        memorec0.Month0 = monthBox.Text
        memorec0.year0 = yearBox.Text
        memorec0.Account0 = AccountBox.Text
        memorec0.description0 = memoBox.Text
        loadNoPath(memoPath & "MemoMail.fil", endi, 0, 0, memoLn)
        saveNoPath(memoPath & "MemoMail.fil", endi, endi + 1, 33, memoLn)
        Me.Close()
    End Sub

    Private Sub exitBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitBut.Click
        Me.Close()
    End Sub

End Class
