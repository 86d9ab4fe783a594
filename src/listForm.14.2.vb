' Prints the long-format invoice layout and exports invoice documents to PDF. Both routines work
' through shared print state: the P-prefixed font and colour fields, the page counter pageNum, the
' exportboxs flag and the current invoice and setup records. exportToEmail opens a PDF document
' and resets the running totals. It then calls the renderer chosen by doctype once per page until
' pageNum drops to 0. PrintlongformData is one such renderer: it adds 1 to pageNum when the body
' spills over, and sets it to 0 once the totals and footer are drawn.
Imports C1.Win.C1Spell
Imports RareFind.DigitalDocumentCreation
Imports Invoice.invModule

Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    Public Sub PrintlongformData(ByVal e)
        Dim addtitle As String = " "
        QutAjust = 0
        ' A "1" in the quantity-adjust setting sets QutAjust to 60; otherwise it stays 0.
        If CompSetup0.QtyAdjust0 = "1" Then QutAjust = 60
        ' Setting exportboxs to 1 during PDF export forces the letterhead and boxes, whatever the
        ' print settings say.
        If Val(CompSetup0.printLhead0) = 1 Or exportboxs = 1 Then
            PrintLetterhead(e)
        End If
        If Val(CompSetup0.printBox0) = 1 Or exportboxs = 1 Then
            PrintlongformBoxs(e, addtitle)
        ElseIf Val(CompSetup0.TwoAddress0) = 1 Then
            PDrawWidth = 0.8F
            If Val(CompSetup0.blueBox0) = 1 Then PForeColor = Color.RoyalBlue
            PrintLine(e, 20, 256, 465, 256)
            PForeColor = Color.Black
        End If

        PFontName = Trim(CompSetup0.PrintFont0)
        PFontSize = 16
        PFontBold = True
        PFontItalic = False
        PFontUnderline = False
        PForeColor = Color.Black

        ' InvoiceStatus fills addtitle, which the later total and note labels use.
        InvoiceStatus(addtitle)

        ' Centres Rub over a 250-unit span that starts at the header's x position; a text width of
        ' 100 gives an offset of 75.
        Dim X0 As Integer = TextWidth(e, Rub)
        PrintText(e, Rub, Val(HEAD0(1).width0) + ((250 - X0) / 2), CInt(Val(HEAD0(1).height0)) + 5, True)

        ' Q is the vertical limit handed to the body printer; a Q of 0 afterwards means the body
        ' continues on another page.
        Q = 970

        Printinvoicebody(e, addtitle, Q)
        If Q = 0 Then
            pageNum = pageNum + 1
            PrintText(e, "TOTAL ON NEXT PAGE", 470, 1090, True)
        Else
            ' With P equal to 2, the page ends after the body: fonts are reset and pageNum goes to
            ' 0, so no totals or footer are printed.
            If P = 2 Then
                PFontSize = 10
                PFontName = Trim(CompSetup0.PrintFont0)
                PFontBold = False
                PFontItalic = False
                pageNum = 0
                Exit Sub
            End If

            ' MsgBox style 36 is a Yes/No question, and 7 is the No answer. The prompt appears
            ' only when P is above 0 and printToT is not 6, and totals are skipped only when the
            ' user answers No.
            If Not (P > 0 And Not printToT = 6) OrElse MsgBox("Do you wish to Show " & addtitle & " TOTALS?" & Chr(13) & Chr(13), 36, "Print Delivery") <> 7 Then


                PFontSize = 12
                Dim X As Integer = 1005 'newY
                PrintText(e, "Ex-" & taxL & " Total", 625, X, False)
                PrintText(e, Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.invtaxtot0), "currency"), 768, X, False)
                X += 19
                PrintText(e, taxL & " Total", 625, X, False)
                PrintText(e, Format(Val(IvTopRec0.invtaxtot0), "currency"), 768, X, False)
                X += 19
                PrintText(e, "Total With " & taxL, 625, X, False)
                PrintText(e, Format(Val(IvTopRec0.invTotal0), "currency"), 768, X, False)
                X += 19
                ' Paid invoices (status P) show the full total as paid with 0 outstanding;
                ' part-paid invoices show the balance, invTotal0 minus PartPaid0.
                If Val(IvTopRec0.PartPaid0) <> 0 Or IvTopRec0.Stat0 = "P" Then
                    If IvTopRec0.Stat0 = "P" Then
                        PrintText(e, "Paid Amount", 625, X, False)
                        PrintText(e, Format(Val(IvTopRec0.invTotal0), "currency"), 768, X, False)
                        X += 27
                        PrintText(e, "Outstanding Total ", 625, X, False)
                        PrintText(e, Format(0, "currency"), 768, X, False)
                    Else
                        PrintText(e, "Paid Amount", 625, X, False)
                        PrintText(e, Format(Val(IvTopRec0.PartPaid0), "currency"), 768, X, False)
                        X += 27
                        If InStr("LHNJB", IvTopRec0.Stat0) > 0 Then
                            PrintText(e, "Outstanding Total ", 625, X, False)
                        Else
                            PrintText(e, addtitle & " Total ", 625, X, False)
                        End If
                        PrintText(e, Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency"), 768, X, False)

                    End If
                Else
                    X += 27
                    PrintText(e, addtitle & " Total ", 625, X, False)
                    PrintText(e, Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency"), 768, X, False)
                End If
            End If

            Dim X1 As Integer = 1005
            PFontSize = 10
            ' P equal to 1 replaces the rest of the footer with a goods-received signature block
            ' and ends the page.
            If P = 1 Then
                PFontBold = True
                PrintText(e, "GOODS RECEIVED", 25, X1 + 55, True)
                PrintText(e, "Date", 25, X1 + 80, True)
                PrintText(e, "Signature    ", 180, X1 + 80, True)
                PFontBold = False
                pageNum = 0
                Exit Sub
            End If
            If CompSetup0.PrintSpare0 = "1" And Trim(IvTopRec0.spare10) <> "" Then
                Dim s As Single = 140
                Dim X17 As Single = TextWidth(e, Trim(AllSetup0.InvSpareName0))
                ' Centres the text in a 140-unit column at x=15; a text width of 60 gives X18 =
                ' 40, so it prints at 55.
                Dim X18 As Integer = (s - X17) / 2
                PrintText(e, Trim(AllSetup0.InvSpareName0), 15 + X18, X1, True)
                s = 140
                X17 = TextWidth(e, Trim(IvTopRec0.spare10) & RTrim(IvTopRec0.spare20))
                X18 = (s - X17) / 2
                PrintText(e, Trim(IvTopRec0.spare10) & RTrim(IvTopRec0.spare20), 15 + X18, X1 + 16, True)
            End If

            If custrec0.pointYN0 = "1" Then
                PFontSize = 10
                PFontBold = True
                ' Paid invoices show only the customer's balance; unpaid ones also show the points
                ' this invoice adds once paid.
                If IvTopRec0.Stat0 = "P" Then
                    PrintText(e, "Your Available Loyalty Points = " & Trim(custrec0.pointBAL0), 85, X1 - 21, True)
                Else
                    PrintText(e, "Loyalty  Points Available = " & Trim(custrec0.pointBAL0) & " + " & Trim(IvTopRec0.pointBAL0) & " This " & addtitle & " When Paid", 24, X1 - 21, True)
                End If
                PFontBold = False
            End If

            ' Same centring as the spare field, but in the column that starts at x=170.
            If CompSetup0.PrintCode0 = "1" And Trim(IvTopRec0.code0) <> "" Then
                Dim s As Single = 140
                Dim X17 As Single = TextWidth(e, Trim(AllSetup0.InvCodeName0))
                Dim X18 As Integer = (s - X17) / 2
                PrintText(e, Trim(AllSetup0.InvCodeName0), 170 + X18, X1, True)
                s = 140
                X17 = TextWidth(e, Trim(IvTopRec0.code0))
                X18 = (s - X17) / 2
                PrintText(e, Trim(IvTopRec0.code0), 170 + X18, X1 + 16, True)
            End If
            If InStr("NHLJ", IvTopRec0.Stat0) > 0 Then

                PrintText(e, "PAYMENT TERMS", 320, X1, True)
                PFontBold = True
                ' Terms above 6 print as a day count; shorter terms print DUE NOW, except for
                ' status J.
                If Val(IvTopRec0.term0) > 6 Then
                    PrintText(e, Trim(IvTopRec0.term0) & " DAYS", 350, X1 + 16, True)
                Else
                    If InStr("J", IvTopRec0.Stat0) = 0 Then PrintText(e, "DUE NOW", 345, X1 + 16, True)
                End If
                PFontBold = False

            End If
            X1 = 1041
            PFontSize = 10
            ' The two setup notes print at fixed heights of 1041 and 1066.
            TextLongprint(e, CompSetup0.invnote10, 425, 18, X1, 2, 12, 0)
            X1 = 1066
            PFontSize = 10
            TextLongprint(e, CompSetup0.invnote20, 425, 18, X1, 2, 12, 0)


            PFontBold = True
            X1 = 1092
            PFontSize = 10

            If InStr("NHLJ", IvTopRec0.Stat0) > 0 Then
                ' Builds a day number from 360-day years and 30-day months plus the term days. For
                ' example, year 24, month 3, term 20 and day 10 give 8640+90+20+10 = 8760. When
                ' md0 is "M", a flat 30 or 31 (chosen by dateday0) replaces the invoice day.
                Dim d1 As Double = Val(IvTopRec0.IYear0) * 360 + Val(IvTopRec0.IMonth0) * 30 + Val(IvTopRec0.term0)
                If IvTopRec0.md0 = "M" Then 'added 1.9.1
                    If CInt(Val(dateday0)) > 30 Then
                        d1 = d1 + 31
                    Else
                        d1 = d1 + 30
                    End If
                Else
                    d1 = d1 + Val(IvTopRec0.IDay0)
                End If

                ' A status note is printed only when more than 0.04 remains unpaid.
                If Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0) > 0.04 Then
                    ' Past the computed due day, the overdue note replaces the not-paid note for
                    ' status N; in red when blueBox0 is 1.
                    If todaynumber > d1 Then
                        If Val(CompSetup0.blueBox0) = 1 Then PForeColor = Color.Red
                        If IvTopRec0.Stat0 = "N" Then
                            PrintText(e, CompSetup0.overDueNote0, 18, X1, True)
                            PForeColor = Color.Black
                        End If
                        If IvTopRec0.Stat0 = "L" Then
                            PrintText(e, CompSetup0.LaybuyNote0, 18, X1, True)
                        End If
                        If IvTopRec0.Stat0 = "H" Then
                            PrintText(e, CompSetup0.HireNote0, 18, X1, True)
                        End If
                    Else
                        If IvTopRec0.Stat0 = "L" Then
                            PrintText(e, CompSetup0.LaybuyNote0, 18, X1, True)
                        End If
                        If IvTopRec0.Stat0 = "N" Then
                            PrintText(e, CompSetup0.notPaidNote0, 18, X1, True)
                        End If
                        If IvTopRec0.Stat0 = "H" Then
                            PrintText(e, CompSetup0.HireNote0, 18, X1, True)
                        End If
                    End If
                End If
            End If
            ' Paid, quote, estimate and B statuses each get their own fixed footer note at the
            ' same height.
            If IvTopRec0.Stat0 = "P" Then PrintText(e, CompSetup0.paidNote0, 18, X1, True)
            If IvTopRec0.Stat0 = "Q" Then PrintText(e, CompSetup0.QuoteNote0, 18, X1, True)

            If IvTopRec0.Stat0 = "E" Then PrintText(e, CompSetup0.EstNote0, 18, X1, True)
            If IvTopRec0.Stat0 = "B" Then PrintText(e, "Please Wait For Invoice Before Payment", 18, X1, True)
            PFontBold = False
            pageNum = 0
        End If
    End Sub

    Public Sub exportToEmail()
        Dim URLpath As String
        Dim xfile As String
        ' Saves the current directory so it can be restored with ChDir before rendering.
        URLpath = CurDir() & "\"

        xfile = ""
        ' The status title returned in xfile becomes the file-name prefix, followed by the invoice
        ' prefix and record number.
        InvoiceStatus(xfile)

        Me.Cursor = Cursors.WaitCursor
        Dim documentGraphics As New RareFind.DigitalDocumentCreation.Graphics()
        Dim e As PrintGraphicsWrapper = New PrintGraphicsWrapper(documentGraphics)
        documentGraphics.LicenseKey = "YOUR-LICENSE-KEY"
        documentGraphics.SelectedFormat() = DocumentFormats.PDF

        ' Set various properties to specify how PDF is created.
        documentGraphics.SilentMode = False
        documentGraphics.ShowPropertiesDialog() = False
        Dim Savefile2 As System.IO.FileInfo
        ' For every doctype but 6, any existing PDF with the same name is deleted first. If the
        ' delete throws, a warning is shown and the export still writes to that name.
        If doctype <> 6 Then
            Savefile2 = New System.IO.FileInfo(NetPath & "documents\computer" & computer & "\" & xfile & "-" & IvTopRec0.IPre0 & Val(IvTopRec0.recordnum0).ToString() & ".PDF")
            If Savefile2.Exists Then
            Else
                GoTo 1
            End If
            Savefile2 = Nothing

            Try

                Kill(NetPath & "documents\computer" & computer & "\" & xfile & "-" & IvTopRec0.IPre0 & Val(IvTopRec0.recordnum0).ToString() & ".PDF")
                GoTo 1

            Catch ex As Exception
                MsgBox("The PDF file for this Invoice already exists" & Chr(13) & "If Invoice has not changed, ignore the next error box and email anyway" & Chr(13) & "If you have changed the Invoice content do not send in email." & Chr(13) & "Close the Invoice program then reopen to refresh the file", MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxSetForeground, " WARNING ")
                GoTo 1
            End Try

1:
        End If
        ' The doctype 6 back page always goes to a fixed Conditions.PDF in the computer's folder.
        If doctype = 6 Then
            documentGraphics.PDFProperties.Save.FileName = NetPath & "documents\computer" & computer & "\Conditions.PDF"
        Else
            documentGraphics.PDFProperties.Save.FileName = NetPath & "documents\computer" & computer & "\" & xfile & "-" & IvTopRec0.IPre0 & Val(IvTopRec0.recordnum0).ToString() & ".PDF"
        End If
        documentGraphics.PDFProperties.Save.ViewCreatedFile = utilform.ShowCk.Checked
        documentGraphics.PDFProperties.Save.OpenFolder = utilform.folderCk.Checked
        ' The open-folder choice applies to this export only, so the checkbox is cleared after
        ' being read.
        utilform.folderCk.Checked = False
        documentGraphics.PDFProperties.Save.CreateNewFolder = False
        ' Running totals and the line counter are cleared before the first page. Setting pageNum
        ' to 1 lets the loop run at least once.
        J = 0
        pageNum = 1
        temptot = 0
        tot = 0
        subtot = 0
        Gtot = 0
        ' Alignment settings are scaled by 3.935; a LEFTaline0 of 2 gives an offset of 7.87.
        alinex = Val(CompSetup0.LEFTaline0) * 3.935
        aliney = Val(CompSetup0.TOPaline0) * 3.935
        documentGraphics.BeginDoc()
        documentGraphics.BeginPage()
        ChDir(URLpath)
        exportboxs = 1
        ' Each pass renders one page. A renderer sets pageNum to 0 on the final page, which ends
        ' the loop.
        Do While pageNum <> 0


            If doctype = 0 Then PrintSTDformData(e)
            If doctype = 1 Then PrintcutformData(e)
            If doctype = 2 Then PrintsmallformData(e)
            If doctype = 3 Then PrintlongformData(e)
            If doctype = 6 Then Printbackpage(e)

            ' A positive pageNum after rendering means more content follows, so the current page
            ' is closed and a new one opened.
            If pageNum > 0 Then
                documentGraphics.EndPage()
                documentGraphics.BeginPage()
            End If
        Loop
        Me.Focus()
        ' exportboxs goes back to 0 so normal printing follows the print settings again.
        exportboxs = 0
        ' Closes the page opened before the last render, then finishes the document, which is
        ' saved to the chosen file name.
        documentGraphics.EndPage()
        documentGraphics.EndDoc()
        Me.Cursor = Cursors.Default

    End Sub


End Class
