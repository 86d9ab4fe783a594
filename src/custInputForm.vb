' Shows one customer account for entry or editing and fills its due, overdue and total boxes in
' the background. Load sets the all-accounts checkbox from company setup. For an existing customer
' (CUSTNEW = 0) it starts BackgroundWorker3, whose DoWork zeroes the shared Due(0), overDue(0),
' Duecnt and Ovduecnt, calls rwmod.LOADInvDueTotals for each invoice file found, then colours and
' fills the boxes through Invoke. VisibleChanged refills every field from custrec0, notes0, memo0
' and AllSetup0 each time the form is shown, blanking notes, memo and totals for a new customer.
Partial Public Class custInputForm
    Inherits System.Windows.Forms.Form

    Private Sub custinputform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = CurDir() + "\ Invoices"
        mainpanel.Enabled = True
        ' allacttotals0 is a text flag, and only "1" ticks the box; checkstop is held at 1 while
        ' Checked is set from code and returned to 0 afterwards.
        If CompSetup0.allacttotals0 = "1" Then
            checkstop = 1
            allactCk.Checked = True
            checkstop = 0
        Else
            checkstop = 1
            allactCk.Checked = False
            checkstop = 0
        End If


        ' A new customer keeps these $0.00 values, while an existing one shows "Loading" on lime
        ' until the worker's Invoke block replaces it.
        duebox.Text = "$0.00"
        oduebox.Text = "$0.00"
        Totbox.Text = "$0.00"
        If CUSTNEW = 0 Then
            oduebox.BackColor = Color.Lime
            Totbox.BackColor = Color.Lime
            duebox.BackColor = Color.Lime
            duebox.Text = "Loading"
            oduebox.Text = "Loading"
            Totbox.Text = "Loading"
            Me.Cursor = Cursors.Hand
            ' DoWork passes its label text and colour changes to the UI thread through Invoke.
            ' This check is left turned off as before.
            Control.CheckForIllegalCrossThreadCalls = False
            ' The 2000 arrives in DoWork as e.Argument, which DoWork does not read.
            Me.BackgroundWorker3.RunWorkerAsync(2000)
        End If


    End Sub


    Private Sub BackgroundWorker3_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker3.DoWork
        Dim worker As System.ComponentModel.BackgroundWorker = CType(sender, System.ComponentModel.BackgroundWorker)
        Dim j As Integer
        Dim Inv As String
        ' The shared totals and counts are zeroed here so each run starts from nothing before the
        ' invoice files are read.
        overDue(0) = 0
        Due(0) = 0
        Ovduecnt = 0
        Duecnt = 0

        ' Val gives 0 for blank or non-numeric text, so the linked account is used only when the
        ' setting and LINK0 are both non-zero, e.g. setting "1" and LINK0 "42" gives j = 42, while
        ' LINK0 "0" falls back to custnum0.
        If Val(CompSetup0.allacttotals0) = 0 Or Val(custrec0.LINK0) = 0 Then
            j = CInt(Val(custrec0.custnum0))
        Else
            j = CInt(Val(custrec0.LINK0))
        End If

        ' Each character of the trimmed ivprelist0 is a file prefix, so "AB" checks NetPath +
        ' "Ainvtop.iv3" and "Binvtop.iv3"; a missing file is skipped and an empty list leaves
        ' every total at zero.
        Dim k As Integer = Len(Trim(CompSetup0.ivprelist0))
        For I = 1 To k
            Dim testinvdir As System.IO.FileInfo
            testinvdir = New System.IO.FileInfo(NetPath + Mid(Trim(CompSetup0.ivprelist0), I, 1) + "invtop.iv3")
            If testinvdir.Exists = True Then
                Inv = (Mid(Trim(CompSetup0.ivprelist0), I, 1) + "invtop.iv3")
                rwmod.LOADInvDueTotals(Inv, 0, j, IvTopLn)
            End If

        Next

        ' Invoke runs this block on the UI thread and holds the worker until it finishes.
        Me.Invoke(New MethodInvoker(Sub()
        ' Boxes go back to the neutral colour first, then each later check overrides, so the last
        ' match wins, e.g. due 50 and overdue 20 leave Totbox OrangeRed.
        oduebox.BackColor = RGB(250, 247, 222)
        Totbox.BackColor = RGB(250, 247, 222)
        duebox.BackColor = RGB(250, 247, 222)
        duebox.Text = Format(Due(0), "c")
        oduebox.Text = Format(overDue(0), "c")
        Totbox.Text = Format(Due(0) + overDue(0), "c")
        ovDueLb.Text = Ovduecnt.ToString
        duecntLab.Text = Duecnt.ToString
        totLb.Text = (Duecnt + Ovduecnt).ToString

        If Due(0) > 0 Then
            duebox.BackColor = Color.Gold
            Totbox.BackColor = Color.Gold
        End If
        If overDue(0) > 0 Then
            oduebox.BackColor = Color.OrangeRed
            Totbox.BackColor = Color.OrangeRed
        End If
        ' A negative combined total turns Totbox green, e.g. due -30 with overdue 10 gives -20,
        ' though oduebox stays OrangeRed because overdue is above zero.
        If Due(0) + overDue(0) < 0 Then
            Totbox.BackColor = Color.SpringGreen
        End If
        ' A credit limit of zero or blank switches this check off; with total 600 and limit 500
        ' all four boxes become OrangeRed, overriding the colours set above.
        If CDbl(Due(0) + overDue(0)) > Val(custrec0.CredLimit0) And Val(custrec0.CredLimit0) > 0 Then
            CreditBox.BackColor = Color.OrangeRed
            oduebox.BackColor = Color.OrangeRed
            Totbox.BackColor = Color.OrangeRed
            duebox.BackColor = Color.OrangeRed
        Else
            CreditBox.BackColor = Color.White
        End If


        ' Restores the cursor that Load changed to Hand.
        Me.Cursor = Cursors.Default
        End Sub))
    End Sub

    ''' <summary>
    ''' Runs on every show, so setup labels and all fields are reloaded from the current records
    ''' each time.
    ''' </summary>
    Private Sub custinputform_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible = True Then
            Notepanel.Left = 535
            Notepanel.Width = 289
            Notepanel.Height = 237


            ' A blank label name is replaced by its default and written back, so later loads find
            ' it filled.
            rwmod.loadone("AllSetup.fil", 0, 1, 6, SUln)
            If LTrim(RTrim(AllSetup0.InvCodeName0)) = "" Then
                AllSetup0.InvCodeName0 = "Code"
                rwmod.saveone("AllSetup.fil", 0, 1, 6, SUln)
            End If
            If LTrim(RTrim(AllSetup0.InvSpareName0)) = "" Then
                AllSetup0.InvSpareName0 = "Spare"
                rwmod.saveone("AllSetup.fil", 0, 1, 6, SUln)
            End If
            Codelabel.Text = Trim(AllSetup0.InvCodeName0)
            SpareLabel.Text = Trim(AllSetup0.InvSpareName0)
            ' For a new customer the notes and memo are padded to fixed widths of 2000 and 256
            ' spaces, and totals are shown as zero without starting the worker.
            If CUSTNEW = 1 Then
                topLabel.Text = "Start New Customer Account"
                notes0.TextNotes0 = Space(2000)
                memo0.TextMemo0 = Space(256)
                memoBox.Text = " "
                notesbox.Text = " "
                namebox.Text = ""
                oduebox.BackColor = RGB(250, 247, 222)
                Totbox.BackColor = RGB(250, 247, 222)
                duebox.BackColor = RGB(250, 247, 222)
                Due(0) = 0
                overDue(0) = 0
                duebox.Text = Format(Due(0), "c")
                oduebox.Text = Format(overDue(0), "c")
                Totbox.Text = Format(Due(0) + overDue(0), "c")
                CreditBox.Text = "0"


                custrec0.deActive0 = "0"
            Else
                topLabel.Text = "Change Customer Account " & custrecnum
                namebox.Text = Trim(custrec0.name0)
                notesbox.Text = Trim(notes0.TextNotes0)
                memo0.TextMemo0 = Trim(memo0.TextMemo0) + " "
                CreditBox.Text = Val(custrec0.CredLimit0).ToString
                If custrec0.deActive0 = "1" Then DeactivateCK.Checked = True Else DeactivateCK.Checked = False
            End If
            If DeactivateCK.Checked = True Then DeactivateCK.BackColor = Color.Magenta Else DeactivateCK.BackColor = Color.Transparent

            ' The memo's first character is a flag and the rest is its text, e.g. "*Call first"
            ' ticks MemoCk and shows "Call first".
            If Mid(memo0.TextMemo0, 1, 1) = "*" Then MemoCk.Checked = True Else MemoCk.Checked = False
            memoBox.Text = Trim(Mid(memo0.TextMemo0, 2, 255))
            ' A zero or non-numeric add2Tag0 selects the first mailing option.
            If Val(custrec0.add2Tag0) = 0 Then
                mailOpt1.Checked = True
            Else
                mailOpt2.Checked = True
            End If

            If Val(custrec0.doc0) = 0 Then
                docCk.Checked = False
                Docbut.BackColor = Color.Transparent
            Else
                docCk.Checked = True
                Docbut.BackColor = Color.DeepSkyBlue
            End If

            Firstbox.Text = Trim(custrec0.first0)
            LinkBox.Text = Trim(custrec0.LINK0)
            contactNumbox.Text = Trim(custrec0.contactNum0)
            Contactbox.Text = Trim(custrec0.contact0)
            Addressbox1.Text = Trim(custrec0.add0)
            citybox1.Text = Trim(custrec0.city0)
            Pcodebox1.Text = Trim(custrec0.post0)
            AddressBox2.Text = Trim(custrec0.Dadd0)
            cityBox2.Text = Trim(custrec0.Dcity0)
            PcodeBox2.Text = Trim(custrec0.Dpost0)
            phbox.Text = Trim(custrec0.ph0)
            Faxbox.Text = Trim(custrec0.fax0)
            mobBox.Text = Trim(custrec0.MOB0)
            EmailBox.Text = Trim(custrec0.email0)
            ' The email button turns green only when the address contains "@".
            If InStr(EmailBox.Text, "@") > 0 Then Emailbut.BackColor = Color.LawnGreen Else Emailbut.BackColor = Color.Transparent
            taxbox.Text = Trim(custrec0.taxnum0)
            Termsbox.Text = Trim(custrec0.term0)
            MDBox.Text = Trim(custrec0.md0)
            acctbox.Text = Trim(custrec0.credact0)
            CodeBox.Text = Trim(custrec0.code0)
            If Val(custrec0.pointYN0) = 1 Then
                KpointsBox.Text = "Y"
            Else
                KpointsBox.Text = "N"
            End If
            ' A blank rate is shown as "R".
            If Trim(custrec0.rate0) <> "" Then RateBox.Text = Trim(custrec0.rate0) Else RateBox.Text = "R"
            ' The spare value is stored in two parts; the second is only right-trimmed, so its
            ' leading spaces are kept.
            SpareBox.Text = Trim(custrec0.spare10) + RTrim(custrec0.spare20)
            PointBALBox.Text = Trim(custrec0.pointBAL0)
            ServDaysBox.Text = Trim(custrec0.serday0)
            LastDatebox.Text = Trim(custrec0.lastdate0)
            LastINVbox.Text = Trim(custrec0.lastinv0)


            namebox.Select()
        End If
    End Sub


End Class
