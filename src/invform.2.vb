' Startup and refresh logic for the invoice window. Load sizes the window, reads Util.fil, picks
' the company data path and name and the memo path from slot numbers 1 to 10, then loads setup,
' category, user and class files and shows only the main panel. A background worker started in
' Load posts back to the UI thread to activate InvTopForm, set invformloaded and restore the
' cursor. Each time the form becomes visible, it refreshes dates and reloads the invoice header
' for the current prefix. The first paint runs once: it asks for a PIN when one is set, then loads
' customers.
Partial Public Class invform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Filled by the PUP call in Load and not read elsewhere in this class.
    ''' </summary>
    Private d As String


    Private Sub invform_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Me.Cursor = Cursors.WaitCursor
        ' This shared setting is process-wide, so no form will throw when a control is touched
        ' from a non-UI thread.
        Control.CheckForIllegalCrossThreadCalls = False

        ' The 2000 becomes e.Argument, which DoWork never reads.
        BackgroundWorker1.RunWorkerAsync(2000)

        BringToFront()

        Dim r As Drawing.Rectangle = Screen.FromControl(Me).WorkingArea()
        Dim s As Size = r.Size()

        ' WorkingArea excludes the taskbar, so a 1024-wide screen still passes. The message only
        ' warns and loading continues.
        If s.Width < 1000 Then
            MsgBox("Screen Size is set too Small For Bizz Wizz!  Minimum size is 1024 x 768 Pixels", MsgBoxStyle.Information + MsgBoxStyle.SystemModal)
        End If

        Height = 724
        Width = 942

        ' ReDim discards old contents, leaving 20 and 60 empty elements.
        ReDim IvBot10.line0(19)
        ReDim IvBot20.line0(59)

        loadNoPath("Util.fil", 0, 1, 2, utln)

        computer = Trim$(Utilfile0.ComputerNum0)
        ' Val returns 0 for blank or non-numeric text, so the computer number falls back to "1".
        If Val(computer) < 1 Then computer = "1"

        ' tagCompany is set to 1 at the end, so later loads skip the company choice while it stays
        ' nonzero.
        If tagCompany = 0 Then
            ' A blank or zero slot is forced to 1, so slot "3" uses Bpath30 and Bname30. A slot
            ' above 10 matches no branch and leaves the net path and bizName unchanged.
            If Val(Utilfile0.CompanyNum0) = 0 Then Utilfile0.CompanyNum0 = "1"
            If Val(Utilfile0.CompanyNum0) = 1 Then
                LoadNetPath(Trim$(Utilfile0.Bpath10))
                bizName = Trim$(Utilfile0.Bname10)
            End If
            If Val(Utilfile0.CompanyNum0) = 2 Then
                LoadNetPath(Trim$(Utilfile0.Bpath20))
                bizName = Trim$(Utilfile0.Bname20)
            End If
            If Val(Utilfile0.CompanyNum0) = 3 Then
                LoadNetPath(Trim$(Utilfile0.Bpath30))
                bizName = Trim$(Utilfile0.Bname30)
            End If
            If Val(Utilfile0.CompanyNum0) = 4 Then
                LoadNetPath(Trim$(Utilfile0.Bpath40))
                bizName = Trim$(Utilfile0.Bname40)
            End If
            If Val(Utilfile0.CompanyNum0) = 5 Then
                LoadNetPath(Trim$(Utilfile0.Bpath50))
                bizName = Trim$(Utilfile0.Bname50)
            End If
            If Val(Utilfile0.CompanyNum0) = 6 Then
                LoadNetPath(Trim$(Utilfile0.Bpath60))
                bizName = Trim$(Utilfile0.Bname60)
            End If
            If Val(Utilfile0.CompanyNum0) = 7 Then
                LoadNetPath(Trim$(Utilfile0.Bpath70))
                bizName = Trim$(Utilfile0.Bname70)
            End If
            If Val(Utilfile0.CompanyNum0) = 8 Then
                LoadNetPath(Trim$(Utilfile0.Bpath80))
                bizName = Trim$(Utilfile0.Bname80)
            End If
            If Val(Utilfile0.CompanyNum0) = 9 Then
                LoadNetPath(Trim$(Utilfile0.Bpath90))
                bizName = Trim$(Utilfile0.Bname90)
            End If
            If Val(Utilfile0.CompanyNum0) = 10 Then
                LoadNetPath(Trim$(Utilfile0.Bpath100))
                bizName = Trim$(Utilfile0.Bname100)
            End If
            tagCompany = 1
        End If

        ' With no memo slot stored, the current company slot is copied in and Util.fil is saved,
        ' so later loads find it.
        If Val(Utilfile0.memoCompanyNum0) = 0 Then
            Utilfile0.memoCompanyNum0 = Utilfile0.CompanyNum0
            saveNoPath("Util.fil", 0, 1, 2, utln)
        End If
        ' With memo slot 2, memoPath is Bpath20. A slot outside 1 to 10 leaves memoPath as it was.
        If Val(Utilfile0.memoCompanyNum0) = 1 Then memoPath = Trim$(Utilfile0.Bpath10)
        If Val(Utilfile0.memoCompanyNum0) = 2 Then memoPath = Trim$(Utilfile0.Bpath20)
        If Val(Utilfile0.memoCompanyNum0) = 3 Then memoPath = Trim$(Utilfile0.Bpath30)
        If Val(Utilfile0.memoCompanyNum0) = 4 Then memoPath = Trim$(Utilfile0.Bpath40)
        If Val(Utilfile0.memoCompanyNum0) = 5 Then memoPath = Trim$(Utilfile0.Bpath50)
        If Val(Utilfile0.memoCompanyNum0) = 6 Then memoPath = Trim$(Utilfile0.Bpath60)
        If Val(Utilfile0.memoCompanyNum0) = 7 Then memoPath = Trim$(Utilfile0.Bpath70)
        If Val(Utilfile0.memoCompanyNum0) = 8 Then memoPath = Trim$(Utilfile0.Bpath80)
        If Val(Utilfile0.memoCompanyNum0) = 9 Then memoPath = Trim$(Utilfile0.Bpath90)
        If Val(Utilfile0.memoCompanyNum0) = 10 Then memoPath = Trim$(Utilfile0.Bpath100)

        Text = CurDir() + "\" + " Invoices - " + bizName


        loadone("AllSetup.fil", 0, 1, 6, SUln)

        ' A blank serial, or one starting with Chr(0), becomes "Trial" and AllSetup.fil is
        ' rewritten.
        If Trim$(Utilfile0.serialNum0) = "" Or Mid$(Utilfile0.serialNum0, 1, 1) = Chr(0) Then
            Utilfile0.serialNum0 = "Trial"
            saveone("AllSetup.fil", 0, 1, 6, SUln)
        End If

        PUP(Mid$(Utilfile0.serialNum0, 1, 3), d, 4)

        Label47.Text = "Computer " + computer

        LOADFile("catnames.fil", 150, 2, catln)
        LOADFile(memoPath + "UserName6.fil", 0, 4, Userln)
        ' Errors in this copy are skipped, so a failed copy leaves the
        ' file under NetPath as it was.
        On Error Resume Next
        ' Comparing upper-cased paths treats names that differ only in case as the same file, so
        ' it is never copied onto itself.
        If UCase$(memoPath + "UserName6.fil") <> UCase$(NetPath + "UserName6.fil") Then
            My.Computer.FileSystem.CopyFile(memoPath + "UserName6.fil", NetPath + "UserName6.fil", overwrite:=True)
        End If
        On Error GoTo 0
        LOADFile("jobClass.fil", 0, 6, classln)
        loadsetups()


        FontCombo.Font = New Font(Trim(CompSetup0.PrintFont0), 9, FontStyle.Regular, GraphicsUnit.Point, 0)


        LOADHEAD()



        ' All four panels are docked to fill, so whichever one is visible takes the whole client
        ' area.
        mainpanel.Visible = True
        TotalPanel.Visible = False
        setupPanel.Visible = False
        invsetupPanel.Visible = False


        mainpanel.Dock = DockStyle.Fill
        setupPanel.Dock = DockStyle.Fill
        TotalPanel.Dock = DockStyle.Fill
        invsetupPanel.Dock = DockStyle.Fill


    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Dim worker As System.ComponentModel.BackgroundWorker = CType(sender, System.ComponentModel.BackgroundWorker)
        ' DoWork runs off the UI thread. BeginInvoke queues these UI changes onto the form's
        ' thread and returns, so the worker finishes at once.
        Me.BeginInvoke(New MethodInvoker(Sub()
                                             InvTopForm.Activate()
                                             invformloaded = 1
                                             Me.Cursor = Cursors.Default
                                         End Sub))
    End Sub

    Private Sub invform_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' VisibleChanged also fires when the form hides, and only showing does work.
        If Visible = True Then

            botdatepan.Text = Format(Now, "Long Date")

            loaddate()
            TaxYearSet()

            ' Each array gets two elements, so totals from the previous showing are cleared.
            ReDim current(1)
            ReDim Due(1)
            ReDim overDue(1)

            Pre = Trim$(CompSetup0.ivprefix0)

            ' The prefix is prepended to the file name, so prefix "A" reads "Ainvtop.iv3". InvEndi
            ' then feeds the label.
            loadone(Pre + "invtop.iv3", InvEndi, 1, 0, IvTopLn)
            loadedLabel.Text = "Last Invoice   " + Pre + InvEndi.ToString() + "  "
            PreBox.Text = Pre
            ' Toggling TopMost raises the window above others without keeping it always on top.
            TopMost = True
            TopMost = False
            keyrept = 0
        End If

    End Sub

    Private Sub invform_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' loadtest makes this block run on the first paint only, not on every repaint.
        If loadtest = 0 Then
            loadtest = 1
            ' A nonzero PIN opens the dialog with password set to 11. If the dialog leaves
            ' password at 0, End stops the whole application at once.
            If Val(Trim$(pinSetup0.pinInvoice0)) <> 0 Then
                PasswordForm.Label2.Text = "Bizz Wizz Invoice Pin"
                password = 11
                PasswordForm.ShowDialog()
                If password = 0 Then
                    End
                End If
            End If
            ' Pending messages are handled before the customer load blocks the UI thread.
            Application.DoEvents()
            Loadcust("Anamedata.bw3", custendi, custln)

            custrecnum = 1

            Activate()
            BringToFront()
        End If
    End Sub


End Class
