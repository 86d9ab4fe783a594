Imports System.Drawing.Printing
Imports System.Windows.Forms
Partial Public Class ageForm
    Inherits System.Windows.Forms.Form

    Public Sub printtype()
        Dim Q As Integer
CK:
        K = 0
        P = 0
        'no 1st Print Button click the rest are by flags
        If agelist.SelectedIndices.Count > 1 And doctype > 9 Then
            ' With several customers selected and a statement layout, the options dialog is
            ' skipped and each statement prints straight away, so a batch runs without stopping
            ' for every customer.
            K = 1  'That is let him know that time to say MORE Param Is One Sheet Or Batch
        Else
            'doctype 9-thru-13 are all print disabled as not an invoice - prevent doing prints
            If doctype > 9 Then
                utilform.viewbut.Visible = True 'the format key
                utilform.BackexportBut.Visible = True 'the format key
                utilform.condBut.Visible = True 'the format key
                ' The view button takes the spot of the hidden print button, so the panel has no
                ' gap.
                utilform.viewbut.Top = utilform.condPrintbut.Top
                utilform.viewbut.Left = utilform.condPrintbut.Left
            Else
                utilform.viewbut.Visible = False
            End If
            utilform.condPrintbut.Visible = False
            utilform.PrintPanel.Visible = True
            utilform.Width = 239
            ' The dialog sets K from the button pressed; closing it without a choice leaves K at 0
            ' and the next test exits.
            utilform.ShowDialog()
            Activate()
            Me.BringToFront()
        End If
        '*********************that ends  if p is 1 here menu is picked  *********************
        '*********************clicked a button Click or in menu ********************
        If K = 0 Then Exit Sub
        If K = 1 Then
            Me.Cursor = Cursors.WaitCursor
            ' The alignment setting is scaled before use; for example, a setting of "10" gives an
            ' offset of 39.35. Text that Val cannot read gives 0.
            alinex = Val(CompSetup0.LEFTaline0) * 3.935
            aliney = Val(CompSetup0.TOPaline0) * 3.935
            ' The chosen paper bin is applied only when one is set; otherwise the printer's
            ' default source stays.
            If paperbin IsNot Nothing Then PrintDocument1.DefaultPageSettings.PaperSource = paperbin
            If doctype > 9 Then
                ' The running totals are reset for each copy because the page routines add to
                ' them. A copy count of 0 prints nothing.
                For Q = 1 To copys 'printing a statement So All
                    J = 0
                    I = 0
                    pageNum = 1
                    temptot = 0
                    tot = 0
                    subtot = 0
                    Gtot = 0
                    PointsTotal = 0
                    TaxTotal = 0
                    ivlin = 0
                    PrintDocument1.Print()
                Next
            Else
                ' The age list and other non-statement pages print once, whatever copys holds.
                J = 0
                I = 0
                pageNum = 1
                temptot = 0
                tot = 0
                subtot = 0
                Gtot = 0
                PrintDocument1.Print()
            End If
            Q = 0
        End If
        If K = 2 Then
            Me.Cursor = Cursors.WaitCursor
            ' The setup dialog returns the copy count. Jumping back to CK shows the options dialog
            ' again with the new settings.
            copys = PrinterSetup(PrintDocument1, True, False, PaperKind.A4, copys)
            Me.Cursor = Cursors.Default
            GoTo CK
        End If
        If K = 4 Then
            Me.Cursor = Cursors.WaitCursor
            J = 0
            I = 0
            pageNum = 1
            temptot = 0
            tot = 0
            subtot = 0
            Gtot = 0
            PointsTotal = 0
            TaxTotal = 0
            ivlin = 0
            alinex = Val(CompSetup0.LEFTaline0) * 3.935
            aliney = Val(CompSetup0.TOPaline0) * 3.935
            ' The preview form renders whatever viewtype names, so it must be set before the form
            ' opens.
            viewtype = doctype
            Me.Focus()
            viewform.ShowDialog()
            Activate()
            Me.BringToFront()
        End If
        If K = 5 Then
            Me.Cursor = Cursors.WaitCursor
            'this prints a view back page  as part of list
            J = 0
            I = 0
            pageNum = 1
            payoptPrn = 0
            Dim Response As MsgBoxResult = MsgBox("Do you wish to Print Payment Details as well as " & _
         "Conditions of Sales.", _
          MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Print Conditions")
            If Response = MsgBoxResult.Yes Then payoptPrn = 1

            alinex = Val(CompSetup0.LEFTaline0) * 3.935
            aliney = Val(CompSetup0.TOPaline0) * 3.935
            'this prints a view back page  as part of list
            doctype = 6
            copys = PrinterSetup(PrintDocument1, True, False, PaperKind.A4, copys)
            ' A copy count of 0 ends without printing.
            If copys = 0 Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            If paperbin IsNot Nothing Then PrintDocument1.DefaultPageSettings.PaperSource = paperbin
            For Q = 1 To copys  'printing a statement So All
                J = 0
                I = 0
                pageNum = 1
                PrintDocument1.Print()
            Next
            copys = 0
            Q = 0
        End If
        If K = 6 Then
            Me.Cursor = Cursors.WaitCursor
            payoptPrn = 0
            Dim Response As MsgBoxResult = MsgBox("Do you wish to Print Payment Details as well as " & _
         "Conditions of Sales.", _
          MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Print Conditions")
            If Response = MsgBoxResult.Yes Then payoptPrn = 1
            alinex = Val(CompSetup0.LEFTaline0) * 3.935
            aliney = Val(CompSetup0.TOPaline0) * 3.935
            'this prints a view back page  as part of list
            doctype = 6

            ' Setting K to 3 runs the back page through the export block below.
            K = 3
        End If
        '*********************  K was set to 3 in the menu Export  as *********************
        'this is menuitem2  it has the format form and opens the export panel if it has passed boxs1
        If K = 3 Then
            I = 0
            utilform.formatPanel.Visible = True
            utilform.Width = 239
            utilform.ShowDialog()
            Activate()
            Me.BringToFront()
            If I = 0 Then Me.Cursor = Cursors.Default : Exit Sub 'if I stil Zero then closed Form  just end Else slected Exportbox is I
            Dim removepath As String
            removepath = CurDir() & "\"
            Me.Cursor = Cursors.WaitCursor
            Dim R As RareFind.DigitalDocumentCreation.Graphics
            R = New RareFind.DigitalDocumentCreation.Graphics
            Dim G As PrintGraphicsWrapper
            G = New PrintGraphicsWrapper(R)
            R.LicenseKey = "YOUR-LICENSE-KEY"
            If I = 1 Then R.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.PDF
            If I = 2 Then R.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.HTML
            If I = 3 Then R.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.DOC
            If I = 4 Then R.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.JPG
            If I = 5 Then R.SelectedFormat = RareFind.DigitalDocumentCreation.DocumentFormats.XLS
            R.SilentMode = False
            R.ShowPropertiesDialog = True
            ' Errors are ignored only while old files are cleared, including the one Kill raises
            ' when the folder holds no files.
            On Error Resume Next
            Dim response1 = MsgBox("It is recommended to clear all old export files before doing a new Export" & vbCr & vbCr & "Press Yes to Clear Files", _
            MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Export")
            '*****************************  All this to set up eacj file type and its varibles
            If response1 = MsgBoxResult.Yes Then
                ' This clears every file in this workstation's export folder, not only earlier
                ' page files.
                Kill(NetPath & "documents\computer" & computer & "\*.*")
            End If
            On Error GoTo ExportErr
            R.DOCProperties.Save.FileName = NetPath & "documents\computer" & computer & "\page.DOC"
            R.DOCProperties.Save.ViewCreatedFile = False
            R.DOCProperties.Save.OpenFolder = True
            R.DOCProperties.Save.CreateNewFolder = False
            R.HTMLProperties.Save.FileName = NetPath & "documents\computer" & computer & "\page.HTM"
            R.HTMLProperties.Save.ViewCreatedFile = False
            R.HTMLProperties.Save.OpenFolder = True
            R.HTMLProperties.Save.CreateNewFolder = False
            R.HTMLProperties.ImageFolder = NetPath & "documents\computer" & computer & "\"
            R.HTMLProperties.Pages.AllPagesInSingleFile = False          'set to true to have it bring in own web page wrapper
            R.HTMLProperties.Pages.PageEndLines = True
            R.HTMLProperties.StyleSheet.SaveStylesInCSSFile = False
            R.HTMLProperties.Navigator.ShowNavigator = False               'this is not needed when you enable the pages option But on bottom of form
            R.ImageProperties.Save.FileName = NetPath & "documents\computer" & computer & "\page.JPG"
            R.ImageProperties.Save.ViewCreatedFile = False
            R.ImageProperties.Save.OpenFolder = True
            R.ImageProperties.Save.CreateNewFolder = False
            R.PDFProperties.Save.FileName = NetPath & "documents\computer" & computer & "\Page.PDF"
            R.PDFProperties.Save.ViewCreatedFile = False
            R.PDFProperties.Save.OpenFolder = True
            R.PDFProperties.Save.CreateNewFolder = False
            R.ExcelProperties.Save.FileName = NetPath & "documents\computer" & computer & "\page.XLS"
            R.ExcelProperties.Save.ViewCreatedFile = False
            R.ExcelProperties.Save.OpenFolder = True
            R.ExcelProperties.Save.CreateNewFolder = False
            '**************************end of file setup  now to print page
            J = 0
            I = 0
            pageNum = 1
            temptot = 0
            tot = 0
            subtot = 0
            Gtot = 0
            PointsTotal = 0
            TaxTotal = 0
            ivlin = 0
            alinex = Val(CompSetup0.LEFTaline0) * 3.935
            aliney = Val(CompSetup0.TOPaline0) * 3.935
            R.BeginDoc()
            R.BeginPage()
            ' The working directory is put back to the one saved before the dialogs.
            ChDir(removepath)
            ' exportboxs stays 1 only while pages go to the export document.
            exportboxs = 1
            ' The only exit is a page routine setting pageNum to 0 on its last page, or on an
            ' error.
            While pageNum <> 0
                If doctype = 10 Then printStatmentSTD(G)
                If doctype = 11 Then printStatmentCUT(G)
                If doctype = 12 Then printStatmentSMALL(G)
                If doctype = 13 Then printStatmentLONG(G)
                If doctype = 4 Then printagelist(G)
                If doctype = 6 Then listForm.Printbackpage(G)
                ' A new page starts only when more follows. The last open page is closed after the
                ' loop.
                If pageNum > 0 Then R.EndPage() : R.BeginPage()
            End While
            Me.Focus()
            R.EndPage()
            R.EndDoc()
            exportboxs = 0
        End If
        Me.Cursor = Cursors.Default
        Exit Sub
ExportErr:
        MsgBox("Export could not be completed." & Str(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical, "Export")
        exportboxs = 0
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        'this p  starts both the export ( pick K=2 ) or  the print after setup has closed
        On Error Resume Next
        ' this is invoice  printer
        If doctype = 10 Then printStatmentSTD(e)
        If doctype = 11 Then printStatmentCUT(e)
        If doctype = 12 Then printStatmentSMALL(e)
        If doctype = 13 Then printStatmentLONG(e)
        If doctype = 4 Then printagelist(e)
        If doctype = 6 Then listForm.Printbackpage(e)
        ' pageNum 0 ends the print job; any other value raises another PrintPage for the next
        ' page.
        If pageNum = 0 Then e.HasMorePages = False Else e.HasMorePages = True
        Me.Focus()
    End Sub

    'prints the top box to page  includes markett  may want to make thge width different for A3 printings
    Sub PrintTopBox(ByVal e As Object, ByVal captions As String, ByVal w As Integer)
        'e is graphics for printing
        PDrawWidth = 0.5
        PForeColor = Color.Black
        PFillColor = Color.DarkGray
        PrintRectangle(e, w + 25, 10, 720, 48, 0, 5)
        Dim pos As Integer
        'e is graphics for printing
        PFontName = Trim(CompSetup0.PrintFont0)
        PFontUnderline = False
        PForeColor = Color.Black
        PFontItalic = False
        PFontSize = 16
        PFontBold = True
        pos = TextWidth(e, captions)
        ' The caption is centred near w + 390. For example, with w = 0 and a caption 200 wide, it
        ' starts at 290.
        PrintText(e, captions, w + 390 - (pos / 2), 18, True)
        'these are descxriptions in white on grey
        PFontSize = 8
        PFontBold = False
        PrintText(e, Trim(HEAD0(1).textdata0), w + 35, 42, True)
        PrintText(e, Format(Now, "Long Date"), w + 735, 42, False)
        PrintText(e, "PAGE" & Str(pageNum), w + 35, 11, True)
    End Sub

    Sub printagelist(ByVal e As Object)
        Dim tem As Integer
        Dim Y As Integer
        'e is grtaphics for printing
        If J = 0 Then J = 1   'to get rid of name tag
        On Error GoTo L1
        Rub = toplabel.Text
        ' When CNT is 6, the heading notes that the list holds only the selected customers.
        If CNT = 6 Then Rub = "Selected " & Rub
        PrintTopBox(e, Rub, 0)
        'this prints two captions
        PFontSize = 10
        PFontBold = True
        PFontItalic = True
        Y = 70
        PrintText(e, "Act.", 5, Y, True)
        PrintText(e, "Name / Company", 60, Y, True)
        PrintText(e, "Old", 220, Y, True)
        PrintText(e, "Current", 260, Y, True)
        PrintText(e, "Due", 350, Y, True)
        PrintText(e, "OverDue", 410, Y, True)
        PrintText(e, "Total", 490, Y, True)
        PrintText(e, "Terms", 540, Y, True)
        PrintText(e, "Phone", 610, Y, True)
        PrintText(e, "Mobile", 700, Y, True)
        Y = Y + 20
        PDrawWidth = 1.5
        PrintLine(e, 0, Y, 765, Y)
        PDrawWidth = 1
        PFontName = "Arial"
        PFontSize = 8
        PFontBold = False
        PFontItalic = False
        Y = Y + 5
        'this prints the line boxes 
        PFontSize = 8

        ' J carries the next row across pages. Each row adds 13 to Y from 95, so a page holds 74
        ' rows and ends at Y = 1057.
        While J <= ageEndi
            PrintListLine(e, Y, J)
            J = J + 1
            ' J has already moved on, so the next page starts at the first row not yet printed.
            If Y > 1050 Then pageNum = pageNum + 1 : GoTo DONES
        End While
        Y = Y + 5
        PDrawWidth = 1
        PrintLine(e, 0, Y, 765, Y)
        PDrawWidth = 1
        ' pageNum 0 marks this as the last page for both the printer and the export loop.
        pageNum = 0
DONES:
        PDrawWidth = 1
        ' The column lines are drawn after the rows and stop at the last row's Y.
        PrintLine(e, 0, 90, 0, Y)   'this is to prevent the lines from being drawn again after picture
        PDrawWidth = 0.25
        PrintLine(e, 40, 90, 40, Y)
        PrintLine(e, 215, 90, 215, Y)
        PrintLine(e, 245, 90, 245, Y)
        PrintLine(e, 320, 90, 320, Y)
        PrintLine(e, 395, 90, 395, Y)
        PrintLine(e, 470, 90, 470, Y)
        PrintLine(e, 545, 90, 545, Y)
        PrintLine(e, 580, 90, 580, Y)
        PrintLine(e, 670, 90, 670, Y)
        PDrawWidth = 1
        PrintLine(e, 765, 90, 765, Y)

        If pageNum > 0 Then
            PDrawWidth = 0.25
            'this is to prevent the lines from being drawn again after picture
            PrintLine(e, 0, Y, 765, Y)
            Y = Y + 10
            PrintText(e, "*** MORE ON NEXT PAGE ***", 5, Y, True)
            Exit Sub
        End If

        'print the totals at the bottom of each block
        PrintLine(e, 0, Y, 765, Y)
        PDrawWidth = 0.25
        Y = Y + 10
        ' tem is never assigned, so the totals come from element 0, which the row loop skips.
        PrintText(e, Format(agetemp0(tem).currAge, "currency"), 315, Y, False)
        PrintText(e, Format(agetemp0(tem).dueAge, "currency"), 395, Y, False)
        PrintText(e, Format(agetemp0(tem).OdueAge, "currency"), 470, Y, False)
        PrintText(e, Format(agetemp0(tem).totAge, "currency"), 550, Y, False)
        'this prints the line boxes
        PFontBold = False
        Exit Sub
L1:
        MsgBox("line" & Str(J) & " Error in document " & Str(Err.Number) & Err.Description)
        ' Setting pageNum to 0 after an error stops both the print job and the export loop.
        pageNum = 0
    End Sub

    ''' <summary>
    ''' T is passed by reference and moves down 13 for each printed row.
    ''' </summary>
    Private Sub PrintListLine(ByVal e As Object, ByRef T As Integer, ByVal AC As Integer)
        Dim temp As String
        'this is just to make printing easier
        temp = agetemp0(AC).actrecnum0.ToString
        PrintText(e, temp, 40, T, False)
        TextLongprint(e, Trim(agetemp0(AC).actnam0), 175, 43, T, 1, 0, 0)
        temp = agetemp0(AC).daysAge.ToString
        PrintText(e, temp, 245, T, False)
        temp = Format(agetemp0(AC).currAge, "currency")
        PrintText(e, temp, 315, T, False)
        temp = Format(agetemp0(AC).dueAge, "currency")
        PrintText(e, temp, 395, T, False)
        temp = Format(agetemp0(AC).OdueAge, "currency")
        PrintText(e, temp, 470, T, False)
        temp = Format(agetemp0(AC).totAge, "currency")
        PrintText(e, temp, 545, T, False)
        ' The terms number is padded to two digits with a dash; for example, 7 prints as "07-"
        ' followed by md0.
        temp = Format(agetemp0(AC).terms, "00-") & agetemp0(AC).md0
        PrintText(e, temp, 580, T, False)

        PrintText(e, agetemp0(AC).phone0, 670, T, False)
        PrintText(e, agetemp0(AC).mob0, 760, T, False)

        T = T + 13
    End Sub


    Private Sub printStatementsBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printStatementsBut.Click
        agelist.Select()
        If agelist.Items.Count = 0 Then
            MsgBox("No Items In List ", MsgBoxStyle.Critical, "Statement list ")
            Exit Sub
        End If

        If agelist.SelectedIndices.Count = 0 Then
            MsgBox("A Customer Was Not Selected", MsgBoxStyle.Critical, "Statement list ")
            Exit Sub
        End If

        ' A selection whose focused item is not selected is refused before any printing starts.
        If agelist.FocusedItem.Selected = False Then
            MsgBox("The Highlighted Statement does not have focus." & vbCr & "Please Click and re-Highlight Even if it looks ok.", MsgBoxStyle.Critical, "Statement list ")
            Exit Sub
        End If

        If agelist.SelectedIndices.Count > 1 Then
            Dim Response As MsgBoxResult
            Response = MsgBox("All Highlighted Customers Statements will now be Printed", MsgBoxStyle.OkCancel + MsgBoxStyle.Information, "More than 1 Statement to Print ")
            If Response = MsgBoxResult.Cancel Then Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor

        For Each I As Integer In (agelist.SelectedIndices)
            ' List index 0 matches agetemp0 element 1, hence the added one. Record numbers of 1 or
            ' less are skipped.
            custrecnum = Val(agetemp0(I + 1).actrecnum0)
            If custrecnum > 1 Then
                ' The layout setting 0 to 3 gives statement type 10 to 13; for example, "2"
                ' selects type 12.
                doctype = CInt(Val(CompSetup0.stateLayout0)) + 10
                loadStatmentARAY() 'load invoices selected
                ' A setting of 1 prints two copies of every statement.
                If Val(CompSetup0.SxTwo0) = 1 Then copys = 2 Else copys = 1
                Call printtype()
            End If
        Next

        Me.Cursor = Cursors.Default
        Activate()
        Me.BringToFront()
    End Sub


    Private Sub loadStatmentARAY()
        'this invoice print
        ReDim invStatementAray0(1000)
        stateEndi = 0
        Dim tlen As Integer 'this loads the records 
        tlen = Len(agebooks)
        ' Each character of agebooks is passed on as its own book code.
        For I = 1 To tlen
            Call LoadInvoicesForStatement(Mid(agebooks, I, 1), "invtop.iv3", H, IvTopLn)
        Next
        If (stateEndi > 999) Then
            MsgBox("There was more then 999 invoices and they will not all fit on statement.", MsgBoxStyle.Critical, "ERROR")
        End If
        I = 0
    End Sub

End Class
