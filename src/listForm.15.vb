' Lists invoices and lets the user filter, open, copy and total sales over them. A setup panel
' (newIvListPanel) gathers the filters: account (all, cash or one customer), payment state, form
' types, staff, books and search text. OkListSetupBut turns those filters into arguments for
' LOADInvListFile, which fills the shared IvAray0 array; list row n is always read back as
' IvAray0(n + 1). The show and copy handlers resolve the focused row to a book prefix and record
' number and hand off to InvTopForm, while the sales handler loads invoice lines into plist0 for
' salesForm. An account button must run before an OK button, because it sets custrecnum and the
' toptext that OkListSetupBut appends to.
Imports System.IO
Imports HTMLProducer
Imports invModule

Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the HTML body of the email sent with a PDF: a header image table, a red note row, an
    ''' optional conditions block when emailType is 4, and a grey footer line, returned as msg.HTML.
    ''' </summary>
    Public Function GetPdfMessage() As String
        Dim msg As New HTMLProducer.HTMLMake
        ' With On Error Resume Next, any failing step is skipped and the rest of the HTML is still
        ' built, so a partial body can be returned instead of an exception.
        On Error Resume Next
        msg.StartTable(HTMLTableBorderStyle.None)
        msg.ColumnHeaderWidths(New Integer() {100, 0})
        msg.ColumnHeaderAlignments(New HTMLColumnAlignment() {HTMLColumnAlignment.Center, HTMLColumnAlignment.Center})
        ' The header image is chosen per computer at 650x165. If that file is missing under
        ' NetPath, a 360x10 white.jpg is used instead so the table keeps its layout.
        HEAD0(0).textdata0 = "lheadpic-" & computer & ".jpg"
        HEAD0(0).width0 = "650"
        HEAD0(0).height0 = "165"
        If (System.IO.File.Exists(NetPath & Trim(HEAD0(0).textdata0))) Then
        Else
            HEAD0(0).textdata0 = "white.jpg"
            HEAD0(0).width0 = "360"
            HEAD0(0).height0 = "10"
        End If
        ' With an empty NetPath the image link is built from the current directory, which is also
        ' where the File.Exists check above resolves a relative name.
        If NetPath = "" Then
            msg.TableHeaderCaptions(New String() {msg.HTMLImageLink(CurDir() & "\" & Trim(HEAD0(0).textdata0)), ""})
        Else
            msg.TableHeaderCaptions(New String() {msg.HTMLImageLink(NetPath & Trim(HEAD0(0).textdata0)), ""})
        End If

        msg.EndTable()
        msg.StartTable(HTMLTableBorderStyle.Solid)
        msg.ColumnHeaderWidths(New Integer() {1, 98, 1})
        msg.ColumnHeaderAlignments(New HTMLColumnAlignment() {HTMLColumnAlignment.Center, HTMLColumnAlignment.Center, HTMLColumnAlignment.Center})

        Dim s As String = " "
        ' InvoiceStatus is called with a one-space string before the note row is built. The note
        ' row embeds the current value of Rub.
        InvoiceStatus(s)
        msg.TableHeaderCaptions(New String() {"", msg.HTMLSpecialFontString("<font color=#ff0000 > NOTE: Your " & Rub & " is Attached as a PDF File", "Arial", 3, HTMLFontStyle.Strong), ""})

        msg.EndTable()

        msg.WriteSpace()

        msg.FontSize = 1

        ' Email type 4 adds a heading taken from CompSetup0.condition0, then the text of
        ' condition.fil, which is loaded into Rub and replaces its earlier value.
        If emailType = 4 Then
            msg.StartTable(HTMLTableBorderStyle.Solid)
            msg.ColumnHeaderWidths(New Integer() {25, 50, 25})
            msg.ColumnHeaderAlignments(New HTMLColumnAlignment() {HTMLColumnAlignment.Center, HTMLColumnAlignment.Center, HTMLColumnAlignment.Center})

            msg.TableHeaderCaptions(New String() {" ", msg.HTMLSpecialFontString(Trim(CompSetup0.condition0), "Arial", 4, HTMLFontStyle.Strong), " "})
            msg.EndTable()
            loadfiletext("condition.fil", Rub, 0)
            A = ""
            Dim leng As Integer = Len(Rub)
            I = 1
            ' Splits the conditions text on carriage returns. Each Chr(13) flushes the text
            ' gathered so far as one line, and the CR itself becomes the first character of the
            ' next chunk. For "ab" CR "cd" this writes "ab", then CR+"cd" after the loop. Empty
            ' text still writes one empty line.
            While I <= leng
                If Mid(Rub, I, 1) = Chr(13) Then
                    msg.WriteLine(A)
                    A = ""
                End If
                A = A & Mid(Rub, I, 1)
                I = I + 1
            End While
            msg.WriteLine(A)
        End If
        msg.FontSize = 1
        msg.WriteSpace()
        msg.WriteLine(msg.HTMLSpecialFontString("<font color=#c0c0c0> Software Copyright www.garronex.com.au", "Times New Roman", 0, HTMLFontStyle.Normal))
        Return msg.HTML
    End Function

    Private Sub Listall_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Listall.MouseDoubleClick

    End Sub

    ''' <summary>
    ''' A right click opens the clicked invoice, but only while the list panel is enabled, which is
    ''' not the case while the setup panel is showing. Every click also starts Timer1 so the phone
    ''' boxes refresh.
    ''' </summary>
    Private Sub Listall_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Listall.MouseClick
        If e.Button = MouseButtons.Right Then
            If listPanel.Enabled = True Then
                showbut_Click(" ", e)
            End If
        End If
        Timer1.Enabled = True
    End Sub

    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click, Button2.Click
        loadhelp("Ivlist.htm")
    End Sub

    ''' <summary>
    ''' Escape closes the setup panel when it is visible, and otherwise leaves the form through
    ''' texitbut. F1 opens help. SuppressKeyPress stops the key from also reaching the focused
    ''' control.
    ''' </summary>
    Private Sub listForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.Escape And newIvListPanel.Visible Then
            ExitListSetupBut_Click(0, e)
            e.SuppressKeyPress = True
        Else
            If e.KeyData = Keys.Escape Then
                texitbut_Click(0, e)
                e.SuppressKeyPress = True
            End If
        End If
        If e.KeyData = Keys.F1 Then
            helpBut_Click(0, e)
            e.SuppressKeyPress = True
        End If
    End Sub

    ''' <summary>
    ''' Leaving the list sets rf to 1; entering totalPanel or toplabel sets it back to 0.
    ''' </summary>
    Private Sub Listall_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Listall.MouseLeave
        rf = 1
    End Sub

    Private Sub totalPanel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles totalPanel.MouseEnter
        rf = 0
    End Sub

    Private Sub toplabel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles toplabel.MouseEnter
        rf = 0
    End Sub


    ''' <summary>
    ''' Collects the lines of either the selected invoices or every listed invoice into plist0
    ''' through LOADinvlines, with saleslistendi as the running count, then shows salesForm and
    ''' hides this form.
    ''' </summary>
    Private Sub salesbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles salesbut.Click
        Listall.Focus()
        saleslistendi = 0
        J = 0
        ' ReDim without Preserve discards any earlier sales lines and leaves room for 100001
        ' entries.
        ReDim plist0(100000)
        Dim loadcounter As Integer = 0
        If Listall.Items.Count = 0 Then
            MsgBox(" No Items In List! ", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If
        CNT = 0
        If Listall.SelectedIndices.Count > 1 Then
            ' MsgBox returns 6 for Yes. Any other answer is reset to 0, so only Yes takes the
            ' selected-items path.
            CNT = MsgBox("Press YES to List Sales for Selected Items Only" & Chr(13) & "Press NO to List Sales for All items.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "More than one Invoice was selected")
            If CNT <> 6 Then
                CNT = 0
            End If
        End If
        LoadingLabel.Visible = True
        If CNT = 6 Then
            ' J doubles as the loop variable here. The row index J maps to IvAray0(J + 1), and the
            ' date argument is year, month and day concatenated.
            For Each J In Listall.SelectedIndices()

                InvNumber = Val(IvAray0(J + 1).recordnum0)
                Pre = IvAray0(J + 1).IPre0
                LOADinvlines(Pre, saleslistendi, Val(IvAray0(J + 1).PageLen0), Val(IvAray0(J + 1).Page2recnum0), InvNumber, IvAray0(J + 1).IYear0 & IvAray0(J + 1).IMonth0 & IvAray0(J + 1).IDay0)
                ' Loading stops once the count passes 99900, keeping it below plist0's 100000
                ' bound. Any lines already loaded are still shown.
                If saleslistendi > 99900 Then
                    LoadingLabel.Visible = False
                    MsgBox("More then 100000 items were found!  Please reduse the number of Invoices to view. ", MsgBoxStyle.Information, "List Full")
                    Exit For
                Else
                    loadcounter = loadcounter + 1
                    ' loadcounter counts invoices, not lines, so the label is repainted once every
                    ' 5000 invoices read.
                    If loadcounter = 5000 Then
                        LoadingLabel.Text = " Loading Sales "
                        LoadingLabel.Refresh()
                        loadcounter = 0
                    End If

                End If
            Next
            GoTo SalesExit
        End If

        ' J is still 0 from the reset above, so this walks IvAray0(1) through IvAray0(IvArayEndi).
        ' Setting J to IvArayEndi on overflow, followed by the increment, ends the loop.
        While J < IvArayEndi
            InvNumber = Val(IvAray0(J + 1).recordnum0)
            Pre = IvAray0(J + 1).IPre0
            LOADinvlines(Pre, saleslistendi, Val(IvAray0(J + 1).PageLen0), Val(IvAray0(J + 1).Page2recnum0), InvNumber, IvAray0(J + 1).IYear0 & IvAray0(J + 1).IMonth0 & IvAray0(J + 1).IDay0)

            If saleslistendi > 99900 Then
                LoadingLabel.Visible = False
                MsgBox("More then 100000 items were found!  Please reduse the number of Invoices to view. ", MsgBoxStyle.Information, "List Full")
                J = IvArayEndi
            End If
            J = J + 1
            loadcounter = loadcounter + 1
            If loadcounter = 5000 Then
                LoadingLabel.Text = " Loading Sales "
                LoadingLabel.Refresh()
                loadcounter = 0
            End If

        End While

' Both paths meet here; the loading label is hidden before salesForm appears.
SalesExit:
        LoadingLabel.Visible = False
        salesForm.Show()
        Me.Hide()

    End Sub

    ''' <summary>
    ''' Focusing any of these controls copies its Tag text into helpbox. Tag is read late-bound from
    ''' sender.
    ''' </summary>
    Private Sub exitbut_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PayBut.Enter, salesbut.Enter, cashbut.Enter, printBut.Enter, OneActBut.Enter, showbut.Enter, exitbut.Enter, taggedbut.Enter, nottagbut.Enter, tmaxbut.Enter, texitbut.Enter, Tminbut.Enter, helpBut.Enter, Label2.MouseEnter, findBox.Enter, ExitListSetupBut.Enter, bookBox.Enter, AllActBut.Enter, OkAllBut.Enter, Ok20But.Enter, OkTopBut.Enter, copyIvBut.Enter, newIvBut.Enter
        helpbox.Text = sender.tag

    End Sub

    Private Sub perLabel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PaidLabel.MouseEnter, NotPaidLabel.MouseEnter, totLabel.MouseEnter
        helpbox.Text = sender.tag
    End Sub


    ''' <summary>
    ''' Ticking "all forms" ticks and locks every form-type box; unticking clears and unlocks them.
    ''' OkListSetupBut turns the ticked state into an empty stattype.
    ''' </summary>
    Private Sub FormAllCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FormAllCk.CheckedChanged
        If FormAllCk.CheckState = CheckState.Checked Then
            IvCk.CheckState = CheckState.Checked
            LaybuyCk.CheckState = CheckState.Checked
            HireCk.CheckState = CheckState.Checked
            JobCk.CheckState = CheckState.Checked
            BorderCk.CheckState = CheckState.Checked
            QuoteCk.CheckState = CheckState.Checked
            EstCk.CheckState = CheckState.Checked
            Paidchk.CheckState = CheckState.Checked

            IvCk.Enabled = False
            LaybuyCk.Enabled = False
            HireCk.Enabled = False
            JobCk.Enabled = False
            BorderCk.Enabled = False
            QuoteCk.Enabled = False
            EstCk.Enabled = False
            Paidchk.Enabled = False

        Else
            IvCk.CheckState = CheckState.Unchecked
            LaybuyCk.CheckState = CheckState.Unchecked
            HireCk.CheckState = CheckState.Unchecked
            JobCk.CheckState = CheckState.Unchecked
            BorderCk.CheckState = CheckState.Unchecked
            QuoteCk.CheckState = CheckState.Unchecked
            EstCk.CheckState = CheckState.Unchecked
            Paidchk.CheckState = CheckState.Unchecked

            IvCk.Enabled = True
            LaybuyCk.Enabled = True
            HireCk.Enabled = True
            JobCk.Enabled = True
            BorderCk.Enabled = True
            QuoteCk.Enabled = True
            EstCk.Enabled = True
            Paidchk.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Clicking "pay all" always leaves it ticked along with both paid and not-paid, so it cannot
    ''' be unticked by clicking it.
    ''' </summary>
    Private Sub PayAllCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PayAllCk.Click
        PayAllCk.CheckState = CheckState.Checked
        NotPaidCk.CheckState = CheckState.Checked
        PaidCk.CheckState = CheckState.Checked
    End Sub

    Private Sub PayAllCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PayAllCk.CheckedChanged
        If PayAllCk.CheckState = CheckState.Checked Then
            NotPaidCk.CheckState = CheckState.Checked
            PaidCk.CheckState = CheckState.Checked
        End If
    End Sub

    ''' <summary>
    ''' "Not paid" becomes the only payment choice and the paid form type is cleared. Clearing
    ''' FormAllCk fires its handler, which unticks every form box, so invoice, laybuy and hire must
    ''' be re-ticked after it, not before.
    ''' </summary>
    Private Sub NotPaidCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotPaidCk.Click
        PayAllCk.CheckState = CheckState.Unchecked
        NotPaidCk.CheckState = CheckState.Checked
        PaidCk.CheckState = CheckState.Unchecked
        Paidchk.CheckState = CheckState.Unchecked
        If FormAllCk.Checked Then
            FormAllCk.Checked = False
            IvCk.CheckState = CheckState.Checked
            LaybuyCk.CheckState = CheckState.Checked
            HireCk.CheckState = CheckState.Checked
        End If
    End Sub

    ''' <summary>
    ''' "Paid" becomes the only payment choice. Clearing FormAllCk first empties every form box
    ''' through its handler, so the later tick leaves Paidchk as the only form type.
    ''' </summary>
    Private Sub PaidCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PaidCk.Click
        PayAllCk.CheckState = CheckState.Unchecked
        NotPaidCk.CheckState = CheckState.Unchecked
        PaidCk.CheckState = CheckState.Checked
        FormAllCk.Checked = False
        Paidchk.CheckState = CheckState.Checked
    End Sub

    ''' <summary>
    ''' Unticking FormAllCk only raises its handler when the state changes, so the boxes are
    ''' unlocked here explicitly in case it was already unticked.
    ''' </summary>
    Private Sub Panel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel1.Click
        FormAllCk.CheckState = CheckState.Unchecked
        IvCk.Enabled = True
        LaybuyCk.Enabled = True
        HireCk.Enabled = True
        JobCk.Enabled = True
        BorderCk.Enabled = True
        QuoteCk.Enabled = True
        EstCk.Enabled = True
        Paidchk.Enabled = True
    End Sub

    ''' <summary>
    ''' "All staff" disables both combos and clears both staff boxes; otherwise each combo is
    ''' enabled only while its box is ticked.
    ''' </summary>
    Private Sub SalesCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StaffAllCk.CheckedChanged
        If StaffAllCk.Checked Then
            salesCombo.Enabled = False
            serviceCombo.Enabled = False
            salesCk.Checked = False
            ServiceCk.Checked = False

        Else
            If salesCk.Checked Then
                salesCombo.Enabled = True
            Else
                salesCombo.Enabled = False
            End If
            If ServiceCk.Checked Then
                serviceCombo.Enabled = True
            Else
                serviceCombo.Enabled = False
            End If

        End If

    End Sub

    ''' <summary>
    ''' Clicking this label drops the all-books choice and lets the user type book prefixes.
    ''' </summary>
    Private Sub bookTrigerLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bookTrigerLabel.Click
        BookAllCk.CheckState = CheckState.Unchecked
        bookBox.Enabled = True
    End Sub

    ''' <summary>
    ''' Applies the setup-panel filters and reloads IvAray0 from each requested book, then refreshes
    ''' the title, count and list. bot1 and bot2 are passed straight to LOADInvListFile; the three
    ''' OK buttons pass (0,0), (1,0) and (1,1).
    ''' </summary>
    Private Sub OkListSetupBut(ByVal bot1 As Integer, ByVal bot2 As Integer)


        LoadingLabel.Visible = True
        LoadingLabel.Text = "Load Invoices"
        LoadingLabel.Update()
        newIvListPanel.Visible = False
        Refresh()
        Cursor = Cursors.WaitCursor
        IvArayEndi = 0
        ' The array is cleared and the count reset, so each load replaces the previous list.
        ReDim IvAray0(50000)
        Dim salesnum As Integer
        Dim servicenum As Integer


        ' Staff numbers are 1-based: combo index 2 gives 3. An unticked staff box leaves its
        ' number at 0, the same value "all staff" uses.
        If StaffAllCk.Checked Then
            salesnum = 0
            servicenum = 0
        Else
            If salesCk.Checked Then
                salesnum = salesCombo.SelectedIndex + 1
            End If
            If ServiceCk.Checked Then
                servicenum = serviceCombo.SelectedIndex + 1
            End If
        End If


        Dim paytype As Integer
        ' paytype is 0 for all, 1 for not paid, 2 for paid. If both boxes are ticked, paid wins
        ' because it is assigned last; if neither is ticked the value stays 0.
        If PayAllCk.Checked = True Then
            paytype = 0
        Else
            If NotPaidCk.Checked = True Then
                toptext = toptext & " Not Paid "
                paytype = 1
            End If
            If PaidCk.Checked = True Then
                toptext = toptext & " Paid "
                paytype = 2
            End If
        End If
        Dim stattype As String
        ' stattype is "" for all forms, otherwise "x" followed by one letter per ticked form type.
        ' Invoice plus quote gives "xNQ"; no boxes ticked gives just "x".
        If FormAllCk.Checked Then
            stattype = ""
        Else
            stattype = "x"
            If IvCk.CheckState = CheckState.Checked Then
                stattype = stattype & "N"
            End If
            If LaybuyCk.CheckState = CheckState.Checked Then
                stattype = stattype & "L"
            End If
            If HireCk.CheckState = CheckState.Checked Then
                stattype = stattype & "H"
            End If
            If JobCk.CheckState = CheckState.Checked Then
                stattype = stattype & "J"
            End If
            If BorderCk.CheckState = CheckState.Checked Then
                stattype = stattype & "B"
            End If
            If QuoteCk.CheckState = CheckState.Checked Then
                stattype = stattype & "Q"
            End If
            If EstCk.CheckState = CheckState.Checked Then
                stattype = stattype & "E"
            End If
            If Paidchk.CheckState = CheckState.Checked Then
                stattype = stattype & "P"
            End If
        End If

        ' The search text is uppercased and trimmed before being passed on, and is appended to the
        ' list title.
        FindText = UCase(Trim(findBox.Text))
        If FindText <> "" Then
            toptext = toptext & "With " & FindText
        End If

        totalPanel.Enabled = True
        toppanel.Enabled = True
        Listall.Enabled = True

        ' All list and sublist totals are zeroed before the books are read.
        listtot = 0
        listpaid = 0
        listNPaid = 0
        sublisttot = 0
        sublistpaid = 0
        sublistNPaid = 0

        Dim path As String
        ' Each character of bookBox is one book prefix, whose header file is NetPath & prefix &
        ' "invtop.iv3". For "AB", Ainvtop.iv3 and then Binvtop.iv3 are read. Books without that
        ' file are skipped silently.
        Dim book As String = UCase(Trim(bookBox.Text))
        Dim leng As Integer = Len(book)
        Dim I As Integer = 1
        While I <= leng
            path = Mid(book, I, 1)
            Dim filinfo As New IO.FileInfo(NetPath & path & "invtop.iv3")
            If filinfo.Exists Then
                LOADInvListFile(path, IvArayEndi, FindText, salesnum, servicenum, paytype, stattype, custrecnum, bot1, bot2, 0, 1)
                ' IvAray0 was sized to 50000 above. The warning appears once the count passes
                ' 49997, and the remaining books are not read.
                If IvArayEndi > 49997 Then
                    MsgBox("More then 50,000 invoices were found try reducing the number of books to search in!", MsgBoxStyle.Exclamation, "List Full")
                    Exit While
                End If
            End If
            I = I + 1
        End While


        ' The title, count and resetlistall all run after IvAray0 is filled, so they reflect only
        ' this load.
        toplabel.Text = toptext
        countLabel.Text = IvArayEndi.ToString

        resetlistall()
        listPanel.Enabled = True
        LoadingLabel.Visible = False
        Cursor = Cursors.Default
        Listall.Select()
    End Sub

    Private Sub OkTopBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkTopBut.Click
        OkListSetupBut(0, 0)
    End Sub

    Private Sub Ok20But_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok20But.Click
        OkListSetupBut(1, 0)
    End Sub

    Private Sub OkAllBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkAllBut.Click
        OkListSetupBut(1, 1)
    End Sub

    ''' <summary>
    ''' Closes the setup panel without loading, so the list keeps its previous contents and totals.
    ''' </summary>
    Private Sub ExitListSetupBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitListSetupBut.Click, Button3.Click
        LoadingLabel.Visible = False
        newIvListPanel.Visible = False
        listPanel.Enabled = True
        totalPanel.Enabled = True
        toppanel.Enabled = True
        Listall.Enabled = True
    End Sub

    ''' <summary>
    ''' custrecnum 0 selects all accounts; the cash button below uses 1. toptext is reset here and
    ''' then extended by OkListSetupBut.
    ''' </summary>
    Private Sub AllActBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllActBut.Click
        howToLabel.Visible = False
        custrecnum = 0
        FindTopLabel.Text = "List Invoices For All Accounts"
        toptext = "Invoices For All Accounts"
        newIvListPanel.Visible = True
        listPanel.Enabled = False
        toppanel.Enabled = False
        findBox.SelectAll()
        findBox.Select()
    End Sub

    ''' <summary>
    ''' custForm is shown modally with custlisttype 3 and is expected to leave the chosen record in
    ''' custrecnum. A value of 0 fails the test, so the setup panel is not opened.
    ''' </summary>
    Private Sub OneActBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OneActBut.Click
        howToLabel.Visible = False
        custlisttype = 3
        custForm.ShowDialog()
        Me.Activate()

        Me.BringToFront()
        If custrecnum Then
            FindTopLabel.Text = "List Invoices For " & Trim(custaray0(custrecnum).name0)
            toptext = "Invoices For " & Trim(custaray0(custrecnum).name0)
            newIvListPanel.Visible = True
            listPanel.Enabled = False
            toppanel.Enabled = False
            findBox.SelectAll()
            findBox.Select()

        End If
    End Sub

    Private Sub cashbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cashbut.Click
        howToLabel.Visible = False
        custrecnum = 1

        FindTopLabel.Text = "List Invoices For Cash Accounts"
        toptext = "Invoices For Cash Accounts"
        newIvListPanel.Visible = True
        listPanel.Enabled = False
        toppanel.Enabled = False
        findBox.SelectAll()
        findBox.Select()

    End Sub

    ''' <summary>
    ''' The current book uses ivprefix0. The all-books button fills bookBox with every letter plus
    ''' "0", and the entered-book option uses ivprelist0. Only the entered option leaves bookBox
    ''' editable.
    ''' </summary>
    Private Sub CurrentBkCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurrentBkCk.Click
        BookAllCk.Checked = False
        CurrentBkCk.Checked = True
        EnteredBkCk.Checked = False
        bookBox.Text = CompSetup0.ivprefix0
        bookBox.Enabled = False
    End Sub

    Private Sub BookAllCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BookAllCk.Click
        BookAllCk.Checked = True
        CurrentBkCk.Checked = False
        EnteredBkCk.Checked = False
        bookBox.Text = "ABCDEFGHIJKLMNOPQRSTUVWXYZ0"
        bookBox.Enabled = False
    End Sub

    Private Sub EnteredBkCk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnteredBkCk.Click
        ' An empty value, or one whose first character is Chr(0), falls back to the current
        ' prefix, and then to "A" for both fields. OrElse keeps Asc from ever seeing an empty
        ' string.
        If Trim(CompSetup0.ivprelist0) = "" OrElse Asc(CompSetup0.ivprelist0) = 0 Then CompSetup0.ivprelist0 = CompSetup0.ivprefix0
        If Trim(CompSetup0.ivprelist0) = "" OrElse Asc(CompSetup0.ivprelist0) = 0 Then
            CompSetup0.ivprelist0 = "A"
            CompSetup0.ivprefix0 = "A"
        End If
        bookBox.Text = CompSetup0.ivprelist0
        BookAllCk.Checked = False
        CurrentBkCk.Checked = False
        EnteredBkCk.Checked = True
        bookBox.Enabled = True


    End Sub

    ''' <summary>
    ''' A one-shot timer: it disables itself, then shows the mobile and phone numbers of the focused
    ''' row. Clicks and key releases start it, so the boxes follow the row focus after it moves.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        If (IvArayEndi > 0) AndAlso Listall.FocusedItem IsNot Nothing Then

            listallindex = Listall.FocusedItem.Index
            Mobbox.Text = Trim(IvAray0(listallindex + 1).MOB0)
            PHBox.Text = Trim(IvAray0(listallindex + 1).ph0)
        End If

    End Sub

    Private Sub Listall_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Listall.KeyUp
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Opens one invoice. It requires exactly one highlighted row, and that row must also be the
    ''' focused one, because the index is taken from FocusedItem.
    ''' </summary>
    Private Sub showbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles showbut.Click
        Listall.Select()
        If Listall.Items.Count = 0 Then
            MsgBox("No Items In List ", MsgBoxStyle.Critical, "Invoice list ")
            Exit Sub
        End If
        If Listall.SelectedIndices.Count = 0 Then
            MsgBox("A Record Was Not Selected", MsgBoxStyle.Critical, "Invoice list ")
            Exit Sub
        End If
        If Listall.SelectedIndices.Count > 1 Then
            MsgBox("More then one Invoice was Highlighted please reselect!", MsgBoxStyle.Critical, "Invoice list ")
            Exit Sub
        End If
        ' FocusedItem can differ from the highlighted row, and reading it unchecked could open a
        ' different invoice than the one shown.
        If Listall.FocusedItem.Selected = False Then
            MsgBox("The Last Invoice clicked was not Highlighted with focus." & Chr(13) & "Please Click and Highlight the Last Invoice Even if it looks ok.", MsgBoxStyle.Critical, "Invoice list ")
            Exit Sub

        End If


        listallindex = Listall.FocusedItem.Index

        listallnum = listallindex + 1
        InvNumber = (Val(IvAray0(listallnum).recordnum0))

        Pre = IvAray0(listallnum).IPre0
        loadInvoice(Pre, InvNumber)

        ' invreturn 1 is set before InvTopForm is shown; the copy handler below sets it the same
        ' way.
        invreturn = 1
        InvTopForm.Show()
        Me.Hide()

    End Sub

    ''' <summary>
    ''' In the find and book boxes, Enter or Down moves to the next control and Up to the previous
    ''' one, wrapping around at the ends. Suppressing the key stops it from reaching the text box.
    ''' </summary>
    Private Sub bookBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles findBox.KeyDown, bookBox.KeyDown
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Then
            Me.SelectNextControl(sender, True, True, True, True)
            e.SuppressKeyPress = True
        End If
        If e.KeyData = Keys.Up Then
            Me.SelectNextControl(sender, False, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

    ''' <summary>
    ''' Search text longer than one character, after trimming, is added to the box's autocomplete
    ''' list when focus leaves it.
    ''' </summary>
    Private Sub findBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles findBox.Leave
        If Len(Trim(findBox.Text)) > 1 Then
            findBox.AutoCompleteCustomSource.Add(findBox.Text)
        End If
    End Sub

    ''' <summary>
    ''' Pre is set to the current book prefix before the invoice form's add handler runs.
    ''' </summary>
    Private Sub newIvBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles newIvBut.Click
        Listall.Select()
        Pre = Trim(CompSetup0.ivprefix0)
        invform.addbut_Click(sender, e)
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Copies the selected invoice into a new record in the current book. The source is loaded from
    ''' its own book, an empty slot is found in book Pre, and the header is rewritten as a new
    ''' quote.
    ''' </summary>
    Private Sub copyIvBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles copyIvBut.Click
        Listall.Select()
        Pre = CompSetup0.ivprefix0
        If Listall.Items.Count = 0 Then
            MsgBox("No Items In List ", MsgBoxStyle.Critical, "Invoice list ")
            Exit Sub
        End If
        If Listall.SelectedIndices.Count = 0 Then
            MsgBox("A Reccord Was Not Selected", MsgBoxStyle.Critical, "Invoice list ")
            Exit Sub
        End If
        If Listall.SelectedIndices.Count > 1 Then
            MsgBox("More then one Invoice was Highlighted please reselect!", MsgBoxStyle.Critical, "Invoice list ")
            Exit Sub
        End If


        If Listall.FocusedItem.Selected = False Then
            MsgBox("The Last Invoice clicked was not Highlighted with focus." & Chr(13) & "Please Click and Highlight the Last Invoice Even if it looks ok.", MsgBoxStyle.Critical, "Invoice list ")
            Exit Sub
        End If

        listallindex = Listall.FocusedItem.Index

        listallnum = listallindex + 1
        ' The record number is kept in a local, so InvNumber is only set by FindEmptyInvoice
        ' below. A result of 0 means the current book is full and nothing is saved.
        Dim n As Integer = (Val(IvAray0(listallnum).recordnum0))
        loadInvoice(IvAray0(listallnum).IPre0, n)

        FindEmptyInvoice(Pre & "invtop.iv3", 0, InvNumber, IvTopLn)
        If InvNumber = 0 Then
            MsgBox("Invoice max size is set to " & AllSetup0.InvPerBook0 & Chr(13) & "And Invoice book " & Pre & " is Full!" & Chr(13) & "Please change Book Prefix first.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' The copy gets page2 record "0", status Q and today's date; crdate joins year, month and
        ' day in the same order used for the sales date argument. Its sent, print, part-paid and
        ' lock flags are reset to "0" before it is saved under the new number.
        IvTopRec0.Page2recnum0 = "0"
        IvTopRec0.Stat0 = "Q"
        IvTopRec0.IPre0 = Pre
        IvTopRec0.IDay0 = dateday0
        IvTopRec0.IMonth0 = datemonth0
        IvTopRec0.IYear0 = dateyear0
        IvTopRec0.crdate0 = dateyear0 & datemonth0 & dateday0
        IvTopRec0.sentEmail0 = "0"
        IvTopRec0.printStat0 = "0"
        IvTopRec0.PartPaid0 = "0"
        IvTopRec0.locktag0 = "0"
        saveInvoice(Pre, InvNumber)
        newinvtag = 1
        invreturn = 1
        InvTopForm.Show()
        Me.Hide()

    End Sub

    ''' <summary>
    ''' Hovering over any setup-panel filter control shows its Tag text in helpbox, as focusing the
    ''' buttons does.
    ''' </summary>
    Private Sub PayAllCk_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles salesCombo.MouseEnter, IvCk.MouseEnter, PayAllCk.MouseEnter, FormAllCk.MouseEnter, PaidCk.MouseEnter, NotPaidCk.MouseEnter, EstCk.MouseEnter, QuoteCk.MouseEnter, BorderCk.MouseEnter, JobCk.MouseEnter, HireCk.MouseEnter, LaybuyCk.MouseEnter, BookAllCk.MouseEnter, StaffAllCk.MouseEnter, EnteredBkCk.MouseEnter, CurrentBkCk.MouseEnter, Paidchk.MouseEnter
        helpbox.Text = sender.tag
    End Sub

End Class
