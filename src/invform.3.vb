' Loads the setup screen's controls from three fixed-layout records that rwmod reads and writes:
' PIN settings, per-computer invoice settings and the shared AllSetup settings. Each record is
' loaded, blank or out-of-range fields are given defaults in the record itself, the values are
' copied into checkboxes and text boxes, and the record is saved back. The per-computer file is
' created from the shared InvSetup.fil when it does not yet exist. The CF format string and the
' taxL label are also set here for use outside this method.
Partial Public Class invform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the setup screen from three record files: the PIN settings, the per-computer settings
    ''' and the shared AllSetup settings. It writes each one back after filling in defaults, so a
    ''' later read finds the repaired values; a file that holds settings but could not be opened
    ''' (locked or unreadable) is not written back, so its settings are kept.
    ''' </summary>
    Sub loadsetups()
        ' Any runtime error skips only the failing statement, so one bad field leaves its control
        ' unchanged and the rest of the load still runs.
        On Error Resume Next

        ' recs(0) and fields(0) are passed to rwmod on every call; after a load, recs(0) is
        ' checked to see whether a record was read.
        Dim recs(0) As Integer
        Dim fields(0) As Integer
        Dim fpath As String

        ' rwmod is given the bare file name, while the existence check and FileLen below add
        ' NetPath themselves.
        fpath = "pinSetup" & computer & ".fil"
        recs(0) = 0
        fields(0) = 1
        rwmod.loadone(fpath, recs(0), fields(0), 26, pinsetupln)
        ' A value found in notused0 is moved into smtpPassword0 and saved at once; notused0 is
        ' then blanked to 12 spaces, so later loads skip this step.
        If Len(Trim(pinSetup0.notused0)) > 0 Then
            pinSetup0.smtpPassword0 = Trim(pinSetup0.notused0)
            pinSetup0.notused0 = Space(12)
            fpath = "pinSetup" & computer & ".fil"
            ' Saves pass the pair as fields 0, recs 1, the reverse of the loads, and in the other
            ' argument order.
            fields(0) = 0
            recs(0) = 1
            rwmod.saveone(fpath, fields(0), recs(0), 26, pinsetupln)
        End If
        ' Val of a blank or non-numeric field is 0, so only a stored 1 checks the box; the same
        ' rule holds for every checkbox below.
        If Val(pinSetup0.useOutlook0) = 1 Then emailCk.Checked = True Else emailCk.Checked = False

        Dim compexists As New IO.FileInfo(NetPath & "InvSetup" & computer & ".fil")
        ' With no per-computer file, the shared InvSetup.fil record is loaded and saved under this
        ' computer's name, so the read below finds the shared values as its starting point.
        If compexists.Exists = False Then
            MsgBox("Starting new settings file" & Chr(13) & "Please check Setups on Tabs" & Chr(13) & "All Setups are set to Default.", MsgBoxStyle.SystemModal)
            fpath = "InvSetup.fil"
            recs(0) = 0
            fields(0) = 1
            rwmod.loadone(fpath, recs(0), fields(0), 7, compsetupln)
            fpath = ("InvSetup") & computer & ".fil"
            fields(0) = 0
            recs(0) = 1
            rwmod.saveone(fpath, fields(0), recs(0), 7, compsetupln)
            compexists = Nothing
        End If

        fpath = "InvSetup" & computer & ".fil"
        recs(0) = 0
        fields(0) = 1
        rwmod.loadone(fpath, recs(0), fields(0), 7, compsetupln)
        ' No record read from a file that is not empty: rwmod has said it could not be opened.
        ' A missing file was made empty by the read above and still gets the defaults.
        Dim compread As Boolean = recs(0) > 0 Or FileLen(NetPath & fpath) = 0

        ' An empty list prefix takes the current prefix; if both are empty, the next test sets
        ' both to "A".
        If Trim(CompSetup0.ivprelist0) = "" Or Asc(CompSetup0.ivprelist0) = (0) Then
            CompSetup0.ivprelist0 = CompSetup0.ivprefix0
        End If
        If Trim(CompSetup0.ivprelist0) = "" Or Asc(CompSetup0.ivprelist0) = (0) Then
            CompSetup0.ivprelist0 = "A"
            CompSetup0.ivprefix0 = "A"
        End If
        ' After UCase, codes 48 to 90 cover digits, letters and a few signs; for example "a"
        ' becomes 65 and passes, while "#" gives 35, which the message shows.
        If Asc(UCase(CompSetup0.ivprefix0)) < 48 Or Asc(UCase(CompSetup0.ivprefix0)) > 90 Then
            MsgBox("Setup Prefix Not found Please Redo Setups " & Asc(UCase(CompSetup0.ivprefix0)), MsgBoxStyle.Critical + MsgBoxStyle.SystemModal)
        End If

        If Val(CompSetup0.autotax0) = 1 Then AutoTaxRateCk.Checked = True Else AutoTaxRateCk.Checked = False
        If Val(CompSetup0.round0) = 1 Then FiveCentCk.Checked = True Else FiveCentCk.Checked = False
        ' CF drives number display: "0.00##" shows 1.23456 as "1.2346" and 1.5 as "1.50", while
        ' "0.00" shows 1.23456 as "1.23".
        If Val(CompSetup0.Calc4Dec0) = 1 Then
            FourDecCk.Checked = True
            CF = "0.00##"
        Else
            FourDecCk.Checked = False
            CF = "0.00"
        End If

        If Val(CompSetup0.ShowPrintedOnly0) = 1 Then ShowPrintOnlyCk.Checked = True Else ShowPrintOnlyCk.Checked = False
        If Val(CompSetup0.showpaid0) = 1 Then PaidOnStateCk.Checked = True Else PaidOnStateCk.Checked = False
        ' Val then ToString turns a blank field into "0" rather than an empty box.
        daysOldBox.Text = Val(CompSetup0.PaidOnStateDays0).ToString

        If Val(CompSetup0.RepNoPrt0) = 1 Then RepNoPrtCk.Checked = True Else RepNoPrtCk.Checked = False
        If Val(CompSetup0.servPrt0) = 1 Then sermanCk.Checked = True Else sermanCk.Checked = False
        If Val(CompSetup0.PrintSpare0) = 1 Then SpareOnInvCk.Checked = True Else SpareOnInvCk.Checked = False
        If Val(CompSetup0.PrintCode0) = 1 Then CodeOnInvCk.Checked = True Else CodeOnInvCk.Checked = False

        ' The default font is written into the record, not only the box, so the save below stores
        ' it.
        If Trim(CompSetup0.PrintFont0) = "" Then CompSetup0.PrintFont0 = "Times New Roman"
        FontCombo.Text = Trim(CompSetup0.PrintFont0)

        noteBox1.Text = Trim(CompSetup0.invnote10)
        noteBox2.Text = Trim(CompSetup0.invnote20)
        notpaidBox.Text = Trim(CompSetup0.notPaidNote0)
        LaybuyBox.Text = Trim(CompSetup0.LaybuyNote0)
        HireBox.Text = Trim(CompSetup0.HireNote0)
        PaidBox.Text = Trim(CompSetup0.paidNote0)
        OverdueBox.Text = Trim(CompSetup0.overDueNote0)
        StatementBox.Text = Trim(CompSetup0.StateNote0)
        QuoteBox.Text = Trim(CompSetup0.QuoteNote0)
        EstBox.Text = Trim(CompSetup0.EstNote0)

        If Val(CompSetup0.printLhead0) = 1 Then LHeadChk.Checked = True Else LHeadChk.Checked = False
        If Val(CompSetup0.useXML20) = 1 Then xml2Ck.Checked = True Else xml2Ck.Checked = False

        If Val(CompSetup0.printBox0) = 1 Then boxsChk.Checked = True Else boxsChk.Checked = False
        If Val(CompSetup0.PayOptOnQuote0) = 1 Then PayonQuoteCk.Checked = True Else PayonQuoteCk.Checked = False
        If Val(CompSetup0.IDockPrint0) = 1 Then DockPrintCk.Checked = True Else DockPrintCk.Checked = False
        If Val(CompSetup0.blueBox0) = 1 Then BlueChk.Checked = True Else BlueChk.Checked = False
        If Val(CompSetup0.PrintTaxPrice0) = 1 Then taxpriceCk.Checked = True Else taxpriceCk.Checked = False
        If Val(CompSetup0.TaxxQut0) = 1 Then TaxxQutCk.Checked = True Else TaxxQutCk.Checked = False
        If Val(CompSetup0.ItemizeState0) = 1 Then ItemStateCk.Checked = True Else ItemStateCk.Checked = False
        If Val(CompSetup0.Printretail0) = 1 Then RetailCk.Checked = True Else RetailCk.Checked = False
        If Val(CompSetup0.Prtdiscount0) = 1 Then discountChk.Checked = True Else discountChk.Checked = False
        If Val(CompSetup0.noEmailPr0) = 1 Then noEmailPr.Checked = True Else noEmailPr.Checked = False
        If Val(CompSetup0.PrintBin0) = 1 Then BinCk.Checked = True Else BinCk.Checked = False
        If Val(CompSetup0.PrtCatNum0) = 1 Then PrtCatNumCk.Checked = True Else PrtCatNumCk.Checked = False
        If Val(CompSetup0.QtyAdjust0) = 1 Then QtyRightCk.Checked = True Else QtyRightCk.Checked = False
        If Val(CompSetup0.vlineJobPrint0) = 1 Then vlineHideCK.Checked = True Else vlineHideCK.Checked = False
        If Val(CompSetup0.printExTax0) = 1 Then ExtaxTotCk.Checked = True Else ExtaxTotCk.Checked = False
        If Val(CompSetup0.printunitwithTax0) = 1 Then UnitWithTaxCk.Checked = True Else UnitWithTaxCk.Checked = False
        If Val(CompSetup0.buildAskQty0) = 1 Then buildAskCk.Checked = True Else buildAskCk.Checked = False
        If Val(CompSetup0.printNoPart0) = 1 Then NoPartCk.Checked = True Else NoPartCk.Checked = False
        If Val(CompSetup0.ColumnPart0) = 1 Then IndentCk.Checked = True Else IndentCk.Checked = False
        If Val(CompSetup0.labouramt0) = 1 Then labourCk.Checked = True Else labourCk.Checked = False
        ' This must follow the IndentCk line above: a checked NoPartCk overrides it, unchecking
        ' and locking IndentCk, though ColumnPart0 in the record keeps its stored value.
        If NoPartCk.Checked = True Then IndentCk.Checked = False : IndentCk.Enabled = False Else IndentCk.Enabled = True

        If Val(CompSetup0.WeightCalc0) = 1 Then WeightCk.Checked = True Else WeightCk.Checked = False
        If Val(CompSetup0.Proforma0) = 1 Then proformaCk.Checked = True Else proformaCk.Checked = False
        If Val(CompSetup0.noPrintQty0) = 1 Then noqutCk.Checked = True Else noqutCk.Checked = False
        If Val(CompSetup0.AskAmounts0) = 1 Then LineAmtCk.Checked = True Else LineAmtCk.Checked = False
        If Val(CompSetup0.TwoAddress0) = 1 Then TwoAddressCK.Checked = True Else TwoAddressCK.Checked = False

        If Val(CompSetup0.InvStatement0) = 1 Then InvStatementCk.Checked = True Else InvStatementCk.Checked = False
        If Val(CompSetup0.StatementTaxInv0) = 1 Then statementTaxInvCk.Checked = True Else statementTaxInvCk.Checked = False
        If Val(CompSetup0.HideLines0) = 1 Then NoItemsCk.Checked = True Else NoItemsCk.Checked = False
        If Val(CompSetup0.Sign40) = 1 Then SignCk.Checked = True Else SignCk.Checked = False

        ' The box shows the value after the corrections below. For example, a stored 3 on a
        ' two-screen machine shows 1, and 1 is saved.
        If Val(CompSetup0.ScrNo0) > Screen.AllScreens.Length Then CompSetup0.ScrNo0 = "1"
        ' A blank field also has Val 0, so it gets screen 1 as well.
        If Val(CompSetup0.ScrNo0) = 0 Then CompSetup0.ScrNo0 = "1"
        scrNoBox.Text = Val(CompSetup0.ScrNo0).ToString


        alinetopbox.Text = Trim(CompSetup0.TOPaline0)
        alineleftbox.Text = Trim(CompSetup0.LEFTaline0)

        InvFormBox.Text = Trim(CompSetup0.InvLayout0)
        JobFormBox.Text = Trim(CompSetup0.JobLayout0)
        QuoteFormBox.Text = Trim(CompSetup0.QutLayout0)
        StateFormBox.Text = Trim(CompSetup0.stateLayout0)
        DevFormBox.Text = Trim(CompSetup0.DelLayout0)

        If Val(CompSetup0.IxTwo0) = 1 Then I2xCk.Checked = True Else I2xCk.Checked = False
        If Val(CompSetup0.JxTwo0) = 1 Then j2xCk.Checked = True Else j2xCk.Checked = False
        If Val(CompSetup0.QxTwo0) = 1 Then Q2xCk.Checked = True Else Q2xCk.Checked = False
        If Val(CompSetup0.SxTwo0) = 1 Then s2xCk.Checked = True Else s2xCk.Checked = False
        If Val(CompSetup0.DxTwo0) = 1 Then D2xCk.Checked = True Else D2xCk.Checked = False

        If Val(CompSetup0.conditionsF20) = 1 Then conditionsF2Ck.Checked = True Else conditionsF2Ck.Checked = False
        If Val(CompSetup0.condPrn0) = 1 Then prnCondCk.Checked = True Else prnCondCk.Checked = False
        If Val(CompSetup0.condPaid0) = 1 Then CondPaidCk.Checked = True Else CondPaidCk.Checked = False

        If Val(CompSetup0.Isoundoff0) = 1 Then SoundCk.Checked = True Else SoundCk.Checked = False

        fpath = "InvSetup" & computer & ".fil"
        fields(0) = 0
        recs(0) = 1
        ' Skipped when the file held data but no record came back, so an unreadable file is not
        ' replaced by defaults.
        If compread Then rwmod.saveone(fpath, fields(0), recs(0), 7, compsetupln)

        fpath = "AllSetup.fil"
        recs(0) = 0
        fields(0) = 1
        rwmod.loadone(fpath, recs(0), fields(0), 6, SUln)
        ' The same read test as compread, applied to AllSetup.fil.
        Dim allread As Boolean = recs(0) > 0 Or FileLen(NetPath & fpath) = 0

        defaultTaxBox.Text = Val(AllSetup0.taxdefault0).ToString
        ' The sense is reversed here: a stored 0 checks GstCk and any other value unchecks it.
        If Val(AllSetup0.TaxBeforMarkup0) = 0 Then GstCk.Checked = True Else GstCk.Checked = False
        If Val(AllSetup0.checkA4Page0) = 1 Then DnCheckA4Ck.Checked = True Else DnCheckA4Ck.Checked = False
        ' A count under 100, blank included, becomes 1000; for example a stored 50 becomes 1000
        ' while 100 stays.
        If Val(AllSetup0.InvPerBook0) < 100 Then AllSetup0.InvPerBook0 = "1000"
        TotInvBox.Text = Trim(AllSetup0.InvPerBook0)
        ' Unlike the other boxes, the points value is shown untrimmed.
        PointsBox.Text = AllSetup0.PointsPerDoll0
        ' Each of these four labels gets a default when blank, and the default is kept in the
        ' record for the save below.
        If Trim(AllSetup0.InvjobName0) = "" Or Asc(AllSetup0.InvjobName0) = (0) Then AllSetup0.InvjobName0 = "Job No."
        JobBox.Text = Trim(AllSetup0.InvjobName0)
        If Trim(AllSetup0.InvOrderName0) = "" Or Asc(AllSetup0.InvOrderName0) = (0) Then AllSetup0.InvOrderName0 = "Order No."
        orderBox.Text = Trim(AllSetup0.InvOrderName0)
        If Trim(AllSetup0.InvCodeName0) = "" Or Asc(AllSetup0.InvCodeName0) = (0) Then AllSetup0.InvCodeName0 = "Code No."
        CodeBox.Text = Trim(AllSetup0.InvCodeName0)
        If Trim(AllSetup0.InvSpareName0) = "" Or Asc(AllSetup0.InvSpareName0) = (0) Then AllSetup0.InvSpareName0 = "Spare Field"
        SpareBox.Text = Trim(AllSetup0.InvSpareName0)
        ' taxL follows the same reversed flag as GstCk: 0 gives "GST", anything else "Tax".
        If Val(AllSetup0.TaxBeforMarkup0) = 0 Then taxL = "GST" Else taxL = "Tax"
        fpath = "AllSetup.fil"
        fields(0) = 0
        recs(0) = 1
        If allread Then rwmod.saveone(fpath, fields(0), recs(0), 6, SUln)

    End Sub

End Class
