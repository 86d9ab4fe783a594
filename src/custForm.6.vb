' Prints and exports customer records for the form. printtype shows the utility dialog and reads
' the choice it leaves in K. It then sends PrintDocument1 to the printer, opens the setup, sticker
' or preview forms, or exports through a RareFind document object. Both paths reuse the same page
' routines, Printcust for one customer card and printlist for a multi-row list, which take either
' the print event args or a graphics wrapper as e. They share module state with their callers: J
' is the next list row, pageNum stays nonzero while pages remain, and P selects the condensed
' layout.
Option Strict Off
Option Explicit On
Imports System.Data.Odbc
Imports System.Drawing.Color
Imports System.Drawing.Printing
Imports VB = Microsoft.VisualBasic
Imports RareFind.DigitalDocumentCreation
Partial Public Class custForm
    Inherits System.Windows.Forms.Form

#Region "variables"
#End Region

    ''' <summary>
    ''' Shows the print dialog repeatedly until a choice ends the loop. Only K = 2 (printer setup)
    ''' and K = 4 (preview) come back to the dialog; K = 1, 13, 14 and any other value reach the
    ''' Exit Do, and K = 0 leaves the sub at once.
    ''' </summary>
    Public Sub printtype()
        Do
            ' K and P are cleared every pass, so the choice comes only from this dialog and direct
            ' printing always uses the non-condensed layout.
            K = 0
            P = 0
            If doctype < 3 Then
                utilform.StickBut.Visible = True
                utilform.stkSetupBut.Visible = True
            End If
            If doctype < 5 Then
                utilform.condPrintbut.Visible = True
            End If
            If doctype = 15 Then
                utilform.Exportbut.Visible = False
                utilform.viewbut.Top = utilform.condPrintbut.Top
                utilform.viewbut.Left = utilform.condPrintbut.Left
                utilform.viewbut.Visible = True
            End If
            utilform.PrintPanel.Visible = True
            utilform.Width = 239
            utilform.ShowDialog()
            ' Read after the dialog closes, so any paper change made in printer setup is picked
            ' up.
            pagelenth = PrintDocument1.DefaultPageSettings.PaperSize.Height
            BringToFront()
            If K = 0 Then Exit Sub
            If K = 1 Then
                Me.Cursor = Cursors.WaitCursor
                ' The counters carry over from the previous run and must start fresh or the page
                ' routines resume mid-list.
                J = 0
                I = 0
                pageNum = 1
                temptot = 0
                tot = 0
                subtot = 0
                Gtot = 0
                ' The company alignment setting is scaled by 3.935, for example a setting of 10
                ' gives an offset of 39.35.
                alinex = Val(CompSetup0.LEFTaline0) * 3.935
                aliney = Val(CompSetup0.TOPaline0) * 3.935
                If paperbin Is Nothing = False Then
                    PrintDocument1.DefaultPageSettings.PaperSource = paperbin
                End If
                If doctype = 2 Then
                    If MsgBox("Do you wish to Include Contacts as well", vbYesNo + vbQuestion, "Include Contacts") = vbYes Then
                        prContact = 1
                    Else
                        prContact = 0
                    End If
                End If
                ' Raises PrintPage once per page until the handler reports no more pages.
                PrintDocument1.Print()
            End If
            If K = 2 Then
                Me.Cursor = Cursors.WaitCursor
                ' No Exit Do follows this branch, so the dialog is shown again with the new
                ' settings.
                pag = PrinterSetup(PrintDocument1, True, False, PaperKind.A4, 1)
                Me.Cursor = Cursors.Default
            Else
                If K = 13 Then
                    custlist.Select()
                    Stickerform.Activate()
                    ' Sticker settings are loaded only on first use; the Sticker0 buffer is sized
                    ' only when no stickers are queued yet.
                    If settingsLoaded = 0 Then Stickerform.loadphfile()
                    Stickerform.StartRowBox.Text = "1"
                    Stickerform.setsetings()
                    If stickercount = 0 Then ReDim Sticker0(1000)
                    ' Drives the sticker form's own button handlers in order: queue the current
                    ' selection, print it, then empty the queue.
                    Stickerform.AddToPrintBut_Click(Nothing, Nothing)
                    Stickerform.PrintBut_Click(Nothing, Nothing)
                    Stickerform.clearBut_Click(Nothing, Nothing)
                    Me.Show()
                    Activate()
                    BringToFront()
                End If
                If K = 14 Then
                    custlist.Select()
                    Hide()
                    Stickerform.ShowDialog()
                    Me.Show()
                    Activate()
                    BringToFront()
                End If
                If K = 4 Then
                    Me.Cursor = Cursors.WaitCursor
                    J = 0
                    I = 0
                    pageNum = 1
                    alinex = Val(CompSetup0.LEFTaline0) * 3.935
                    aliney = Val(CompSetup0.TOPaline0) * 3.935
                    viewtype = doctype
                    viewform.ShowDialog()
                    Activate()
                    BringToFront()
                Else
                    Exit Do
                End If
            End If
        Loop
        ' Export path, reached only when the dialog left K = 3.
        If K = 3 Then
            If doctype < 5 Then
                ' MsgBox returns 6 for Yes, which is turned into P = 1 so the page routines choose
                ' the condensed layout.
                P = MsgBox("Do you wish to Export condensed", vbYesNo + vbQuestion, "EXPORT ")
                If P = 6 Then
                    P = 1
                Else
                    P = 0
                End If
            End If
            ' The format panel writes its choice into I, from 1 for PDF to 5 for XLS; 0 means the
            ' user cancelled.
            I = 0
            utilform.formatPanel.Visible = True
            utilform.Width = 239
            utilform.ShowDialog()
            Activate()
            BringToFront()
            If I = 0 Then Exit Sub
            ' The working directory is captured here and restored after the document is started.
            Dim temp As String = VB.CurDir() + "\"
            Me.Cursor = Cursors.WaitCursor
            Dim ddgexport As New RareFind.DigitalDocumentCreation.Graphics

            ' Here I create a PrintGraphicsWrapper instance that wraps ddgExport and handles the drawing functions necessary.
            ' If you want to use other drawing functions, such as draw line or rectangle, please use the PrintGraphicsWrapper instance called ddgWrapper.

            Dim ddgWrapper As New PrintGraphicsWrapper(ddgExport)

            'A licence key enables all properties dialogs in the drop down menu.
            ddgExport.LicenseKey = "YOUR-LICENSE-KEY"
            If I = 1 Then
                ddgExport.SelectedFormat = DocumentFormats.pdf
            End If
            If I = 2 Then
                ddgExport.SelectedFormat = DocumentFormats.HTML
            End If
            If I = 3 Then
                ddgExport.SelectedFormat = DocumentFormats.DOC
            End If
            If I = 4 Then
                ddgExport.SelectedFormat = DocumentFormats.Image
            End If
            If I = 5 Then
                ddgExport.SelectedFormat = DocumentFormats.XLS
            End If
            'Set some default properties
            ddgExport.SilentMode = False
            'Turn off Silent Mode so that Properties Dialog shows
            ddgExport.ShowPropertiesDialog = True
            'We want the Properties Dialog to appear.

            'Here I specify where to save the properties for each of the formats available within
            'Just note that I assign a diffrent file to save for each format

            On Error Resume Next
            ' Errors are skipped here. That includes Kill finding no files to delete. If
            ' Yes is pressed, every file in this computer's export folder is deleted.
            If MsgBox("It is recommended to clear all old export files before doing a new Export" + vbCr + vbCr + "Press Yes to Clear Files", vbYesNo + vbQuestion, "Export") = vbYes Then Kill(NetPath + "documents\" + "computer" + computer + "\" + "*.*")
            ' Error handling returns to the handler so failures from here on are reported instead
            ' of skipped.
            On Error GoTo ErrHandler
            ' Each format writes to its own file name in this computer's export folder and opens
            ' that folder when it finishes.
            ddgExport.DOCProperties.Save.FileName = NetPath + "documents\computer" + computer + "\page.DOC"
            ddgExport.DOCProperties.Save.ViewCreatedFile = False
            ddgExport.DOCProperties.Save.OpenFolder = True
            ddgExport.DOCProperties.Save.CreateNewFolder = False
            'Here I specify where to save the properties for each of the formats used within.
            'Just note that I assign a diffrent file to save for each format

            ddgExport.HTMLProperties.Save.FileName = NetPath + "documents\computer" + computer + "\page.HTM"
            ddgExport.HTMLProperties.Save.ViewCreatedFile = False
            ddgExport.HTMLProperties.Save.OpenFolder = True
            ddgExport.HTMLProperties.Save.CreateNewFolder = False
            ddgExport.HTMLProperties.ImageFolder = NetPath + "documents\computer" + computer + "\"
            ddgExport.HTMLProperties.Pages.AllPagesInSingleFile = False
            ddgExport.HTMLProperties.Pages.PageEndLines = True
            ddgExport.HTMLProperties.StyleSheet.SaveStylesInCSSFile = False
            ddgExport.HTMLProperties.Navigator.ShowNavigator = False

            ddgExport.ImageProperties.Save.FileName = NetPath + "documents\computer" + computer + "\page.JPG"
            ddgExport.ImageProperties.Save.ViewCreatedFile = False
            ddgExport.ImageProperties.Save.OpenFolder = True
            ddgExport.ImageProperties.Save.CreateNewFolder = False
            'Just note that I assign a diffrent file to save for each format

            ddgExport.PDFProperties.Save.FileName = NetPath + "documents\computer" + computer + "\Page.PDF"
            ddgExport.PDFProperties.Save.ViewCreatedFile = False
            ddgExport.PDFProperties.Save.OpenFolder = True
            ddgExport.PDFProperties.Save.CreateNewFolder = False
            'Just note that I assign a diffrent file to save for each format

            ddgExport.ExcelProperties.Save.FileName = NetPath + "documents\computer" + computer + "\page.XLS"
            ddgExport.ExcelProperties.Save.ViewCreatedFile = False
            ddgExport.ExcelProperties.Save.OpenFolder = True
            ddgExport.ExcelProperties.Save.CreateNewFolder = False
            J = 0
            I = 0
            pageNum = 1
            temptot = 0
            tot = 0
            subtot = 0
            Gtot = 0

            alinex = Val(CompSetup0.LEFTaline0) * 3.935
            aliney = Val(CompSetup0.TOPaline0) * 3.935
            ddgExport.BeginDoc()
            ddgExport.BeginPage()
            ChDir(temp)
            If doctype = 2 Then
                If MsgBox("Do you wish to Include Contacts as well", vbYesNo + vbQuestion, "Include Contacts") = vbYes Then
                    prContact = 1
                Else
                    prContact = 0
                End If
            End If
            ' pageNum starts at 1. Each routine sets it to 0 when finished or raises it when the
            ' page is full, and a new export page is begun only in the second case.
            Do While pageNum <> 0
                If doctype = 1 Then
                    Printcust(ddgWrapper)
                End If
                If doctype = 2 Then
                    printlist(ddgWrapper)
                End If
                If doctype = 3 Then
                    Printservicecust(ddgWrapper)
                End If
                If doctype = 4 Then
                    printservicelist(ddgWrapper)
                End If
                If pageNum > 0 Then
                    ddgExport.EndPage()
                    ddgExport.BeginPage()
                End If
            Loop
20:         Me.Focus()
            ' Closes the page that was still open when the last routine returned with pageNum = 0.
            ddgExport.EndPage()
            ddgExport.EndDoc()
        End If
        Me.Cursor = Cursors.Default
        Exit Sub
' Any failure after the format is chosen lands here, which puts the cursor back before reporting
' the error.
ErrHandler:
        Me.Cursor = Cursors.Default
        MsgBox(" Error in export " + Str(Err.Number) + Err.Description)
    End Sub
    ''' <summary>
    ''' Dispatches each printer page to the routine for the current doctype; the routine's final
    ''' pageNum decides whether the printer asks for another page.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        If doctype = 1 Then
            Printcust(e)
        End If
        If doctype = 2 Then
            printlist(e)
        End If
        If doctype = 3 Then
            Printservicecust(e)
        End If
        If doctype = 4 Then
            printservicelist(e)
        End If
        If doctype = 15 Then
            stickerprint(e)
        End If
        ' For example, a list that overflows once leaves pageNum at 2 after the first page, so
        ' HasMorePages is True; the second page sets it to 0 and printing stops.
        If pageNum = 0 Then
            e.HasMorePages = False
        Else
            e.HasMorePages = True
        End If
        Me.Focus()
    End Sub
    ''' <summary>
    ''' Draws one customer card on a single page, with st tracking the vertical position as each row
    ''' is added. Font settings are shared variables set before each PrintText call.
    ''' </summary>
    Public Sub Printcust(ByVal e As Object)
        On Error GoTo ErrHandler
        Dim st As Integer
        st = 30
        PFontSize = 9
        PFontName = "Arial"
        PFontBold = True
        PFontItalic = True
        PrintText(e, "Account No: " + Format(Val(custrec0.custnum0), "0"), 30, st, True)
        PFontItalic = False
        st = st + 17
        PFontSize = 10
        PrintText(e, UCase(Trim(custrec0.name0)) + "  " + Trim(custrec0.first0), 30, st, True)
        PrintText(e, Trim(custrec0.contact0), 760, st, False)
        PFontSize = 9
        PFontBold = False
        st = st + 17
        PrintText(e, Trim(custrec0.add0) + "   " + Trim(custrec0.city0) + "   " + Trim(custrec0.post0), 30, st, True)
        If Trim(custrec0.ph0) <> "" Then PrintText(e, "Ph ", 630, st, True)
        If Trim(custrec0.ph0) <> "" Then PrintText(e, Trim(custrec0.ph0), 760, st, False)
        st = st + 15
        ' The delivery address is printed only when its trimmed, joined text differs from the main
        ' address.
        If (Trim(custrec0.add0) + "  " + Trim(custrec0.city0) + "  " + Trim(custrec0.post0)) <> (Trim(custrec0.Dadd0) + "  " + Trim(custrec0.Dcity0) + "  " + Trim(custrec0.Dpost0)) Then
            PrintText(e, Trim(custrec0.Dadd0) + "   " + Trim(custrec0.Dcity0) + "   " + Trim(custrec0.Dpost0), 30, st, True)
        End If
        If Trim(custrec0.fax0) <> "" Then PrintText(e, "Fax ", 630, st, True)
        If Trim(custrec0.fax0) <> "" Then PrintText(e, Trim(custrec0.fax0), 760, st, False)
        st = st + 15
        If Trim(custrec0.MOB0) <> "" Then PrintText(e, "Mob ", 630, st, True)
        If Trim(custrec0.MOB0) <> "" Then PrintText(e, Trim(custrec0.MOB0), 760, st, False)
        PrintText(e, Trim(custrec0.email0), 30, st, True)
        ' The extra row is added only if at least one of the code, spare or tax fields has text,
        ' so no blank gap is left.
        If Trim(custrec0.code0) <> "" Or Trim(custrec0.spare10) <> "" Or Trim(custrec0.taxnum0) <> "" Then
            st = st + 15
            If Trim(custrec0.code0) <> "" Then PrintText(e, Trim(CodeLabel.Text) + " = " + Trim(custrec0.code0), 30, st, True)
            If Trim(custrec0.spare10) <> "" Then PrintText(e, Trim(spareLabel.Text) + " = " + custrec0.spare10 + RTrim(custrec0.spare20), 300, st, True)
            If Trim(custrec0.taxnum0) <> "" Then PrintText(e, "ABN ", 630, st, True)
            If Trim(custrec0.taxnum0) <> "" Then PrintText(e, Trim(custrec0.taxnum0), 760, st, False)
        End If
        st = st + 10
        PrintLine(e, 30, st + 10, 765, st + 10)
        ' Walks the five contact slots. The slot whose number equals contactNum0 is skipped, as is
        ' any slot with no name, email or nonzero number. Each printed contact adds 45 plus 5 to
        ' st and is closed with a rule. This uses the shared I, which ends at 5.
        For I = 0 To 4
            If Val(custrec0.contactNum0) <> I + 1 AndAlso (Trim(contactaray0.cLine0(I).contactname0) <> "" Or Val(contactaray0.cLine0(I).cph0) <> 0 Or Val(contactaray0.cLine0(I).cMOB0) <> 0 Or Trim(contactaray0.cLine0(I).cemail0) <> "" Or Val(contactaray0.cLine0(I).cfax0) <> 0) Then
                st = st + 15
                PrintText(e, (I + 1).ToString + " - " + Trim(contactaray0.cLine0(I).cposition0), 30, st, True)
                If Val(contactaray0.cLine0(I).cph0) <> 0 Then PrintText(e, "Ph ", 630, st, True)
                PrintText(e, Trim(contactaray0.cLine0(I).cph0), 760, st, False)
                st = st + 15
                PrintText(e, Trim(contactaray0.cLine0(I).contactname0), 30, st, True)
                If Val(contactaray0.cLine0(I).cfax0) <> 0 Then PrintText(e, "Fax ", 630, st, True)
                PrintText(e, Trim(contactaray0.cLine0(I).cfax0), 760, st, False)
                st = st + 15
                PrintText(e, Trim(contactaray0.cLine0(I).cemail0), 30, st, True)
                If Val(contactaray0.cLine0(I).cMOB0) <> 0 Then PrintText(e, "Mob ", 630, st, True)
                PrintText(e, Trim(contactaray0.cLine0(I).cMOB0), 760, st, False)
                st = st + 5
                PrintLine(e, 30, st + 10, 765, st + 10)
            End If
        Next
        ' The memo is tested from its second character, so a memo whose only non-blank text is its
        ' first character counts as empty.
        If Trim(VB.Mid(memo0.TextMemo0, 2, 255)) <> "" Then
            st = st + 20
            PFontBold = True
            PrintText(e, "MEMO : ", 30, st, True)
            PFontBold = False
            st = st + 15
            TextLongprint(e, Trim(memo0.TextMemo0), 730, 30, st, 5, 14, 0)
        End If
        ' Notes are left out of the condensed (P <> 0) layout.
        If P = 0 Then
            If Trim(notes0.TextNotes0) <> "" Then
                PDrawWidth = 0.5
                PrintLine(e, 30, st + 10, 765, st + 10)
                st = st + 20
                PFontBold = True
                PrintText(e, "NOTES : ", 30, st, True)
                PFontName = Trim(CompSetup0.PrintFont0)
                st = st + 15
                TextLongprint(e, Trim(notes0.TextNotes0), 730, 30, st, 100, 14, 0)
                PFontBold = False
            End If
        End If
        st = st + 15
        PDrawWidth = 1
        PrintLine(e, 30, st, 765, st)
        PDrawWidth = 1
        PFontName = "Arial"
        PFontSize = 8
        PFontBold = False
        PFontItalic = False
        PDrawWidth = 0.25
        ' A card never continues to another page, so the print or export loop stops after this
        ' page.
        pageNum = 0
        Me.custlist.Focus()
        Exit Sub
