' Exports the current invoice as a one-line XML document. The data comes from the header record
' IvTopRec0, the line array ivlist0 and the seller lines in HEAD0, and text passes through
' xmlclean (markup characters removed) or xmlnumber (digits only). The same partial form also
' holds list-screen handlers. The quick-filter buttons set the filter checkboxes, then run the
' search through NotPaidCk_Click or PaidCk_Click and OkTopBut_Click, then reset the boxes. Other
' handlers save the book prefix and list type to the per-computer setup file, keep the sales and
' service staff filters exclusive, show help text from control tags and scroll Listall with
' simulated keys.
Option Strict Off
Imports RareFind.DigitalDocumentCreation
Imports System.IO
Imports C1.Win.C1Spell
Imports C1.Win.C1BarCode
Imports System.Net.Mail
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    Public Sub xml()
        On Error GoTo EREXIT

        If AllSetup0.TaxBeforMarkup0 = "0" Then

        End If

        Dim GSTPer!, outdata, traxrept$, outfilename$, leng%
        Dim headwrds$, aline$, subline$, Outfile$, Cleanline$, XMale$
        Dim sc As String
        Dim unitPrice As String


        ' Amount still owing decides the document type below. For example, a total of 110 with 150
        ' part paid gives -40, which makes a credit note. Val turns blank or non-numeric text into
        ' 0.
        Dim invover As Decimal = Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0)

        Dim AreaFileName As String = "Anamedata.bw3"
        ' The account record is read here, ahead of the clipboard step that uses custrec0.email0.
        rwmod.loadone(AreaFileName, 0, Val(IvTopRec0.Actnum0), 10, custln)


        ' Resume Next keeps a clipboard held by another program, or a folder problem, from
        ' stopping the export. CreateDirectory does nothing when the folder already exists.
        On Error Resume Next
        Clipboard.Clear()

        Clipboard.SetText(custrec0.email0)

        System.IO.Directory.CreateDirectory(NetPath & "XML")
        xmlCleantag = 1
        On Error GoTo EREXIT
        ' NetPath is joined directly, so it must end with a path separator. A prefix of "IN" and a
        ' record number of "  123" give XML\IN123.XML.
        Outfile = NetPath & "XML\" & IvTopRec0.IPre0 & Trim(IvTopRec0.recordnum0) & ".XML"


        ' Opening the writer overwrites any earlier export of the same invoice. No XML declaration
        ' or line breaks are written; every element follows on one line.
        Dim XMLFILE As StreamWriter = New StreamWriter(Outfile)

        XMLFILE.Write("<OutboundInvoice>")


        XMLFILE.Write("<Header DocumentNumber=""")
        XMLFILE.Write(IvTopRec0.IPre0 & Trim(IvTopRec0.recordnum0) & """")
        XMLFILE.Write(" DocumentDate=""")
        ' Year, month and day are joined exactly as stored, so this code adds no zero padding.
        ' DateExtracted puts the current time of day after the invoice date.
        XMLFILE.Write(IvTopRec0.IYear0 & "-" & IvTopRec0.IMonth0 & "-" & IvTopRec0.IDay0 & """")
        XMLFILE.Write(" DateExtracted=""")
        XMLFILE.Write(IvTopRec0.IYear0 & "-" & IvTopRec0.IMonth0 & "-" & IvTopRec0.IDay0 & "T" & Now.TimeOfDay.ToString & """")


        XMLFILE.Write(" PONumber=""" & Trim(xmlclean(IvTopRec0.order0)) & """")


        If invover >= 0 Then
            XMLFILE.Write(" Type=""IN""")
            XMLFILE.Write(" Description=""TAX INVOICE""")
        Else
            XMLFILE.Write(" Type=""CR""")
            XMLFILE.Write(" Description=""CREDIT NOTE""")
        End If
        ' Tax is taken off the invoice total, e.g. 110 with 10 tax gives 100.00 excl GST whatever
        ' was part paid.
        XMLFILE.Write(" TotalValueExclGST=""" & Format((Val(IvTopRec0.invTotal0) - Val(IvTopRec0.invtaxtot0)), "0.00") & """")
        XMLFILE.Write(" TotalGSTValue=""" & Format(Val(IvTopRec0.invtaxtot0), "0.00") & """")
        XMLFILE.Write(" TotalRoundingValue=""0""")
        XMLFILE.Write(" TotalValueInclGST=""" & Format(Val(IvTopRec0.invTotal0), "0.00") & """")


        'line count
        J = Val(IvTopRec0.PageLen0) : H = 0
        For I = 1 To J

            If Trim(ivlist0(I).partnum0) <> "" Or Trim(ivlist0(I).partname0) <> "" Or Val(ivlist0(I).Sell0) <> 0 Then
                H = H + 1
            End If
        Next
        XMLFILE.Write(" NumberLines=""" & Trim(Str(H)) & """>")
        ' Seller details come from HEAD0: entry 1 is the name, entries 2–4 are the address and
        ' entry 5 is the ABN. The ABN is reduced to digits by xmlnumber.
        traxrept = xmlclean(HEAD0(1).textdata0)
        XMLFILE.Write("<Seller Name=""" & Trim(traxrept) & """")
        XMLFILE.Write(" ABN=""" & Trim(xmlnumber(HEAD0(5).textdata0)) & """")
        ' spare10 is fully trimmed but spare20 only right-trimmed, so leading spaces in spare20
        ' stay in the code.
        XMLFILE.Write(" BuyersCodeForSeller=""" & Trim(IvTopRec0.spare10) & RTrim(IvTopRec0.spare20) & """")
        XMLFILE.Write(" ><Address Address1=""" & Trim(xmlclean(HEAD0(2).textdata0)) & """")
        XMLFILE.Write(" Address2=""" & Trim(xmlclean(HEAD0(3).textdata0)) & """")
        XMLFILE.Write(" Address3=""" & Trim(xmlclean(HEAD0(4).textdata0)) & """")
        XMLFILE.Write(" />")
        XMLFILE.Write("</Seller>")
        'cust name Buyer
        If Trim(IvTopRec0.first0) <> "" Then
            XMLFILE.Write("<Buyer Name=""" & Trim(xmlclean(IvTopRec0.first0)) & " " & xmlclean(IvTopRec0.name0) & """") 'concat
        Else
            XMLFILE.Write("<Buyer Name=""" & xmlclean(IvTopRec0.name0) & """") 'concat
        End If
        If Trim(IvTopRec0.contact0) <> "" Then
            XMLFILE.Write(" Contact=""" & xmlclean(IvTopRec0.contact0) & """")
        End If
        XMLFILE.Write(" SellersCodeForBuyer=""" & Trim(IvTopRec0.Actnum0) & """")
        ' A zero or non-numeric add2tag0 exports the main address; any other value exports the
        ' delivery (D-prefixed) fields instead.
        If Val(IvTopRec0.add2tag0) = 0 Then
            XMLFILE.Write(" ><Address Address1=""" & Trim(xmlclean(IvTopRec0.add0)) & """") 'only if add2 is 0
            XMLFILE.Write(" City=""" & Trim(xmlclean(IvTopRec0.city0)) & """")
            XMLFILE.Write(" PostCode=""" & Trim(IvTopRec0.post0) & """")
        Else
            XMLFILE.Write(" ><Address Address1=""" & Trim(xmlclean(IvTopRec0.Dadd0)) & """")
            XMLFILE.Write(" City=""" & Trim(xmlclean(IvTopRec0.Dcity0)) & """")
            XMLFILE.Write(" PostCode=""" & Trim(IvTopRec0.Dpost0) & """")


        End If
        XMLFILE.Write(" />")
        XMLFILE.Write("</Buyer>")
        XMLFILE.Write("</Header>")


        For I = 1 To J

            If Trim(ivlist0(I).partnum0) <> "" Or Trim(ivlist0(I).partname0) <> "" Or Val(ivlist0(I).Sell0) <> 0 Then

                sell = Val(ivlist0(I).Sell0)

                ' Sell is treated as a tax-inclusive unit price. If GetTaxF returns 1 for a sell
                ' of 11 and qty is 3, UnitPrice is 10 and LineValueExclGST is 30, both formatted
                ' with CF.
                TaxPer = Val(ivlist0(I).tax0)
                cost = Val(ivlist0(I).cost0)
                nogst = Val(ivlist0(I).TaxBeforMarkup0)

                qty = Val(ivlist0(I).Qty0)
                ' A blank or non-numeric quantity counts as 1. A literal "0" keeps qty at 0, which
                ' makes the line value 0.
                If qty = 0 And Trim(ivlist0(I).Qty0) <> "0" Then qty = 1
                tax = GetTaxF(cost, sell, TaxPer, nogst)

                unitPrice = Format((sell - tax), CF)
                B = Format((sell - tax) * qty, CF)
                C = Format(tax, "0.00")
                D = Format(sell * qty, "c")


                XMLFILE.Write("<Line LineNumber=""" & Trim(Str(I)) & """")

                ' Only rows with a FileName0 carry the part number as a product code. For the
                ' others the code is a single space and the part number moves into the
                ' description.
                If Trim(ivlist0(I).FileName0) <> "" Then
                    XMLFILE.Write(" SellersProductCode=""" & Trim(xmlclean(ivlist0(I).partnum0)) & """")
                Else
                    XMLFILE.Write(" SellersProductCode="" """)
                End If

                Rub = Trim(ivlist0(I).partname0)
                If Trim(ivlist0(I).FileName0) = "" Then
                    ' A part number with a trailing space is kept apart from the name by one
                    ' space: "ABC " and "Widget" give "ABC Widget", but "ABC" gives "ABCWidget".
                    If Strings.Right(ivlist0(I).partnum0, 1) = " " Then
                        XMLFILE.Write(" Description1=""" & xmlclean(Trim(ivlist0(I).partnum0) & " " & Rub) & """")
                    Else
                        XMLFILE.Write(" Description1=""" & xmlclean(LTrim(ivlist0(I).partnum0) & Rub) & """")
                    End If
                Else
                    XMLFILE.Write(" Description1=""" & xmlclean(Rub) & """")
                End If
                ' A zero or non-numeric quantity is exported as the qty used for the line value.
                XMLFILE.Write(" Quantity=""" & If(Val(ivlist0(I).Qty0) = 0, Trim(Str(qty)), Trim(ivlist0(I).Qty0)) & """")

                XMLFILE.Write(" UnitPrice=""" & unitPrice & """")

                XMLFILE.Write(" PriceUnitOfMeasure="" """)

                XMLFILE.Write(" LineValueExclGST=""" & B & """")

                ' The rate is the row's tax percentage with two decimals. The "/>" closes the
                ' self-closing Line element.
                XMLFILE.Write(" GSTRate=""" & Format(Val(ivlist0(I).tax0), "0.00") & """/>")

            End If
        Next


        XMLFILE.Write("</OutboundInvoice>")
        ' Closing flushes the writer, so the file is complete before it is shown or opened below.
        XMLFILE.Close()
        ' The folder is opened once and the box is then unticked, so the next export won't open it
        ' again. ShowCk stays ticked.
        If My.Forms.utilform.folderCk.Checked = True Then
            Shell("explorer.exe " & NetPath & "XML\", AppWinStyle.NormalFocus)
            My.Forms.utilform.folderCk.Checked = False
        End If
        If My.Forms.utilform.ShowCk.Checked = True Then
            Dim Myprocess As New System.Diagnostics.Process()
            Myprocess.StartInfo.FileName = Outfile
            Myprocess.StartInfo.WindowStyle = ProcessWindowStyle.Normal

            Myprocess.Start()
            ' Dispose frees only this Process object; the program that was started keeps running.
            Myprocess.Dispose()

        End If


        Exit Sub
EREXIT:
        ' Error 70 is Permission denied. Resume retries the same statement after a busy loop when
        ' Retry is chosen, and no retry count is kept.
        If Err.Number = 70 AndAlso MsgBox(Outfile & " is read-only or in use.", MsgBoxStyle.RetryCancel) = MsgBoxResult.Retry Then
            For z As Integer = 1 To 1000000 : Next z
            Resume
        End If
        ' Reset closes files opened through VB file numbers; the writer is closed separately.
        If XMLFILE IsNot Nothing Then XMLFILE.Close()
        Reset()
        ' Runs for every error other than a retried error 70, after the writer has been closed.
        MsgBox("" & Outfile & " could not be Saved " & Str(Err.Number) & " - " & Err.Description)


    End Sub
    ''' <summary>
    ''' Keeps only the ASCII digits 0–9, so "12 345 678 901" becomes "12345678901". Empty input
    ''' returns an empty string.
    ''' </summary>
    Public Function xmlnumber(ByVal rubtext As String) As String
        Dim newtext As String = "", I As Integer
        For I = 1 To Len(rubtext)
            If Asc(Mid(rubtext, I, 1)) >= 48 And Asc(Mid(rubtext, I, 1)) <= 57 Then newtext = newtext & Mid(rubtext, I, 1)
        Next
        xmlnumber = newtext
        Exit Function

    End Function
    ''' <summary>
    ''' Replaces *, &lt;, &gt; and " with a space and &amp; with +, one character at a time, so the
    ''' length never changes: "A&amp;B &lt;x&gt;" becomes "A+B  x ". Apostrophes pass unchanged,
    ''' which is harmless inside the double-quoted attributes used here. The InStr test skips the
    ''' loop when none of these characters appears.
    ''' </summary>
    Public Function xmlclean(ByVal rubtext As String) As String
        Dim I As Integer
        If InStr(rubtext, "&") > 0 Or InStr(rubtext, "<") > 0 Or InStr(rubtext, ">") > 0 Or InStr(rubtext, """") > 0 Or InStr(rubtext, "*") > 0 Then
            For I = 1 To Len(rubtext)
                If Mid(rubtext, I, 1) = "*" Then Mid(rubtext, I, 1) = " "
                If Mid(rubtext, I, 1) = "&" Then Mid(rubtext, I, 1) = "+"
                If Mid(rubtext, I, 1) = ">" Then Mid(rubtext, I, 1) = " "
                If Mid(rubtext, I, 1) = "<" Then Mid(rubtext, I, 1) = " "
                If Mid(rubtext, I, 1) = """" Then Mid(rubtext, I, 1) = " "
            Next
        End If
        xmlclean = rubtext
        Exit Function


    End Function


    ''' <summary>
    ''' Serves both phone boxes; the number dialled is the double-clicked box's own text, read
    ''' late-bound under Option Strict Off. Port and baud rate come from the setup record.
    ''' </summary>
    Private Sub PHBox_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PHBox.MouseDoubleClick, Mobbox.MouseDoubleClick

        DialComPort(Trim(pinSetup0.PhComPort0), Trim(pinSetup0.PhBaudRate0), (sender.text))

    End Sub

    Private Sub bookBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles bookBox.Leave

        Dim T1 As String
        ' Keeps only uppercase letters and digits, so "ab-1 c" becomes "AB1C". The result is
        ' written back to the box and saved with a trailing space in the setup record.
        agebooks = UCase(Trim(bookBox.Text))
        T1 = ""
        For I = 1 To Len(agebooks)
            If InStr("ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789", Mid(agebooks, I, 1)) > 0 Then
                T1 = T1 & Mid(agebooks, I, 1)
            End If
        Next
        agebooks = T1
        bookBox.Text = agebooks
        CompSetup0.ivprelist0 = agebooks + " "
        rwmod.saveone("InvSetup" + computer + ".fil", 0, 1, 7, compsetupln)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        findBox.Text = ""
    End Sub

    Private Sub savebookBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles savebookBut.Click
        ' Later checks win if more than one box is ticked; if none is ticked the stored type is
        ' left unchanged.
        If BookAllCk.Checked = True Then CompSetup0.listbooktype0 = "0"
        If CurrentBkCk.Checked = True Then CompSetup0.listbooktype0 = "1"
        If EnteredBkCk.Checked = True Then CompSetup0.listbooktype0 = "2"

        rwmod.saveone("InvSetup" + computer + ".fil", 0, 1, 7, compsetupln)
    End Sub
    Private Sub QHireBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QHireBut.Click
        ' Every quick button follows the same order. It clears the search text and selects all
        ' staff. It unticks all-forms so only the one document type counts, then applies the
        ' not-paid filter and runs the list. DoEvents lets the list repaint, and the all-forms and
        ' pay boxes are then reset without running the list again.
        toptext = toptext & " As Hire"
        findBox.Text = ""
        StaffAllCk.Checked = True
        FormAllCk.CheckState = CheckState.Checked
        FormAllCk.Checked = False
        HireCk.Checked = True
        NotPaidCk_Click(Nothing, Nothing)
        OkTopBut_Click(Nothing, Nothing)
        System.Windows.Forms.Application.DoEvents()
        FormAllCk.CheckState = CheckState.Checked
        PayAllCk_click(Nothing, Nothing)

    End Sub
    Private Sub QBackordBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QBackordBut.Click
        toptext = toptext & " As Backorder"
        findBox.Text = ""
        StaffAllCk.Checked = True
        FormAllCk.CheckState = CheckState.Checked
        FormAllCk.Checked = False
        BorderCk.Checked = True
        NotPaidCk_Click(Nothing, Nothing)
        OkTopBut_Click(Nothing, Nothing)
        System.Windows.Forms.Application.DoEvents()
        FormAllCk.CheckState = CheckState.Checked
        PayAllCk_Click(Nothing, Nothing)

    End Sub
    Private Sub QQuoteBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QQuoteBut.Click
        ' Quotes and estimates are both ticked, so this list holds both types.
        toptext = toptext & " As Quote or Estimate"
        findBox.Text = ""
        StaffAllCk.Checked = True
        FormAllCk.CheckState = CheckState.Checked
        FormAllCk.Checked = False
        QuoteCk.Checked = True
        EstCk.Checked = True
        NotPaidCk_Click(Nothing, Nothing)
        OkTopBut_Click(Nothing, Nothing)
        System.Windows.Forms.Application.DoEvents()
        FormAllCk.CheckState = CheckState.Checked
        PayAllCk_Click(Nothing, Nothing)
    End Sub
    Private Sub QJobsBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QJobsBut.Click
        toptext = toptext & " As Job Cards"
        findBox.Text = ""
        StaffAllCk.Checked = True
        FormAllCk.CheckState = CheckState.Checked
        FormAllCk.Checked = False
        JobCk.Checked = True
        NotPaidCk_Click(Nothing, Nothing)
        OkTopBut_Click(Nothing, Nothing)
        System.Windows.Forms.Application.DoEvents()
        FormAllCk.CheckState = CheckState.Checked
        PayAllCk_Click(Nothing, Nothing)

    End Sub
    Private Sub qkLaybuyBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles qkLaybuyBut.Click
        toptext = toptext & " As Layby"
        findBox.Text = ""
        StaffAllCk.Checked = True
        FormAllCk.CheckState = CheckState.Checked
        FormAllCk.Checked = False
        LaybuyCk.Checked = True
        NotPaidCk_Click(Nothing, Nothing)
        OkTopBut_Click(Nothing, Nothing)
        System.Windows.Forms.Application.DoEvents()
        FormAllCk.CheckState = CheckState.Checked
        PayAllCk_Click(Nothing, Nothing)

    End Sub
    Public Sub npaidBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles npaidBut.Click
        ' Clearing InvNumber before the list runs keeps an earlier single-invoice choice from
        ' narrowing the result.
        InvNumber = 0
        StaffAllCk.Checked = True
        FormAllCk.CheckState = CheckState.Checked
        findBox.Text = ""
        NotPaidCk_Click(Nothing, Nothing)
        OkTopBut_Click(Nothing, Nothing)
        System.Windows.Forms.Application.DoEvents()
        FormAllCk.CheckState = CheckState.Checked
        PayAllCk_Click(Nothing, Nothing)

    End Sub
    Private Sub paidBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles paidBut.Click
        InvNumber = 0
        StaffAllCk.Checked = True
        FormAllCk.CheckState = CheckState.Checked
        findBox.Text = ""
        ' Same order as the unpaid list but with the paid filter, and with no DoEvents before the
        ' reset.
        PaidCk_Click(Nothing, Nothing)
        OkTopBut_Click(Nothing, Nothing)
        FormAllCk.CheckState = CheckState.Checked
        PayAllCk_Click(Nothing, Nothing)

    End Sub
    Public Sub AllBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllBut.Click
        InvNumber = 0
        StaffAllCk.Checked = True
        FormAllCk.CheckState = CheckState.Checked
        findBox.Text = ""
        ' The pay filter is cleared before the list runs, so paid and unpaid documents both
        ' appear.
        PayAllCk_Click(Nothing, Nothing)
        OkTopBut_Click(Nothing, Nothing)

    End Sub
    Private Sub savebookBut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles savebookBut.MouseEnter, AllBut.MouseEnter, paidBut.MouseEnter, npaidBut.MouseEnter, Button1.MouseEnter
        ' The help text is the Tag of the control being hovered.
        helpbox.Text = (sender.tag)

    End Sub
    Private Sub savebookBut_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles savebookBut.Enter, AllBut.Enter, paidBut.Enter, npaidBut.Enter, Button1.Enter
        helpbox.Text = (sender.tag)

    End Sub


    Private Sub salesCk_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles salesCk.CheckedChanged
        ' Ticking sales clears service, and that handler returns at once because sales is now
        ' ticked. Unticking the last of the two turns all-staff back on.
        If salesCk.Checked = True Then
            StaffAllCk.Checked = False
            salesCombo.Enabled = True
            serviceCombo.Enabled = False
            ServiceCk.Checked = False
            Exit Sub
        Else
            If ServiceCk.Checked = True Then Exit Sub
        End If
        StaffAllCk.Checked = True
    End Sub

    Private Sub ServiceCk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ServiceCk.CheckedChanged
        If ServiceCk.Checked = True Then
            StaffAllCk.Checked = False
            serviceCombo.Enabled = True
            salesCombo.Enabled = False
            salesCk.Checked = False
            Exit Sub
        Else
            If salesCk.Checked = True Then Exit Sub
        End If
        StaffAllCk.Checked = True
    End Sub
    Private Sub openSBarBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles openSBarBut.Click, openBut.Click
        ' One handler serves both buttons: it shows or hides the scroll panel, and the open button
        ' is visible only while the panel is hidden.
        If scrollPanel.Visible = True Then
            scrollPanel.Visible = False
            openSBarBut.Visible = True
        Else
            scrollPanel.Visible = True
            openSBarBut.Visible = False
        End If

    End Sub

    Private Sub PTopBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PTopBut.Click

        ' Listall needs focus first because SendKeys goes to the focused control. The True
        ' argument waits until the key has been handled.
        Listall.Focus()
        My.Computer.Keyboard.SendKeys("{HOME}", True)

    End Sub

    Private Sub PBotBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBotBut.Click
        Listall.Focus()
        My.Computer.Keyboard.SendKeys("{END}", True)

    End Sub

    Private Sub upBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles upBut.MouseDown
        ' The arrow and page buttons pass their key, the list and Timer1 to keyRepeat for as long
        ' as the button is held.
        keyRepeat("{UP}", Listall, Timer1)
    End Sub
    Private Sub DnBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DnBut.MouseDown
        keyRepeat("{DOWN}", Listall, Timer1)
    End Sub
    Private Sub PUpBut_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles PUpBut.MouseDown
        keyRepeat("{PGUP}", Listall, Timer1)
    End Sub
    Private Sub PDnBut_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles PDnBut.MouseDown
        keyRepeat("{PGDN}", Listall, Timer1)
    End Sub
    Private Sub upBut_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles upBut.MouseUp, DnBut.MouseUp, PDnBut.MouseUp, PUpBut.MouseUp, LeftBut.MouseUp, RighBut.MouseUp
        ' Releasing the button or leaving it clears keyrept and returns focus to Listall.
        keyrept = 0
        Listall.Focus()
    End Sub
    Private Sub upBut_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles upBut.MouseLeave, DnBut.MouseLeave, PDnBut.MouseLeave, PUpBut.MouseLeave, LeftBut.MouseLeave, RighBut.MouseLeave
        keyrept = 0
        Listall.Focus()
    End Sub
    Private Sub LeftBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LeftBut.MouseDown
        keyRepeat("{LEFT}", Listall, Timer1)
    End Sub
    Private Sub RighBut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RighBut.MouseDown
        keyRepeat("{RIGHT}", Listall, Timer1)
    End Sub


    ''' <summary>
    ''' Shows the Tag text of the print and email selection buttons, the same way as the other help
    ''' handlers.
    ''' </summary>
    Private Sub printEmailSelbut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles printEmailSelbut.MouseEnter, emailSelBut.MouseEnter, printSelbut.MouseEnter
        helpbox.Text = (sender.tag)

    End Sub
End Class
