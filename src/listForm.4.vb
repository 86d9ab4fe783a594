' Prints, previews and exports invoices, lists, condition sheets and totals pages, and draws the
' paginated invoice list. printtype reads a choice from a utility dialog and then sends a print
' job, a preview or an export loop. Printer pages and exported pages go through the same
' per-doctype drawing routines, which share global state: the row index J, the page counter
' pageNum, the running totals and the alignment offsets. pageNum is the contract between them: a
' drawing routine leaves it above 0 when another page is needed and sets it to 0 when it has
' finished. printlist is one such routine, and PrintTopBox draws its shared header band.
Imports System.Drawing.Printing
Imports RareFind.DigitalDocumentCreation

Partial Public Class listForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Shows the utility dialog with buttons matched to doctype, then acts on the choice K. The
    ''' choices are print (1), printer setup (2), preview (4), conditions of sale (5), conditions
    ''' shortcut (6) and export (3). Choice 2 jumps back to label 1, which resets K, P and emailType
    ''' and reopens the dialog.
    ''' </summary>
    Sub printtype()

1:      K = 0
2:      P = 0
3:      emailType = 0
        ' Lists (4) and job lists (5) get the conditions-print and view buttons. Delivery,
        ' back-export, pick and print-view are hidden.
        If doctype = 4 Or doctype = 5 Then
            utilform.condPrintbut.Visible = True
            utilform.viewbut.Visible = True
            utilform.viewbut.Top = 57
            utilform.viewbut.Left = utilform.condPrintbut.Left
            utilform.delivBut.Visible = False
            utilform.BackexportBut.Visible = False
            utilform.PickBut.Visible = False
            utilform.PViewBut.Visible = False
        End If
4:      If doctype < 4 Then 'Std and formal and proforma only

            ' Invoice-type documents (0 to 3) get the full button set. The view button sits where
            ' the conditions-print button is.
            utilform.viewbut.Visible = True
            utilform.condBut.Visible = True
            utilform.delivBut.Visible = True
            utilform.BackexportBut.Visible = True
            utilform.PickBut.Visible = True
            utilform.PViewBut.Visible = True
            utilform.viewbut.Top = utilform.condPrintbut.Top
            utilform.viewbut.Left = utilform.condPrintbut.Left

        End If
        If doctype = 6 Then
            utilform.viewbut.Visible = True
            utilform.viewbut.Top = utilform.condPrintbut.Top
            utilform.viewbut.Left = utilform.condPrintbut.Left
        End If
        If doctype = 7 Then
            utilform.viewbut.Visible = True
            utilform.viewbut.Top = utilform.condPrintbut.Top
            utilform.viewbut.Left = utilform.condPrintbut.Left
        End If
        ' For doctype 8 and above, the view button appears only while invTotArayEndi is below 500.
        If doctype >= 8 And invTotArayEndi < 500 Then
            utilform.viewbut.Visible = True
            utilform.viewbut.Top = utilform.condPrintbut.Top
            utilform.viewbut.Left = utilform.condPrintbut.Left
        End If

        ' The print panel and width must be set before ShowDialog, because the dialog is modal.
        utilform.PrintPanel.Visible = True
5:      utilform.Width = 239
6:      utilform.ShowDialog()
        ' K was reset to 0 before the dialog. If it is still 0 now, the next test ends the routine
        ' with nothing done.
        BringToFront()

7:      If K = 0 Then Exit Sub
8:      If K = 1 Then 'print
            'does delivery also as official printing using delivery docket
            If P = 2 Then copys = 1

