''' <summary>
''' The document manager. A customer's documents (DocManType 0, custrecnum) or an invoice's
''' (DocManType 1, Pre and InvNumber) are kept in a folder of their own under NetPath &
''' "documents\". Opened by EmailForm (returnform 1), a picked document becomes an attachment.
''' partInputForm only borrows OpenFileDialog1 to pick a picture.
''' </summary>
Public Class docmanform
    Public returnform As Integer
    Dim docpath As String

    Private Sub docmanform_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        Me.Text = CurDir() & "\ Invoices - " & bizName
        If DocManType = 1 Then
            docpath = NetPath & "documents\inv" & Pre & InvNumber.ToString & "\"
        Else
            docpath = NetPath & "documents\cust" & custrecnum.ToString & "\"
            ' custForm's list opens the manager on custrecnum alone and reads custrec0.doc0 back
            ' afterwards, so the record is loaded here.
            loadone("Anamedata.bw3", 0, custrecnum, 10, custln)
        End If
        If returnform = 1 Then openbut.Text = "&Attach" Else openbut.Text = "&Open"
        filllist()
        doclist.Select()
    End Sub

    Sub filllist()
        doclist.Items.Clear()
        If Not IO.Directory.Exists(docpath) Then Exit Sub
        For Each fnam As String In IO.Directory.GetFiles(docpath)
            doclist.Items.Add(IO.Path.GetFileName(fnam))
        Next
    End Sub

    ''' <summary>
    ''' The record's document flag is "1" while its folder holds a document. The callers colour
    ''' their document buttons from it.
    ''' </summary>
    Sub setdocflag()
        Dim flag As String = "0"
        If doclist.Items.Count > 0 Then flag = "1"
        If DocManType = 1 Then
            IvTopRec0.doctag0 = flag
            saveone(Pre & "invtop.iv3", 0, InvNumber, 20, IvTopLn)
        Else
            custrec0.doc0 = flag
            saveone("Anamedata.bw3", 0, custrecnum, 10, custln)
        End If
    End Sub

    Private Sub addbut_Click(sender As Object, e As EventArgs) Handles addbut.Click
        Dim dirnam As String = CurDir()
        Dim FILE As String
        IO.Directory.CreateDirectory(docpath)
        OpenFileDialog1.InitialDirectory = docpath
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "All files (*.*)|*.*"
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then ChDir(dirnam) : Exit Sub
        ' The file dialog can change the current directory, so it is put back.
        ChDir(dirnam)
        FILE = OpenFileDialog1.FileName
        ' A file already in the folder is kept as it is. Any other file is copied in.
        If UCase(FILE) <> UCase(docpath & IO.Path.GetFileName(FILE)) Then FileCopy(FILE, docpath & IO.Path.GetFileName(FILE))
        filllist()
        setdocflag()
    End Sub

    Private Sub openbut_Click(sender As Object, e As EventArgs) Handles openbut.Click, doclist.DoubleClick
        If doclist.SelectedIndex < 0 Then Beep() : Exit Sub
        If returnform = 1 Then
            ' Added to the e-mail's list and kept in step with Attachments, as EmailForm's
            ' AttachBut does.
            EmailForm.Attachlst.Items.Add(docpath & doclist.Text)
            ReDim Preserve EmailForm.Attachments(EmailForm.Attachlst.Items.Count - 1)
            EmailForm.Attachlst.Items.CopyTo(EmailForm.Attachments, 0)
            Me.Hide()
        Else
            loadprogramNoDir(docpath & doclist.Text)
        End If
    End Sub

    Private Sub delbut_Click(sender As Object, e As EventArgs) Handles delbut.Click
        If doclist.SelectedIndex < 0 Then Beep() : Exit Sub
        If MsgBox("Delete " & doclist.Text & " ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Documents") <> MsgBoxResult.Yes Then Exit Sub
        Kill(docpath & doclist.Text)
        filllist()
        setdocflag()
    End Sub

    Private Sub exitbut_Click(sender As Object, e As EventArgs) Handles exitbut.Click
        Me.Hide()
    End Sub

    Private Sub docmanform_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.Escape Then
            exitbut_Click(0, e)
            e.SuppressKeyPress = True
        End If
    End Sub
End Class
