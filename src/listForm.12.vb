' Prints the long-form invoice page and exports invoices or the conditions page to PDF.
' PrintlongformData draws one page: letterhead and boxes, a centred title, the body from
' Printinvoicebody, then totals and footer notes picked by the invoice status letter. It reports
' through the shared pageNum whether another page is needed. exportToEmail configures a PDF
' graphics object and wraps it so the print routines can draw on it. It resets the shared totals
' and page state, then calls the routine chosen by doctype until pageNum returns to zero, starting
' a fresh PDF page after each pass that leaves pageNum above zero.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports System.math

Partial Public Class listForm
	Inherits System.Windows.Forms.Form

    Sub PrintlongformData(ByVal e As Object)
        Dim stT As String
        Dim rs As String = " "
        Dim H As Integer
        Dim L As Single
        Dim d As Double
        Dim YPos As Integer
        ' QutAjust is reset on every call, so a value from an earlier page or setup does not carry
        ' over.
        QutAjust = 0
        If CompSetup0.QtyAdjust0 = "1" Then QutAjust = 60

        ' During PDF export exportboxs is 1, which forces the letterhead and boxes whatever the
        ' setup flags say.
        If Val(CompSetup0.printLhead0) = 1 Or exportboxs = 1 Then PrintLetterhead(e)
        ' Boxes take precedence; without them, TwoAddress only draws one rule at y 256, in royal
        ' blue when blueBox is set.
        If Val(CompSetup0.printBox0) = 1 Or exportboxs = 1 Then
            PrintlongformBoxs(e, rs)
        ElseIf Val(CompSetup0.TwoAddress0) = 1 Then
            'longforms
            PDrawWidth = 0.8
            If Val(CompSetup0.blueBox0) = 1 Then PForeColor = System.Drawing.Color.RoyalBlue
            PrintLine(e, 20, 256, 465, 256)
            PForeColor = System.Drawing.Color.Black
        End If

        PFontName = Trim(CompSetup0.PrintFont0)
        PFontSize = 16
        PFontBold = True
        PFontItalic = False
        PFontUnderline = False
        PForeColor = System.Drawing.Color.Black

        ' rs is passed to InvoiceStatus and is then used in the totals prompt and the total
        ' labels, while the title printed below is Rub.
        Call InvoiceStatus(rs)

        ' The title is centred in a 250-wide band starting at HEAD0(1).width0, e.g. width0 100 and
        ' text width 90 give x = 100 + 80 = 180.
        H = TextWidth(e, Rub)
        PrintText(e, Rub, Val(HEAD0(1).width0) + ((250 - H) / 2), CInt(Val(HEAD0(1).height0)) + 5, True)

        ' Q goes in as 970; a zero in Q afterwards is treated as the body not fitting, so pageNum
        ' is advanced and the page ends with a carry-over note instead of totals, which makes the
        ' export loop print another page.
        Q = 970
        Call Printinvoicebody(e, rs, Q)
        If Q = 0 Then
            pageNum += 1
            stT = "TOTAL ON NEXT PAGE"
            PrintText(e, stT, 470, 1090, True)
            Exit Sub
        End If

        'do totals and footer
        If P = 2 Then
            ' P = 2 resets the font and sets pageNum to 0, so the export loop stops with no totals
            ' or footer.
            PFontSize = 10
            PFontName = Trim(CompSetup0.PrintFont0)
            PFontBold = False
            PFontItalic = False
            pageNum = 0
            Exit Sub 'if advice quit after body printed
        End If

        ' Answering No jumps to noTot, which skips the money lines but still prints the footer.
        If (P > 0 And printToT <> 6) Then
            If MsgBox("Do you wish to Show " & rs & " TOTALS?" & Chr(13) & Chr(13) & "", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Print Delivery") = MsgBoxResult.No Then GoTo noTot
        End If

        PFontSize = 12


        YPos = 1005
        stT = "Ex-" & taxL & " Total"
        PrintText(e, stT, 625, YPos)
        stT = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.invtaxtot0), "currency")
        PrintText(e, stT, 768, YPos)
        YPos = YPos + 19
        stT = taxL & " Total"
        PrintText(e, stT, 625, YPos)
        stT = Format(Val(IvTopRec0.invtaxtot0), "currency")
        PrintText(e, stT, 768, YPos)
        YPos = YPos + 19
        stT = "Total With " & taxL
        PrintText(e, stT, 625, YPos)
        stT = Format(Val(IvTopRec0.invTotal0), "currency")
        PrintText(e, stT, 768, YPos)

        YPos = YPos + 19
        ' Status P shows the full total as paid and zero outstanding; any other part payment shows
        ' the amount paid and the remainder, e.g. total 200 and part paid 50 print 150.
        If Val(IvTopRec0.PartPaid0) <> 0 Or IvTopRec0.Stat0 = "P" Then
            If IvTopRec0.Stat0 = "P" Then
                stT = "Paid Amount"
                PrintText(e, stT, 625, YPos)
                stT = Format(Val(IvTopRec0.invTotal0), "currency")
                PrintText(e, stT, 768, YPos)
                YPos = YPos + 27
                stT = "Outstanding Total "
                PrintText(e, stT, 625, YPos)
                stT = Format(0, "currency")
                PrintText(e, stT, 768, YPos)

            Else
                stT = "Paid Amount"
                PrintText(e, stT, 625, YPos)
                stT = Format(Val(IvTopRec0.PartPaid0), "currency")
                PrintText(e, stT, 768, YPos)
                YPos = YPos + 27
                ' InStr also returns 1 for an empty Stat0, so an empty status takes the
                ' Outstanding label.
                If InStr("LHNJB", IvTopRec0.Stat0) > 0 Then 'HIRE,UNPAID OR LAYBUY
                    stT = "Outstanding Total "
                    PrintText(e, stT, 625, YPos)
                Else
                    stT = rs & " Total "
                    PrintText(e, stT, 625, YPos)

                End If
                stT = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency")
                PrintText(e, stT, 768, YPos)
            End If

        Else
            ' With nothing paid, the same 27-unit gap keeps the balance line at the height it has
            ' in the paid layouts.
            YPos = YPos + 27
            stT = rs & " Total "
            PrintText(e, stT, 625, YPos)
            stT = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency")
            PrintText(e, stT, 768, YPos)

        End If