10:         If doctype < 4 Then
                'Go straight to delivery condensed
                If P = 1 And (InStr(" JQEB", IvTopRec0.Stat0)) > 0 Then
                    ' Warns when a docket is requested for an invoice whose status is J, Q, E, B
                    ' or a space. DefaultButton2 makes Cancel the default, and Cancel leaves the
                    ' routine before anything prints.
                    If MsgBox("Only Paid and Not Paid Invoices [Not Job and Quotes] can be printed as Delivery Dockets. Goods must be Invoiced before Delivery!" & Chr(13) & "Press Ok to override and print ", MsgBoxStyle.OkCancel + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Danger goods Not Invoiced") = MsgBoxResult.Cancel Then
                        Exit Sub
                    End If
                End If

                If P = 1 Then
                    ' doctype is overwritten with the layout number from setup. The global stays
                    ' changed after this print, so later actions see the docket layout.
                    doctype = Val(CompSetup0.DelLayout0) 'condensed docket force
                    If Val(CompSetup0.DxTwo0) = 1 Then copys = 2 Else copys = 1
                End If
19:             Cursor = Cursors.WaitCursor
13:             alinex = CInt(Val(CompSetup0.LEFTaline0) * 3.935)
14:             aliney = CInt(Val(CompSetup0.TOPaline0) * 3.935)
15:             If doctype < 4 And doctype > -1 Then
16:                 printToT = 6
                    ' alinex and aliney are the setup offsets scaled by 3.935. For example, a left
                    ' value of 10 gives CInt(39.35) = 39. printToT starts at 6, which matches a
                    ' Yes answer, so prices show unless the question is asked and answered No.
                    If CompSetup0.AskAmounts0 = "1" Or P = 1 Or P = 2 Then
                        printToT = MsgBox("Do you wish to show ITEM PRICES on Invoice?" & Chr(13) & Chr(13) & "Note this message can be turned off in setup", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.MsgBoxSetForeground + vbQuestion + vbYesNo, "Print Invoice")
                        ' A No answer on a job-status invoice with P = 0 switches P to 3.
                        If printToT <> 6 And IvTopRec0.Stat0 = "J" And P = 0 Then P = 3 'jobs do not show prices unless selected
                    End If
                End If
20:             If CompSetup0.DxTwo0 = "1" And P = 1 Then copys = 2
            End If
32:         If Not ((paperbin Is Nothing)) Then
33:             PrintDocument1.DefaultPageSettings.PaperSource = paperbin
            End If
36:         For start = 1 To copys
37:             J = 0
38:             I = 0
39:             pageNum = 1

40:             temptot = 0
41:             tot = 0
42:             subtot = 0
43:             Gtot = 0
44:             PrintDocument1.Print()
            Next
46:         start = 0
        End If

47:     If K = 2 Then 'Device setup 
49:         Cursor = Cursors.WaitCursor
            ' PrinterSetup returns the copy count used by the print loop. Control then returns to
            ' label 1 so the dialog opens again with fresh state.
            copys = PrinterSetup(PrintDocument1, True, False, PaperKind.A4, copys)
52:         Cursor = Cursors.Default
            GoTo 1
        Else 'Preview printing
54:         If K = 4 Then 'Print View
56:             Cursor = Cursors.WaitCursor
57:             J = 0
58:             I = 0
59:             pageNum = 1

60:             temptot = 0
61:             tot = 0
62:             subtot = 0
63:             Gtot = 0
64:             alinex = CInt(Val(CompSetup0.LEFTaline0) * 3.935)
65:             aliney = CInt(Val(CompSetup0.TOPaline0) * 3.935)
66:             If doctype < 4 And doctype > -1 Then
67:                 printToT = 6
                    ' Preview of invoice types sets emailType to 1. This is the only branch that
                    ' sets it to a nonzero value.
                    emailType = 1
                    If CompSetup0.AskAmounts0 = "1" Or P = 1 Or P = 2 Then
                        printToT = MsgBox("Do you wish to show ITEM TOTALS on Invoice?" & Chr(13) & Chr(13) & "Note this message can be turned off in setup", vbQuestion + vbYesNo, "Print Invoice")
                        If printToT <> 6 And IvTopRec0.Stat0 = "J" And P = 0 Then P = 3 'jobs do not show prices unless selected
                    End If
                End If
68:             viewtype = doctype
69:             viewform.ShowDialog()
                ' Activate and BringToFront return focus here after the preview closes.
                ' proformaTag is cleared so it lasts only for this view.
                Activate()
70:             proformaTag = 0 'ensure second and third tag is not permanant
71:             BringToFront()

            End If
        'add conditions of sale
75:     If K = 5 Then 'conditions print
77:         Cursor = Cursors.WaitCursor
78:         J = 0
79:         I = 0
80:         pageNum = 1

            ' payoptPrn is reset on every conditions print, so only a Yes answer in this run adds
            ' payment details.
            payoptPrn = 0
            If MsgBox("Do you wish to Print Payment Details as well as Conditions of Sales.", vbQuestion + vbYesNo, "Print Conditions") = vbYes Then
                payoptPrn = 1
            End If
81:         alinex = CInt(Val(CompSetup0.LEFTaline0) * 3.935)
82:         aliney = CInt(Val(CompSetup0.TOPaline0) * 3.935)
85:         If Not ((paperbin Is Nothing)) Then
86:             PrintDocument1.DefaultPageSettings.PaperSource = paperbin
            End If
87:         doctype = 6

            'Immediately prints Backsheet Style

96:         pag = PrinterSetup(PrintDocument1, True, False, PaperKind.A4, copys)

            ' A count of 0 from PrinterSetup cancels the print. The cursor is restored before
            ' leaving.
            If pag = 0 Then
                Cursor = Cursors.Default
                Exit Sub
            End If

            ' Each printed copy restarts the row index and page counter, so every copy begins at
            ' page 1.
            For start = 1 To pag
                J = 0 : I = 0 : pageNum = 1
                PrintDocument1.Print()
            Next
100:        copys = 0
101:        start = 0

        End If


109:    If K = 6 Then 'print shortcut
111:        Cursor = Cursors.WaitCursor

112:        payoptPrn = 0
            ' The shortcut asks the same payment question. It then sets doctype 6 and K = 3 and
            ' falls into the export block below, which is why this block must come first.
            If MsgBox("Do you wish to Print Payment Details as well as Conditions of Sales.", vbQuestion + vbYesNo, "Print Conditions") = vbYes Then
                payoptPrn = 1
            End If
113:        alinex = CInt(Val(CompSetup0.LEFTaline0) * 3.935)
114:        aliney = CInt(Val(CompSetup0.TOPaline0) * 3.935)

115:        doctype = 6
116:        K = 3
        End If

117:    If K = 3 Then 'eXport

            ' The MsgBox result is mapped to P: Yes becomes 1 (condensed) and No becomes 0.
            If doctype = 4 Or doctype = 5 Then 'Lists
                P = MsgBox("Do you wish to Export condensed", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "EXPORT ")
                If P = vbYes Then P = 1 Else P = 0
            End If
125:        I = 0
126:        utilform.formatPanel.Visible = True
127:        utilform.Width = 239
128:        utilform.ShowDialog()
            Activate()
            BringToFront()
134:        If I = 0 Then Exit Sub
144:        Cursor = Cursors.WaitCursor
145:        Dim CurrentDirectory As String
            ' The current directory is saved here so ChDir can restore it before pages are drawn.
            CurrentDirectory = CurDir() & "\"
            Dim export As Graphics
            ' The export document object is wrapped so that the same drawing routines used for
            ' printing can draw onto export pages.
            export = New Graphics
            Dim expWrap As PrintGraphicsWrapper
            expWrap = New PrintGraphicsWrapper(export)
            export.LicenseKey = "YOUR-LICENSE-KEY"
146:        If I = 1 Then export.SelectedFormat = DocumentFormats.dfPDF
147:        If I = 2 Then export.SelectedFormat = DocumentFormats.dfHtml
148:        If I = 3 Then export.SelectedFormat = DocumentFormats.dfDoc
149:        If I = 4 Then export.SelectedFormat = DocumentFormats.dfImage
150:        If I = 5 Then export.SelectedFormat = DocumentFormats.dfXls

152:        export.SilentMode = False
            export.ShowPropertiesDialog = True
            ' Errors are ignored while old files are deleted, so a failing Kill does not abort the
            ' export. The handler is re-armed straight after.
            On Error Resume Next

            If MsgBox("It is recommended to clear all old export files before doing a new Export" & Chr(13) & Chr(13) & "Press Yes to Clear Files", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Export") = MsgBoxResult.Yes Then
                ' Deletes every file in this computer's documents folder under NetPath. All output
                ' names below write into that folder.
                Kill(NetPath & "documents\" & "computer" & computer & "\" & "*.*")
            End If
            On Error GoTo ExportError
154:        export.DOCProperties.Save.FileName = NetPath & "documents\" & "computer" & computer & "\" & "page.DOC"
155:        export.DOCProperties.Save.ViewCreatedFile = False
156:        export.DOCProperties.Save.OpenFolder = True
157:        export.DOCProperties.Save.CreateNewFolder = False
158:        export.HTMLProperties.Save.FileName = NetPath & "documents\" & "computer" & computer & "\" & "page.HTM"
159:        export.HTMLProperties.Save.ViewCreatedFile = False
160:        export.HTMLProperties.Save.OpenFolder = True
161:        export.HTMLProperties.Save.CreateNewFolder = False
162:        export.HTMLProperties.ImageFolder = NetPath & "documents\" & "computer" & computer & "\"
163:        export.HTMLProperties.Pages.AllPagesInSingleFile = False
164:        export.HTMLProperties.Pages.PageEndLines = True
165:        export.HTMLProperties.StyleSheet.SaveStylesInCSSFile = False
166:        export.HTMLProperties.Navigator.ShowNavigator = False

167:        export.ImageProperties.Save.FileName = NetPath & "documents\" & "computer" & computer & "\" & "page.JPG"
168:        export.ImageProperties.Save.ViewCreatedFile = False
169:        export.ImageProperties.Save.OpenFolder = True
170:        export.ImageProperties.Save.CreateNewFolder = False

171:        export.PDFProperties.Save.FileName = NetPath & "documents\" & "computer" & computer & "\" & "Page.PDF"
172:        export.PDFProperties.Save.ViewCreatedFile = False
173:        export.PDFProperties.Save.OpenFolder = True
174:        export.PDFProperties.Save.CreateNewFolder = False

175:        export.ExcelProperties.Save.FileName = NetPath & "documents\" & "computer" & computer & "\" & "page.XLS"
176:        export.ExcelProperties.Save.ViewCreatedFile = False
177:        export.ExcelProperties.Save.OpenFolder = True
178:        export.ExcelProperties.Save.CreateNewFolder = False

181:        J = 0
182:        I = 0
183:        pageNum = 1

184:        temptot = 0
185:        tot = 0
186:        subtot = 0
187:        Gtot = 0
188:        alinex = CInt(Val(CompSetup0.LEFTaline0) * 3.935)
189:        aliney = CInt(Val(CompSetup0.TOPaline0) * 3.935)

190:        export.BeginDoc()
191:        export.BeginPage()
193:        If doctype < 4 And doctype > -1 Then
194:            printToT = 6
                ' Unlike the print and preview paths, P = 2 does not trigger the prices question
                ' here.
                If CompSetup0.AskAmounts0 = "1" Or P = 1 Then
                    printToT = MsgBox("Do you wish to show ITEM PRICES on Invoice?" & Chr(13) & Chr(13) & "Note this message can be turned off in setup", vbQuestion + vbYesNo, "Print Invoice")
                    If printToT <> 6 And IvTopRec0.Stat0 = "J" And P = 0 Then P = 3 'jobs do not show prices unless selected
                End If
            End If
305:        ChDir(CurrentDirectory)
306:        exportboxs = 1
308:        Do While (pageNum <> 0)
311:            If doctype = 0 Then PrintSTDformData(expWrap)
312:            If doctype = 1 Then PrintcutformData(expWrap) 'cut and admin
313:            If doctype = 2 Then PrintsmallformData(expWrap) 'small production
314:            If doctype = 3 Then PrintlongformData(expWrap) 'long production
315:            If doctype = 4 Then printlist(expWrap) 'lists
316:            If doctype = 5 Then printJoblist(expWrap) 'job lists
317:            If doctype = 6 Then Printbackpage(expWrap) 'backsheet
318:            If doctype = 7 Then PrintTotalspage(expWrap) 'Both Totals
340:            If doctype = 8 Or doctype = 9 Then PrintTotalslist(expWrap) 'job lists
346:            If pageNum > 0 Then export.EndPage() : export.BeginPage()
            Loop
            ' The loop stops once a drawing routine leaves pageNum at 0. Each page that still has
            ' more to come is closed and a new one opened, and the last page is closed below.
            Me.Focus()
500:        export.EndPage()
501:        export.EndDoc()
502:        exportboxs = 0
503:        proformaTag = 0 'ensure second and third tag is not permanant
        End If
    End If
505:    Cursor = Cursors.Default
        ' Exit Sub keeps the normal path out of the error handler.
        Exit Sub
' On failure, exportboxs is cleared and the cursor restored before the error number and text are
' shown.
ExportError:
        exportboxs = 0
        Cursor = Cursors.Default
        MsgBox("Error in export " & Str(Err.Number) & " " & Err.Description)
End Sub
''' <summary>
''' Runs once per printed page and dispatches on doctype, as the export loop does. HasMorePages
''' follows pageNum, so the job ends once the drawing routine sets pageNum to 0.
''' </summary>
Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

508:    If doctype < 4 And Val(IvTopRec0.fax0) > 0 Then 'place fax number on clipboard and paste after address
509:        Clipboard.Clear()
510:        Clipboard.SetText(Trim(IvTopRec0.fax0) & " ")
        End If

        ' Only one branch matches a given doctype. Values outside 0 to 9 draw nothing on the page.
        If doctype = 0 Then PrintSTDformData(e)
        If doctype = 1 Then PrintcutformData(e) 'cut and admin
        If doctype = 2 Then PrintsmallformData(e) 'small production
        If doctype = 3 Then PrintlongformData(e) 'long production
        If doctype = 4 Then printlist(e) 'lists
        If doctype = 5 Then printJoblist(e) 'job lists
        If doctype = 6 Then Printbackpage(e) 'backsheet
        If doctype = 7 Then PrintTotalspage(e) 'Both Totals
        If doctype = 8 Or doctype = 9 Then PrintTotalslist(e) 'job lists


511:    If pageNum = 0 Then
512:        e.HasMorePages = False
513:        proformaTag = 0 'ensure second and third tag is not permanant
        Else
515:        e.HasMorePages = True
        End If
517:    Me.Focus() 'keeps focus correct if more than one print out form
End Sub


''' <summary>
''' Draws the page header band, shifted right by w. The caption is centred on x = w + 390; for
''' example, a caption 100 wide starts at 340 when w is 0. The band also shows HEAD0(1) text,
''' today's long date and the page number.
''' </summary>
Sub PrintTopBox(ByVal e As Object, ByVal captions As String, ByVal w As Integer)
519:    PDrawWidth = 0.5 : PForeColor = Color.Black : PFillColor = Color.DarkGray
520:    PrintRectangle(e, w + 25, 10, 720, 48, 0, 5)
521:    PFontName = Trim(CompSetup0.PrintFont0) : PFontUnderline = False
522:    PForeColor = Color.Black : PFontItalic = False : PFontSize = 16 : PFontBold = True


523:    Dim W1 As Integer
524:    W1 = CInt(TextWidth(e, captions))
525:    PrintText(e, captions, CInt(w + 390 - (W1 / 2)), 18, True)
527:    PFontSize = 8 : PFontBold = False
529:    PrintText(e, Trim(HEAD0(1).textdata0), w + 35, 42, True)
530:    PrintText(e, Format(Now, "Long Date"), w + 735, 42, False)
531:    PrintText(e, "PAGE" & Str(pageNum), w + 35, 11, True)
End Sub


''' <summary>
''' Draws one page of the invoice list. It resumes at row J, which carries over between PrintPage
''' calls. When y passes 1050 it increments pageNum, draws the column rules and a continuation note,
''' and exits. On the last page it sets pageNum to 0 and prints the paid, not-paid and total
''' figures. When CNT is 6 it prints only rows selected in Listall and uses the sublist totals.
''' </summary>
Sub printlist(ByVal e As Object)

533:    If J = 0 Then J = 1
534:    On Error GoTo ErrorHandler

535:    Rub = toplabel.Text
536:    If CNT = 6 Then Rub = "Selected " & Rub

538:    PrintTopBox(e, Rub, 0)

546:    PFontSize = 10 : PFontBold = True : PFontItalic = True


553:    Dim y As Integer, Y1 As Integer
554:    y = 70 : PrintText(e, "Inv.", 10, y, True)
555:    PrintText(e, "Act.", 50, y, True)

557:    PrintText(e, "Stat.", 90, y, True)
558:    PrintText(e, "Term", 125, y, True)
559:    PrintText(e, "Issued", 165, y, True)
        ' Column heading x positions match the vertical rules drawn at label 14, so moving one
        ' means moving both.
        PrintText(e, "PS", 212, y, True)
560:    PrintText(e, "Name ", 290, y, True)
561:    PrintText(e, "Not Paid", 448, y, True)
        ' The job column heading comes from setup rather than a fixed word.
        PrintText(e, invModule.AllSetup0.InvjobName0, 520, y, True)
562:    PrintText(e, "Phone", 635, y, True)
563:    PrintText(e, "Totals", 710, y, True)
564:    If P = 0 Then
            ' When P is 0 a second heading row is added 12 units lower.
            y = y + 12

565:        PrintText(e, "Created", 160, y, True)
568:        PrintText(e, "Contact", 290, y, True)
569:        PrintText(e, "Pay Type", 448, y, True)
            ' The order column heading is also taken from setup.
            PrintText(e, invModule.AllSetup0.InvOrderName0, 520, y, True)
570:        PrintText(e, "Mobile", 635, y, True)

        End If
571:    y = y + 20
572:    PDrawWidth = 1.5F : Y1 = y : PrintLine(e, 0, y, 765, y) : PDrawWidth = 1
573:    PFontName = "Arial" : PFontSize = 8 : PFontBold = False : PFontItalic = False
574:    y = y + 5

576:    PFontSize = 8
577:    If CNT = 6 Then
578:        Do While J <= IvArayEndi
579:            If Listall.Items(J - 1).Selected Then
580:                PrintListLine(e, y, J)
581:                If y > 1050 Then J = J + 1 : pageNum += 1 : GoTo 14
                End If
583:            J = J + 1
            Loop
        Else

584:        Do While J <= IvArayEndi : PrintListLine(e, y, J) : J = J + 1
586:            If y > 1050 Then pageNum += 1 : GoTo 14
            Loop
        End If

591:    If P = 0 Then y = y - 2 Else y = y + 5

        'Print end of box print continue lines
594:    PDrawWidth = 1 : PrintLine(e, 0, y, 765, y)

596:    PDrawWidth = 1
597:    pageNum = 0
14:     PDrawWidth = 1 : PrintLine(e, 0, Y1, 0, y)

600:    PDrawWidth = 0.25F
603:    PrintLine(e, 41, Y1, 41, y)
604:    PrintLine(e, 84, Y1, 84, y)
605:    PrintLine(e, 127, Y1, 127, y)
607:    PrintLine(e, 158, Y1, 158, y)
608:    PrintLine(e, 210, Y1, 210, y)
609:    PrintLine(e, 232, Y1, 232, y)

611:    PrintLine(e, 445, Y1, 445, y)
612:    PrintLine(e, 515, Y1, 515, y)
613:    PrintLine(e, 610, Y1, 610, y)
614:    PrintLine(e, 685, Y1, 685, y)

615:    PDrawWidth = 1 : PrintLine(e, 765, Y1, 765, y)

616:    If pageNum > 0 Then

617:        PDrawWidth = 0.25F : PrintLine(e, 0, y, 765, y) : y = y + 10
618:        PrintText(e, "*** MORE ON NEXT PAGE ***", 5, y, True)
            ' A continued page stops here, so the totals appear only on the final page.
            Exit Sub
        End If

619:    PrintLine(e, 0, y, 765, y) : PDrawWidth = 0.25F : y = y + 10


620:    PFontBold = True
621:    If CNT = 6 Then
622:        PrintText(e, "Not Paid =  " & Format(sublistNPaid, "currency"), 515, y, False)
623:        PrintText(e, "Total =  " & Format(sublisttot, "currency"), 763, y, False)
624:        PrintText(e, "Paid =  " & Format(sublistpaid, "currency"), 10, y, True)
        Else
625:        PrintText(e, "Not Paid =  " & Format(listNPaid, "currency"), 515, y, False)
626:        PrintText(e, "Total =  " & Format(listtot, "currency"), 763, y, False)
627:        PrintText(e, "Paid =  " & Format(listpaid, "currency"), 10, y, True)
        End If
628:    PFontBold = False
        ' Skips the handler on success.
        GoTo 200 'no error
' Shows the row J where the error happened. It then sets pageNum to 0 so the print or export loop
' stops rather than repeating the page.
ErrorHandler:    MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
630:    pageNum = 0
200:
End Sub
End Class