ErrHandler:
        ' pageNum is zeroed on error so neither the printer nor the export loop keeps requesting
        ' pages.
        MsgBox("line" + Str(J) + " Error in document " + Str(Err.Number) + Err.Description)
        pageNum = 0
    End Sub

    ''' <summary>
    ''' Draws one page of the customer list, starting at row J and stopping once st passes 1050. The
    ''' J where it stops is kept so the next call continues from the following row.
    ''' </summary>
    Public Sub printlist(ByVal e As Object)
        Dim st As Integer
        ' J = 0 marks a fresh run; rows are numbered from 1 while custlist items are indexed from
        ' 0.
        If J = 0 Then J = 1
        On Error GoTo ErrHandler
        listForm.PrintTopBox(e, "Selected Customers", 0)
        PFontSize = 10
        PFontBold = True
        PFontItalic = True
        st = 70
        PrintText(e, "Name", 40, st, True)
        PrintText(e, "Address", 250, st, True)
        ' P picks between the standard and the condensed column headings; the vertical rules drawn
        ' at the bottom match these columns.
        If P = 0 Then
            PrintText(e, "Contact / Email / Mobile ", 500, st, True)
            PrintText(e, "Numbers", 680, st, True)
        Else
            PrintText(e, "Contact", 480, st, True)
            PrintText(e, "Mobile", 585, st, True)
            PrintText(e, "Phone / Fax", 670, st, True)
        End If
        st = st + 20
        PDrawWidth = 1.5
        PrintLine(e, 30, st, 765, st)
        PDrawWidth = 1
        PFontName = "Arial"
        PFontSize = 8
        PFontBold = False
        PFontItalic = False
        st = st + 5
        PFontSize = 8
        ' When CNT is 6 only the rows selected in custlist are printed; otherwise every row up to
        ' custtempendi is printed.
        If CNT <> 6 Then GoTo next1
        Do While J <= custtempendi
            If (custlist.Items.Item(J - 1).Selected) Then
                PrintListLine(e, st, J)
                ' J is advanced here because the jump to bottom skips the increment at the end of
                ' the loop; without it the last row would print again on the next page.
                If st > 1050 Then
                    J = J + 1
                    pageNum = pageNum + 1
                    GoTo bottom
                End If
            End If
            J = J + 1
        Loop
        GoTo bottoml
