' Shows and edits one customer account record and works out that customer's outstanding invoice
' totals. Load puts placeholders in the three total boxes and, for an existing customer (CUSTNEW =
' 0), starts BackgroundWorker3. VisibleChanged copies the shared custrec0, notes0, memo0 and
' AllSetup0 records into the controls each time the form is shown. DoWork reads one "invtop.iv3"
' file per prefix letter and fills the shared Due, overDue, Ovduecnt and Duecnt values. It then
' sets the box texts and colours through Invoke.
Imports System.IO
Partial Public Class custInputForm
    Inherits System.Windows.Forms.Form

    Private Sub custinputform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = CurDir() & "\" & " Invoices"
        mainpanel.Enabled = True
        ' checkstop is set to 1 only while the checkbox is set from the company setup, then put
        ' back to 0.
        If invModule.CompSetup0.allacttotals0 = "1" Then
            checkstop = 1
            allactCk.Checked = True
            checkstop = 0
        Else
            checkstop = 1
            allactCk.Checked = False
            checkstop = 0
        End If
        duebox.Text = "$0.00"
        oduebox.Text = "$0.00"
        Totbox.Text = "$0.00"
        ' Only an existing customer gets the lime "Loading" boxes and the scan; a new one keeps
        ' the "$0.00" text set just above.
        If CUSTNEW = 0 Then
            oduebox.BackColor = Color.Lime
            Totbox.BackColor = Color.Lime
            duebox.BackColor = Color.Lime
            duebox.Text = "Loading"
            oduebox.Text = "Loading"
            Totbox.Text = "Loading"
            Cursor = Cursors.Hand
            ' DoWork scans on the worker thread and passes the label text and colours to the UI
            ' thread once the scan is done.
            Control.CheckForIllegalCrossThreadCalls = False
            BackgroundWorker3.RunWorkerAsync(2000)
        End If
    End Sub
    Private Sub custinputform_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Visible = False Then
            Exit Sub
        End If
        Notepanel.Left = 535
        Notepanel.Width = 289
        Notepanel.Height = 237
        ' AllSetup.fil is loaded again on every show, so the Code and Spare label captions follow
        ' the file as it is now.
        loadone("AllSetup.fil", 0, 1, 6, SUln)
        ' A blank caption is given a default and written back to the file, so the next load finds
        ' a name.
        If Trim(AllSetup0.InvCodeName0) = "" Then
            AllSetup0.InvCodeName0 = "Code"
            saveone("AllSetup.fil", 0, 1, 6, SUln)
        End If
        If Trim(AllSetup0.InvSpareName0) = "" Then
            AllSetup0.InvSpareName0 = "Spare"
            saveone("AllSetup.fil", 0, 1, 6, SUln)
        End If
        Codelabel.Text = Trim(AllSetup0.InvCodeName0)
        SpareLabel.Text = Trim(AllSetup0.InvSpareName0)

        If CUSTNEW = 1 Then
            topLabel.Text = "Start New Customer Account"
            ' A new customer starts with notes padded to 2000 spaces, a memo padded to 256 spaces
            ' and both totals at zero.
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
            duebox.Text = Format$(Due(0), "c")
            oduebox.Text = Format$(overDue(0), "c")
            Totbox.Text = Format$((Due(0) + overDue(0)), "c")
            CreditBox.Text = "0"
            custrec0.deActive0 = "0"
        Else
            topLabel.Text = "Change Customer Account " & custrecnum
            namebox.Text = Trim(custrec0.name0)
            notesbox.Text = Trim(notes0.TextNotes0)
            ' The trailing space means the memo always has at least one character for the flag
            ' test below.
            memo0.TextMemo0 = Trim(memo0.TextMemo0) & " "
            CreditBox.Text = Val(custrec0.CredLimit0).ToString
            If custrec0.deActive0 = "1" Then
                DeactivateCK.Checked = True
            Else
                DeactivateCK.Checked = False
            End If
        End If
        If DeactivateCK.Checked Then
            DeactivateCK.BackColor = Color.Magenta
        Else
            DeactivateCK.BackColor = Color.Transparent
        End If

        ' The first memo character is a flag: "*Call first" ticks MemoCk and puts "Call first"
        ' (characters 2 to 256) in the box.
        If Mid(memo0.TextMemo0, 1, 1) = "*" Then
            MemoCk.Checked = True
        Else
            MemoCk.Checked = False
        End If
        memoBox.Text = Trim(Mid(memo0.TextMemo0, 2, 255))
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
        ' The email button turns green whenever the address contains "@", with no other check on
        ' the address.
        If InStr(EmailBox.Text, "@") > 0 Then
            Emailbut.BackColor = Color.LawnGreen
        Else
            Emailbut.BackColor = Color.Transparent
        End If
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
        ' A blank rate shows as "R".
        If Trim(custrec0.rate0) <> "" Then
            RateBox.Text = Trim(custrec0.rate0)
        Else
            RateBox.Text = "R"
        End If
        ' The spare text is stored in two fields: the first is trimmed on both sides, the second
        ' only on the right, and they are then joined.
        SpareBox.Text = Trim(custrec0.spare10) & RTrim(custrec0.spare20)

        PointBALBox.Text = Trim(custrec0.pointBAL0)
        ServDaysBox.Text = Trim(custrec0.serday0)
        LastDatebox.Text = Trim(custrec0.lastdate0)
        LastINVbox.Text = Trim(custrec0.lastinv0)
        namebox.Select()
    End Sub
    Private Sub BackgroundWorker3_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker3.DoWork
        Dim worker As System.ComponentModel.BackgroundWorker = CType(sender, System.ComponentModel.BackgroundWorker)
        Dim recordno As Integer
        ' All four shared totals are set to zero before any file is read, so the figures shown
        ' come only from this scan.
        overDue(0) = 0.0D
        Due(0) = 0.0D
        Ovduecnt = 0
        Duecnt = 0
        ' Totals belong to the linked account only when company-wide totals are on and LINK0 is
        ' not zero. With custnum0 42, LINK0 17 and allacttotals0 "1", recordno is 17; if either
        ' value is 0, recordno is 42.
        If Val(CompSetup0.allacttotals0) = 0 Or Val(custrec0.LINK0) = 0 Then
            recordno = CInt(Val(custrec0.custnum0))
        Else
            recordno = CInt(Val(custrec0.LINK0))
        End If
        Dim tmpFileName As String
        ' Each character of ivprelist0 is a file prefix: "AB" checks NetPath & "Ainvtop.iv3" and
        ' then "Binvtop.iv3". A missing file is skipped.
        For I = 1 To Len(Trim(CompSetup0.ivprelist0))
            Dim tmpfileinfo As New FileInfo(NetPath & Mid(Trim(CompSetup0.ivprelist0), I, 1) & "invtop.iv3")
            If tmpfileinfo.Exists Then
                tmpfileinfo = Nothing
                tmpFileName = Mid(Trim(CompSetup0.ivprelist0), I, 1) & "invtop.iv3"
                ' The existence test uses NetPath, but only the prefixed name is passed to
                ' LOADInvDueTotals.
                LOADInvDueTotals(tmpFileName, 0, recordno, IvTopLn)

            Else
                tmpfileinfo = Nothing
            End If
        Next I

        ' The controls are updated on the UI thread with Invoke, after every file has been read.
        Me.Invoke(New System.Windows.Forms.MethodInvoker(Sub()
        oduebox.BackColor = RGB(250, 247, 222)
        Totbox.BackColor = RGB(250, 247, 222)
        duebox.BackColor = RGB(250, 247, 222)
        duebox.Text = Format$(Due(0), "c")
        oduebox.Text = Format$(overDue(0), "c")
        Totbox.Text = Format$((Due(0) + overDue(0)), "c")
        ovDueLb.Text = Ovduecnt.ToString
        duecntLab.Text = Duecnt.ToString
        totLb.Text = (Duecnt + Ovduecnt).ToString
        ' Later tests override earlier colours. For example, due 100 and overdue 0 makes the due
        ' and total boxes gold, a negative total turns the total box green, and going over the
        ' credit limit turns every box red.
        If Due(0) > 0 Then
            duebox.BackColor = Color.Gold
            Totbox.BackColor = Color.Gold
        End If
        If overDue(0) > 0 Then
            oduebox.BackColor = Color.OrangeRed
            Totbox.BackColor = Color.OrangeRed
        End If
        If ((Due(0) + overDue(0))) < 0 Then
            Totbox.BackColor = Color.SpringGreen
        End If
        ' A credit limit of 0 switches this test off. With a limit of 50 and a total of 100, all
        ' four boxes turn orange-red.
        If CDbl(Due(0) + overDue(0)) > Val(custrec0.CredLimit0) And Val(custrec0.CredLimit0) > 0 Then
            CreditBox.BackColor = Color.OrangeRed
            oduebox.BackColor = Color.OrangeRed
            Totbox.BackColor = Color.OrangeRed
            duebox.BackColor = Color.OrangeRed
        Else
            CreditBox.BackColor = Color.White
        End If
        Me.Cursor = Cursors.Default
        End Sub))
    End Sub
End Class