noTot:
        '************************************************************
        'header footer
        YPos = 1005
        PFontSize = 10
        ' P = 1 prints only the goods-received date and signature block and ends the page,
        ' skipping the spare, points, code, terms and status notes.
        If P = 1 Then
            'longform
            PFontBold = True
            stT = "GOODS RECEIVED"
            PrintText(e, stT, 25, YPos + 55, True)
            stT = "Date"
            PrintText(e, stT, 25, YPos + 80, True)

            stT = "Signature    "
            PrintText(e, stT, 180, YPos + 80, True)
            PFontBold = False
            pageNum = 0
            Exit Sub
        End If

        ' Label and value are centred in a 140-wide column starting at x 15, e.g. text width 60
        ' gives H 40 and x 55; H is an Integer, so the half-width is rounded.
        If CompSetup0.PrintSpare0 = "1" And Trim(IvTopRec0.spare10) <> "" Then
            L = 140
            stT = Trim(AllSetup0.InvSpareName0)
            H = (L - TextWidth(e, stT)) / 2
            stT = Trim(AllSetup0.InvSpareName0)
            PrintText(e, stT, 15 + H, YPos, True)
            L = 140
            stT = Trim(IvTopRec0.spare10) & RTrim(IvTopRec0.spare20)
            H = (L - TextWidth(e, stT)) / 2
            stT = Trim(IvTopRec0.spare10) & RTrim(IvTopRec0.spare20)
            PrintText(e, stT, 15 + H, YPos + 16, True)
        End If

        ' Paid invoices show the current balance only; otherwise the points this document will add
        ' once paid are shown beside it.
        If custrec0.pointYN0 = "1" Then
            PFontSize = 10
            PFontBold = True
            If IvTopRec0.Stat0 = "P" Then
                stT = "Your Available Loyalty Points = " & Trim(custrec0.pointBAL0)
                PrintText(e, stT, 85, YPos - 21, True)
            Else
                stT = "Loyalty " & " Points Available = " & Trim(custrec0.pointBAL0) & " + " & Trim(IvTopRec0.pointBAL0) & " This " & rs & " When Paid"
                PrintText(e, stT, 24, YPos - 21, True)
            End If
            PFontBold = False
        End If

        If CompSetup0.PrintCode0 = "1" And Trim(IvTopRec0.code0) <> "" Then
            L = 140
            stT = Trim(AllSetup0.InvCodeName0)
            H = (L - TextWidth(e, stT)) / 2
            stT = Trim(AllSetup0.InvCodeName0)
            PrintText(e, stT, 170 + H, YPos, True)
            L = 140
            stT = Trim(IvTopRec0.code0)
            H = (L - TextWidth(e, stT)) / 2
            stT = Trim(IvTopRec0.code0)
            PrintText(e, stT, 170 + H, YPos + 16, True)
        End If

        ' Terms over 6 print as a day count, shorter terms print DUE NOW except for status J; an
        ' empty Stat0 also matches this InStr test.
        If InStr("NHLJ", IvTopRec0.Stat0) > 0 Then 'HIRE,UNPAID OR LAYBUY
            stT = "PAYMENT TERMS"
            PrintText(e, stT, 320, YPos, True)
            PFontBold = True
            If Val(IvTopRec0.term0) > 6 Then
                stT = Trim(IvTopRec0.term0) & " DAYS"
                PrintText(e, stT, 350, YPos + 16, True)
            ElseIf InStr("J", IvTopRec0.Stat0) = 0 Then
                stT = "DUE NOW"
                PrintText(e, stT, 345, YPos + 16, True)
            End If
            PFontBold = False
        End If

        YPos = 1041
        PFontSize = 10
        ' The two setup notes print at fixed heights 1041 and 1066, each passed to TextLongprint
        ' at width 425.
        Call TextLongprint(e, CompSetup0.invnote10, 425, 18, YPos, 2, 12, 0)
        YPos = 1066

        PFontSize = 10
        Call TextLongprint(e, CompSetup0.invnote20, 425, 18, YPos, 2, 12, 0)


        PFontBold = True
        YPos = 1092

        PFontSize = 10
        If InStr("NHLJ", IvTopRec0.Stat0) > 0 Then 'HIRE,UNPAID OR LAYBUY

            'overdue??
            d = (Val(IvTopRec0.IYear0) * 360) + (Val(IvTopRec0.IMonth0) * 30) + Val(IvTopRec0.term0)
            ' The due point is counted as 360 per year plus 30 per month plus the term, e.g.
            ' IYear0 2, IMonth0 3, term 20 and IDay0 5 give 720 + 90 + 20 + 5 = 835; when md0 is
            ' "M", 30 or 31 is added instead of the day, depending on dateday0.
            If IvTopRec0.md0 = "M" Then
                If CInt(Val(dateday0)) > 30 Then d = d + 31 Else d = d + 30
            Else
                d = d + Val(IvTopRec0.IDay0)
            End If

            ' A balance of 0.04 or less counts as settled, so rounding leftovers do not trigger
            ' unpaid or overdue notes.
            If Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0) > 0.04 Then
                If todaynumber > d Then
                    ' When past due, the overdue note, or the laybuy or hire note, prints in red
                    ' if blueBox is set.
                    If Val(CompSetup0.blueBox0) = 1 Then PForeColor = System.Drawing.Color.Red
                    If IvTopRec0.Stat0 = "N" Then
                        PrintText(e, CompSetup0.overDueNote0, 18, YPos, True)
                        PForeColor = System.Drawing.Color.Black
                    End If
                    If IvTopRec0.Stat0 = "L" Then PrintText(e, CompSetup0.LaybuyNote0, 18, YPos, True)
                    If IvTopRec0.Stat0 = "H" Then PrintText(e, CompSetup0.HireNote0, 18, YPos, True)
                Else
                    If IvTopRec0.Stat0 = "L" Then PrintText(e, CompSetup0.LaybuyNote0, 18, YPos, True)
                    If IvTopRec0.Stat0 = "N" Then PrintText(e, CompSetup0.notPaidNote0, 18, YPos, True)
                    If IvTopRec0.Stat0 = "H" Then PrintText(e, CompSetup0.HireNote0, 18, YPos, True)
                End If
            End If
        End If
        ' Notes for statuses P, Q, E and B do not depend on the balance.
        If IvTopRec0.Stat0 = "P" Then PrintText(e, CompSetup0.paidNote0, 18, YPos, True)
        If IvTopRec0.Stat0 = "Q" Then PrintText(e, CompSetup0.QuoteNote0, 18, YPos, True)
        If IvTopRec0.Stat0 = "E" Then PrintText(e, CompSetup0.EstNote0, 18, YPos, True)
        If IvTopRec0.Stat0 = "B" Then
            stT = "Please Wait For Invoice Before Payment"
            PrintText(e, stT, 18, YPos, True)
        End If

        PFontBold = False
        ' pageNum 0 tells the export loop the document is complete.
        pageNum = 0

    End Sub

    Sub exportToEmail()
        Dim TempPath As String
        Dim saveName As String

        ' The current directory is saved here and restored with ChDir once the first page has
        ' begun.
        TempPath = CurDir() & "\"
        saveName = ""
        ' InvoiceStatus gives saveName, which prefixes the PDF file name ahead of IPre0 and the
        ' record number.
        Call InvoiceStatus(saveName)
        Me.Cursor = Cursors.WaitCursor
        Dim OptimalPDF As New RareFind.DigitalDocumentCreation.Graphics
        ' The wrapper is what the print routines receive as e, so their drawing lands in the PDF.
        Dim wrappedpdfob As New Printing.PrintGraphicsWrapper(OptimalPDF)
        With OptimalPDF
            .LicenseKey = "YOUR-LICENSE-KEY"
            .SelectedFormat = 0
            .SilentMode = False
            .ShowPropertiesDialog = False
            If doctype <> 6 Then
                ' An existing PDF with the same name is deleted first; if that fails the user is
                ' warned and the export carries on.
                Dim checkfile As New IO.FileInfo(NetPath & "documents\computer" & computer & "\" & saveName & "-" & IvTopRec0.IPre0 & Val(IvTopRec0.recordnum0).ToString & ".PDF")
                If checkfile.Exists Then
                    Try
                        Kill(NetPath & "documents\computer" & computer & "\" & saveName & "-" & IvTopRec0.IPre0 & Val(IvTopRec0.recordnum0).ToString & ".PDF")
                    Catch ex As Exception
                        MsgBox("The PDF file for this Invoice already exists" & Chr(13) &
                        "If Invoice has not changed, ignore the next error box and email anyway" & Chr(13) &
                        "If you have changed the Invoice content do not send in email." & Chr(13) &
                        "Close the Invoice program then reopen to refresh the file", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, " WARNING ")

                    End Try
                End If

            End If

            ' doctype 6 always writes the fixed file Conditions.PDF in the computer's folder.
            If doctype = 6 Then
                .PDFProperties.Save.FileName = NetPath & "documents\computer" & computer & "\" & "Conditions" & ".PDF"
            Else
                .PDFProperties.Save.FileName = NetPath & "documents\computer" & computer & "\" & saveName & "-" & IvTopRec0.IPre0 & Val(IvTopRec0.recordnum0).ToString & ".PDF"
            End If
            .PDFProperties.Save.ViewCreatedFile = utilform.ShowCk.Checked
            .PDFProperties.Save.OpenFolder = utilform.folderCk.Checked
            ' The folder option is cleared after it is read, so later exports do not open the
            ' folder unless it is ticked again.
            utilform.folderCk.Checked = False
            .PDFProperties.Save.CreateNewFolder = False
            ' pageNum starts at 1 so the loop runs at least once, and the shared running totals
            ' start from zero.
            J = 0 : pageNum = 1
            temptot = 0
            tot = 0 : subtot = 0 : Gtot = 0
            ' Setup offsets are multiplied by 3.935, e.g. LEFTaline0 of 2 gives alinex 7.87.
            alinex = Val(CompSetup0.LEFTaline0) * 3.935
            aliney = Val(CompSetup0.TOPaline0) * 3.935
            .BeginDoc()
            .BeginPage()
            ChDir(TempPath)

            ' exportboxs stays 1 for the whole loop and is set back to 0 afterwards.
            exportboxs = 1

            ' Each pass prints one page; the chosen routine sets pageNum to zero when the document
            ' is finished.
            Do While pageNum <> 0
                If doctype = 0 Then PrintSTDformData(wrappedpdfob)
                If doctype = 1 Then PrintcutformData(wrappedpdfob)
                If doctype = 2 Then PrintsmallformData(wrappedpdfob)
                If doctype = 3 Then PrintlongformData(wrappedpdfob)
                If doctype = 6 Then Printbackpage(wrappedpdfob)

                ' A new page opens only when more is coming, and the EndPage after the loop closes
                ' the last page.
                If pageNum > 0 Then .EndPage() : .BeginPage()

            Loop
            Me.Focus()
            exportboxs = 0
            .EndPage()
            .EndDoc()

            Me.Cursor = Cursors.Default
        End With
    End Sub


End Class