next1:
        ' Here J is advanced before the page test, so the overflowing row is not repeated either.
        Do While J <= custtempendi
            PrintListLine(e, st, J)
            J = J + 1
            If st > 1050 Then
                pageNum = pageNum + 1
                GoTo bottom
            End If
        Loop
bottoml:
        ' Reached only when the rows run out, marking the list as finished before the shared
        ' footer code runs.
        pageNum = 0
bottom:
        PDrawWidth = 0.25
        ' Column separators run from just under the heading down to the last row; the one at 565
        ' exists only in the condensed layout.
        If P <> 0 Then PrintLine(e, 565, 90, 565, st)
        PrintLine(e, 660, 90, 660, st)
        st = st - 2
        PDrawWidth = 1
        PrintLine(e, 30, st, 765, st)
        PDrawWidth = 0.25
        ' A page that overflowed gets a continuation marker and returns with pageNum still
        ' positive.
        If pageNum > 0 Then
            st = st + 10
            Dim wee As String = "*** MORE ON NEXT PAGE ***"
            PrintText(e, wee, 5, st, True)
            Exit Sub
        Else
            st = st + 10
            PFontBold = True
            ' The total matches the rows printed: the selection count when only selected rows were
            ' listed, otherwise custtempendi.
            If CNT = 6 Then
                PrintText(e, "Total Listed =" + Str(custlist.SelectedIndices.Count), 300, st, False)
            Else
                PrintText(e, "Total Listed =" + Str(custtempendi), 300, st, False)
            End If
            PFontBold = False
        End If
        custlist.Focus()
        Exit Sub
ErrHandler:
        ' The message shows the row J that was being printed, and pageNum is zeroed so printing or
        ' exporting stops.
        MsgBox("line" + Str(J) + " Error in document " + Str(Err.Number) + Err.Description)
        pageNum = 0
    End Sub

End Class
