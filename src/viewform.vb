' Shows a print preview of an invoice, statement, list or sticker document, and can print it or
' export it to a file format. The shared viewtype value picks which page routine on listForm,
' ageForm or custForm draws each page, and a routine signals the last page by setting pageNum to
' zero. When the form becomes visible, the page counters are reset and the document is chosen; the
' preview then pulls pages through totalreport_PrintPage. Printing and export reset the same
' shared counters and totals first, so each run starts again from the first page.
Imports System.Drawing.Printing
Imports RareFind.DigitalDocumentCreation
Imports RareFind.DigitalDocumentCreation.Images

Partial Public Class viewform
    ''' <summary>
    ''' Hgt holds the working-area height of the form's screen; topp is the top offset that centres
    ''' a 730-pixel window, and tmaxbut_Click reuses it.
    ''' </summary>
    Dim Hgt, topp As Integer
    Private Sub viewform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = CurDir() & "\ " & "Invoices" & " - " & bizName
        If paperbin IsNot Nothing Then totalreport.DefaultPageSettings.PaperSource = paperbin
        PrintPreviewControl1.Document = totalreport
        ' Val of a non-numeric setting also gives 0, so that case takes this branch as well.
        If Val(AllSetup0.checkA4Page0) = 0 Then PrinterSetup(PrintPreviewControl1.Document, False, False, PaperKind.A4, 1)
        ' Example: a working area 1040 high gives topp = (1040 - 730) / 2 = 155.
        Hgt = Screen.FromControl(Me).WorkingArea.Size.Height : topp = (Hgt - 730) / 2
        ' Below 780 the centred offset would be under 25, so the window is pinned near the top
        ' instead.
        If Hgt < 780 Then topp = 5
        ' MaxList0 is checked first, so it wins when both settings are "1".
        If pinSetup0.MaxList0 = "1" Then
            Me.WindowState = FormWindowState.Maximized
        ElseIf pinSetup0.Maxheight0 = "1" Then
            Me.Top = 5 : Me.Height = Hgt - 20 : Me.Width = 1024
        Else
            Me.Top = topp : Me.Height = 730 : Me.Width = 1024
        End If
    End Sub

    Private Sub viewform_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        ' Hiding clears emailType and stops here. The rest runs each time the form is shown, and
        ' butPrint_Click and stylebut_Click call it directly to rebuild the preview.
        If Visible = False Then emailType = 0 : Exit Sub
        ' The style button is shown only for viewtypes outside 4 through 9.
        PrintPreviewControl1.InvalidatePreview() : If viewtype < 4 Or viewtype > 9 Then stylebut.Visible = True Else stylebut.Visible = False
        ' The preview uses fixed offsets, while printing and export scale the configured alignment
        ' settings.
        alinex = 20 : aliney = 10
        ' Rows starts at 1 and totalreport_PrintPage raises it as pages are produced.
        PrintPreviewControl1.Rows = 1
        J = 0
        pageNum = 1
        ' The trimmed docket name must be longer than three characters and doctype must be 15 for
        ' custForm's own document to be previewed.
        If Len(Trim(PhSetup0.docketName0)) > 3 And doctype = 15 Then
            If paperbin IsNot Nothing Then custForm.PrintDocument1.DefaultPageSettings.PaperSource = paperbin
            PrintPreviewControl1.Document = custForm.PrintDocument1
            ' If reading custForm's paper height fails, totalreport's paper height is used
            ' instead.
            Try : pagelenth = custForm.PrintDocument1.DefaultPageSettings.PaperSize.Height
            Catch ex As Exception : pagelenth = totalreport.DefaultPageSettings.PaperSize.Height : End Try
        Else
            If paperbin IsNot Nothing Then totalreport.DefaultPageSettings.PaperSource = paperbin
            PrintPreviewControl1.Document = totalreport : pagelenth = totalreport.DefaultPageSettings.PaperSize.Height
        End If
    End Sub

    ''' <summary>
    ''' Runs once per page during preview or printing. A viewtype not listed here, such as 14, draws
    ''' nothing on the page.
    ''' </summary>
    Private Sub totalreport_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles totalreport.PrintPage
        If viewtype = 0 Then listForm.PrintSTDformData(e)
        If viewtype = 1 Then listForm.PrintcutformData(e)
        If viewtype = 2 Then listForm.PrintsmallformData(e)
        If viewtype = 3 Then listForm.PrintlongformData(e)
        If viewtype = 10 Then ageForm.printStatmentSTD(e)
        If viewtype = 11 Then ageForm.printStatmentCUT(e)
        If viewtype = 12 Then ageForm.printStatmentSMALL(e)
        If viewtype = 13 Then ageForm.printStatmentLONG(e)
        If viewtype = 4 Then listForm.printlist(e)
        If viewtype = 5 Then listForm.printJoblist(e)
        If viewtype = 6 Then listForm.Printbackpage(e)
        If viewtype = 7 Then listForm.PrintTotalspage(e)
        If viewtype = 8 Or viewtype = 9 Then listForm.PrintTotalslist(e)
        If viewtype = 15 Then custForm.stickerprint(e)
        ' Both statements after Else belong to it. For example, if the routine for page 2 leaves
        ' pageNum at 3, another page is requested and the preview shows 3 rows.
        If pageNum = 0 Then e.HasMorePages = False Else e.HasMorePages = True : PrintPreviewControl1.Rows = pageNum
        ' Str puts a leading space before a positive number, so the label reads "TOTAL PAGES = 3".
        toplabel.Text = "TOTAL PAGES =" & Str(PrintPreviewControl1.Rows)
        proformaTag = 0 : Activate()
    End Sub

    Private Sub pdfbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pdfbut.Click
        ' The utilform dialog leaves the chosen format in the shared I. A value of 0 ends the
        ' export, and values 1 to 5 select the formats below.
        I = 0 : utilform.formatPanel.Visible = True : utilform.Width = 239 : utilform.ShowDialog() : Activate() : Me.BringToFront() : If I = 0 Then Exit Sub
        ' The current folder is saved here so ChDir can return to it after the dialogs and file
        ' deletion.
        Dim savedir As String = CurDir() & "\" : Me.Cursor = Cursors.WaitCursor
        Dim exportX As New Graphics
        ' The wrapper lets the same page routines used for printing draw onto the export surface.
        Dim GraphicsWrapper As New PrintGraphicsWrapper(exportX)
        exportX.LicenseKey = "YOUR-LICENSE-KEY"
        If I = 1 Then exportX.SelectedFormat = DocumentFormats.PDF
        If I = 2 Then exportX.SelectedFormat = DocumentFormats.HTML
        If I = 3 Then exportX.SelectedFormat = DocumentFormats.DOC
        If I = 4 Then exportX.SelectedFormat = DocumentFormats.IMAGE
        If I = 5 Then exportX.SelectedFormat = DocumentFormats.EXCEL
        exportX.SilentMode = False : exportX.ShowPropertiesDialog = True
        ' An error while old files are cleared, such as Kill finding no files, is skipped.
        On Error Resume Next
        ' Only a Yes answer deletes every file in this computer's export folder.
        If MsgBox("It is recommended to clear all old export files before doing a new Export" & vbCrLf & vbCr & _
               "Press Yes to Clear Files", vbCritical + vbYesNo + vbDefaultButton1, "Export") = vbYes Then Kill(NetPath & "documents\computer" & computer & "\*.*")
        ' From here on, any error jumps to ExportError.
        On Error GoTo ExportError
        ' File names are set for all five formats in the same folder; SelectedFormat decides which
        ' one is written.
        exportX.DOCProperties.Save.FileName = NetPath & "documents\computer" & computer & "\page.DOC"
        exportX.DOCProperties.Save.ViewCreatedFile = False : exportX.DOCProperties.Save.OpenFolder = True : exportX.DOCProperties.Save.CreateNewFolder = False
        exportX.HTMLProperties.Save.FileName = NetPath & "documents\computer" & computer & "\page.HTM"
        exportX.HTMLProperties.Save.ViewCreatedFile = False : exportX.HTMLProperties.Save.OpenFolder = True : exportX.HTMLProperties.Save.CreateNewFolder = False
        exportX.HTMLProperties.ImageFolder = NetPath & "documents\computer" & computer & "\"
        exportX.HTMLProperties.Pages.AllPagesInSingleFile = False : exportX.HTMLProperties.Pages.PageEndLines = True
        exportX.HTMLProperties.StyleSheet.SaveStylesInCSSFile = False
        exportX.HTMLProperties.Navigator.ShowNavigator = False
        exportX.ImageProperties.Save.FileName = NetPath & "documents\computer" & computer & "\page.JPG"
        exportX.ImageProperties.Save.ViewCreatedFile = False : exportX.ImageProperties.Save.OpenFolder = True : exportX.ImageProperties.Save.CreateNewFolder = False
        exportX.PDFProperties.Save.FileName = NetPath & "documents\computer" & computer & "\Page.PDF"
        exportX.PDFProperties.Save.ViewCreatedFile = False : exportX.PDFProperties.Save.OpenFolder = True : exportX.PDFProperties.Save.CreateNewFolder = False
        exportX.ExcelProperties.Save.FileName = NetPath & "documents\computer" & computer & "\page.XLS"
        exportX.ExcelProperties.Save.ViewCreatedFile = False : exportX.ExcelProperties.Save.OpenFolder = True : exportX.ExcelProperties.Save.CreateNewFolder = False
        J = 0 : pageNum = 1 : temptot = 0 : tot = 0 : subtot = 0 : Gtot = 0 : PointsTotal = 0 : TaxTotal = 0 : ivlin = 0
        ' Export scales alignment by 3.935 and printing by 3.78, so a setting of 10 gives 39.35
        ' here and 37.8 when printed.
        alinex = Val(CompSetup0.LEFTaline0) * 3.935
        aliney = Val(CompSetup0.TOPaline0) * 3.935
        exportX.BeginDoc()
        exportX.BeginPage()
        ChDir(savedir)
        ' exportboxs stays 1 while exporting and is set back to 0 on both the normal and the error
        ' exit.
        exportboxs = 1 : emailType = 0
        ' This loop runs until a page routine sets pageNum to zero; every viewtype has its routine here.
        While pageNum <> 0
            If viewtype = 0 Then listForm.PrintSTDformData(GraphicsWrapper)
            If viewtype = 1 Then listForm.PrintcutformData(GraphicsWrapper)
            If viewtype = 2 Then listForm.PrintsmallformData(GraphicsWrapper)
            If viewtype = 3 Then listForm.PrintlongformData(GraphicsWrapper)
            If viewtype = 10 Then ageForm.printStatmentSTD(GraphicsWrapper)
            If viewtype = 11 Then ageForm.printStatmentCUT(GraphicsWrapper)
            If viewtype = 12 Then ageForm.printStatmentSMALL(GraphicsWrapper)
            If viewtype = 13 Then ageForm.printStatmentLONG(GraphicsWrapper)
            If viewtype = 4 Then listForm.printlist(GraphicsWrapper)
            If viewtype = 5 Then listForm.printJoblist(GraphicsWrapper)
            If viewtype = 6 Then listForm.Printbackpage(GraphicsWrapper)
            If viewtype = 7 Then listForm.PrintTotalspage(GraphicsWrapper)
            If viewtype = 8 Or viewtype = 9 Then listForm.PrintTotalslist(GraphicsWrapper)
            If viewtype = 15 Then custForm.stickerprint(GraphicsWrapper)
            ' A new page is opened only when another one follows; the last open page is closed
            ' after the loop.
            If pageNum > 0 Then exportX.EndPage() : exportX.BeginPage()
        End While
        Me.Focus() : exportX.EndPage() : exportX.EndDoc() : exportboxs = 0 : proformaTag = 0 : Me.Cursor = Cursors.Default
        Exit Sub
ExportError:
        ' This path restores only the flag and the cursor before reporting the error number and
        ' text.
        exportboxs = 0 : Me.Cursor = Cursors.Default
        MsgBox("Error in export " & Str(Err.Number) & " " & Err.Description)
    End Sub

    Private Sub PrintReportBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printreportbut.Click
        exportboxs = 0 : alinex = Val(CompSetup0.LEFTaline0) * 3.78 : aliney = Val(CompSetup0.TOPaline0) * 3.78
        ' These doctypes are printed copys times, with all counters reset before each copy.
        ' Doctypes 4 to 9 print once, and PointsTotal, TaxTotal and ivlin are left as they are.
        If doctype < 4 Or doctype > 9 Then
            emailType = 0
            For clop As Integer = 1 To copys
                J = 0 : pageNum = 1 : temptot = 0 : tot = 0 : subtot = 0 : Gtot = 0 : PointsTotal = 0 : TaxTotal = 0 : ivlin = 0 : PrintPreviewControl1.Document.Print()
            Next
        Else : J = 0 : pageNum = 1 : temptot = 0 : tot = 0 : subtot = 0 : Gtot = 0 : PrintPreviewControl1.Document.Print() : End If
        System.Windows.Forms.Application.DoEvents() : Me.Activate()
    End Sub

    Private Sub butPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPrint.Click
        ' PrinterSetup returns the copy count, which is kept in copys; the preview is then
        ' rebuilt.
        copys = PrinterSetup(totalreport, True, False, PaperKind.A4, copys) : viewform_VisibleChanged(Nothing, Nothing)
    End Sub

    Private Sub NumericUpDown1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        ' The control value is a percentage, so 100 gives a zoom of 1.0.
        PrintPreviewControl1.Zoom = NumericUpDown1.Value / 100
        ' At 60 percent or below, pages are laid out in two columns.
        If NumericUpDown1.Value < 61 Then PrintPreviewControl1.Columns = 2 Else PrintPreviewControl1.Columns = 1
    End Sub

    Private Sub texitbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles texitbut.Click
        ' The form is hidden, not closed, and hiding it clears emailType through the
        ' VisibleChanged handler.
        exportboxs = 0 : PrintPreviewControl1.Document = Nothing : Me.Hide()
    End Sub

    Private Sub tmaxbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmaxbut.Click
        If Me.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Normal : Me.Top = topp : Me.Height = 730 : Me.Width = 1024
            ' Centres horizontally; for example, a working area 1920 wide at left 0 gives Left =
            ' (1920 - 1024) / 2 = 448.
            Me.Left = Screen.FromControl(Me).WorkingArea.Left + ((Screen.FromControl(Me).WorkingArea.Size.Width - Me.Width) / 2)
        ElseIf Me.Height < 725 And Me.Width < 1000 Then
            Me.Top = topp : Me.Height = 730 : Me.Width = 1024
            Me.Left = Screen.FromControl(Me).WorkingArea.Left + ((Screen.FromControl(Me).WorkingArea.Size.Width - Me.Width) / 2)
        ElseIf Me.Height <> 730 And Me.WindowState <> FormWindowState.Maximized Or Hgt < 780 Then
            Me.WindowState = FormWindowState.Maximized
        ElseIf Val(pinSetup0.Maxheight0) > 0 And Val(pinSetup0.MaxList0) = 0 Then
            Me.Top = 5 : Me.Height = Hgt - 20 : Me.Width = 1024
        End If
    End Sub

    Private Sub Tminbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tminbut.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub viewform_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' 0 is passed as the sender because the called handlers do not use it.
        If e.KeyData = Keys.Escape Then texitbut_Click(0, e) : e.SuppressKeyPress = True
        If e.KeyData = Keys.F1 Then helpBut_Click(0, e) : e.SuppressKeyPress = True
    End Sub

    Private Sub helpBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpBut.Click
        loadhelp("view.htm")
    End Sub

    Private Sub printreportbut_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles printreportbut.MouseEnter, NumericUpDown1.Enter, texitbut.MouseEnter, tmaxbut.MouseEnter, Tminbut.MouseEnter, _
                toplabel.MouseEnter, helpBut.MouseEnter, stylebut.MouseEnter, helpbox.MouseEnter, pdfbut.MouseEnter, butPrint.MouseEnter, PrintPreviewControl1.MouseEnter
        ' Tag is read late-bound, so each control's Tag text becomes the help line.
        helpbox.Text = sender.tag
    End Sub

    Private Sub stylebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stylebut.Click
        ' payoptPrn becomes 1 only on a Yes answer.
        payoptPrn = 0
        If MsgBox("Do you wish to Print Payment Details as well as Conditions of Sales.", vbYesNo + vbQuestion, "Print Conditions") = vbYes Then payoptPrn = 1
        ' Switching to viewtype 6 and rebuilding also hides stylebut, because 6 lies within 4
        ' through 9.
        viewtype = 6 : viewform_VisibleChanged(Nothing, Nothing)
    End Sub

End Class
