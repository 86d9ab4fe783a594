' Draws the pages of the invoice listing and invoice printouts. It covers one row per invoice in
' the totals list with optional per-account subtotals, a summary page of grand totals, a back page
' with payment options and conditions, and the letterhead, and it picks the heading for an
' invoice. The drawing routines mostly work through shared pen settings (PFontName, PFontSize,
' PFontBold, PForeColor, PDrawWidth and the like) that are set before each PrintText,
' PrintRectangle or PrintLine call, so settings left by one routine carry into the next. Layout
' text and fonts come from the HEAD0 records, while money figures come from invtotaray0 rows or
' from labels on invform. The vertical position is passed by reference or kept in a local counter,
' and the page routines set pageNum back to 0 when done.
Imports System.Data.OleDb
Imports RareFind.DigitalDocumentCreation
Imports System.Drawing.Image

Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prints one invoice row of the totals list at height T and moves T down for the next row; the
    ''' caller's T changes because it is passed ByRef. For doctype 9 the rows are grouped by
    ''' account: subtotals build up in the act* fields across calls and are printed as a bold line
    ''' when a row with a new account arrives, so rows must come in account order for each account
    ''' to be summed in one group.
    ''' </summary>
    Private Sub PrinttotListLine(ByVal e As Object, ByRef T As Integer, ByVal AC As Integer)
        Dim Rub As String
        If doctype = 9 Then
            ' A subtotal line is drawn only when this row's account differs from lastact, the
            ' account of the previously printed row, and J is above 1; the figures printed belong
            ' to lastact.
            If Val(invtotaray0(AC).actnum0) <> lastact And J > 1 Then
                T += 2
                ' Subtotal figures use the same x positions as the row columns below, so they line
                ' up under them.
                PFontBold = True
                TextLongprint(e, "Account No. = " + lastact.ToString(), 210, 73, T, 1, 0, 0)
                Rub = Format(acttax, "c")
                PrintText(e, Rub, 360, T, False)
                Rub = Format(actnotpay, "c") & " "
                PrintText(e, Rub, 440, T, False)
                Rub = Format(actpaid, "c") & " "
                PrintText(e, Rub, 520, T, False)
                Rub = Format(actlabour, "c")
                PrintText(e, Rub, 600, T, False)
                Rub = Format(actprof, "c")
                PrintText(e, Rub, 680, T, False)
                Rub = Format(acttot, "c")
                PrintText(e, Rub, 760, T, False)
                PFontBold = False
                T += 14
                PDrawWidth = 0.25
                PrintLine(e, 0, T, 765, T)
                T += 4
                ' Reset after printing so the next group starts from zero; the current row is
                ' added just below, making it the first member of the new group.
                acttax = 0 : actlabour = 0
                actnotpay = 0 : actpaid = 0
                acttot = 0 : actprof = 0
            End If
            acttax += Val(invtotaray0(AC).invtaxtot0)
            actlabour += Val(invtotaray0(AC).LabourTot0)
            ' Paid invoices count their whole total as paid; others split it, e.g. total 100 with
            ' 30 part-paid adds 70 to not-paid and 30 to paid, so for each row not-paid plus paid
            ' equals the amount added to acttot.
            If invtotaray0(AC).Stat0 = "P" Then
                actpaid += Val(invtotaray0(AC).invTotal0)
            Else
                actnotpay = actnotpay + Val(invtotaray0(AC).invTotal0) - Val(invtotaray0(AC).PartPaid0)
                actpaid += Val(invtotaray0(AC).PartPaid0)
            End If
            actprof += Val(invtotaray0(AC).ProfitXTaxTot0)
            acttot += Val(invtotaray0(AC).invTotal0)
        End If
        ' The document number is the prefix text joined to the numeric record number; Val drops
        ' leading zeros, so "00123" prints as 123.
        Rub = invtotaray0(AC).IPre0 & Val(invtotaray0(AC).recordnum0).ToString()
        PrintText(e, Rub, 50, T, False)
        PrintText(e, invtotaray0(AC).Stat0, 55, T, True)
        TextLongprint(e, Trim(invtotaray0(AC).name0), 210, 73, T, 1, 0, 0)
        Rub = Format(Val(invtotaray0(AC).invtaxtot0), "c")
        PrintText(e, Rub, 360, T, False)
        ' The row columns repeat the subtotal arithmetic: a paid invoice shows its total under
        ' paid (x 520) and zero under not-paid (x 440); otherwise not-paid shows total minus
        ' part-paid.
        If invtotaray0(AC).Stat0 = "P" Then
            Rub = Format(Val(invtotaray0(AC).invTotal0), "c") & " "
            PrintText(e, Rub, 520, T, False)
            Rub = Format(0, "c") & " "
            PrintText(e, Rub, 440, T, False)
        Else
            Rub = Format((Val(invtotaray0(AC).invTotal0) - Val(invtotaray0(AC).PartPaid0)), "c") & " "
            PrintText(e, Rub, 440, T, False)
            Rub = Format(Val(invtotaray0(AC).PartPaid0), "c") & " "
            PrintText(e, Rub, 520, T, False)
        End If
        Rub = Format(Val(invtotaray0(AC).LabourTot0), "c")
        PrintText(e, Rub, 600, T, False)
        Rub = Format(Val(invtotaray0(AC).ProfitXTaxTot0), "c")
        PrintText(e, Rub, 680, T, False)
        Rub = Format(Val(invtotaray0(AC).invTotal0), "c")
        PrintText(e, Rub, 760, T, False)
        ' Remembered after printing so the next call can detect an account change.
        lastact = Val(invtotaray0(AC).actnum0)
        ' Rows are 11 units apart; for doctype 8 every row also gets a thin rule, with 4 units
        ' above it and 2 below.
        T += 11
        If doctype = 8 Then
            T += 4
            PDrawWidth = 0.25
            PrintLine(e, 0, T, 765, T)
            T += 2
        End If
    End Sub
    ''' <summary>
    ''' Prints the summary page for the invoice range chosen on invform. Each figure is copied as
    ''' text from an invform label rather than worked out here, so the page shows whatever those
    ''' labels hold when printing runs. Each item is a caption at x 250 inside a 200-wide box, with
    ''' its value drawn at x 445.
    ''' </summary>
    Public Sub PrintTotalspage(ByVal e As Object)
        On Error GoTo FinishedPageError
CreatePage: PForeColor = Color.Black
        PrintTopBox(e, toptext, 0)
        PFontBold = True
        PFontItalic = True
        ' Local vertical cursor; it starts at 70 and the range heading sits 32 units above it.
        ' Gaps of 60 or 45 instead of 35 split the items into visual groups.
        Dim J As Integer = 70
        PFontName = "times new roman"
        PFontUnderline = False
        PFontItalic = False
        PFontSize = 12
        ' Both ends of the range use the same prefix box text, followed by the trimmed numbers.
        Rub = "From Invoice No. " & invform.PreToTotBox.Text &
                    Trim(invform.FromNumBox.Text) & " To No. " &
                    invform.PreToTotBox.Text & Trim(invform.toNumBox.Text)
        PrintText(e, Rub, 260, J - 32, True)
        PFontSize = 12
        J += 30
        PFontBold = True
        Rub = "Total Loyalty Points ="
        PrintText(e, Rub, 250, J)
        PFontBold = False
        PDrawWidth = 0.5
        PrintRectangle(e, 250, J - 3, 200, 23, 0, 3)
        Rub = invform.pointsLabel.Text
        PrintText(e, Rub, 445, J)
        PFontSize = 10
        Rub = "Points on fully paid invoices only."
        PrintText(e, Rub, 460, J + 2, True)
        PFontSize = 12
        J += 60
        Rub = "Total Cost ="
        PrintText(e, Rub, 250, J)
        PDrawWidth = 0.5
        PrintRectangle(e, 250, J - 3, 200, 23, 0, 3)
        Rub = invform.TotCostLabel.Text
        PrintText(e, Rub, 445, J)
        J += 35
        Rub = "Total Markup ExTax ="
        PrintText(e, Rub, 250, J)
        PDrawWidth = 0.5
        PrintRectangle(e, 250, J - 3, 200, 23, 0, 3)
        Rub = invform.TotMarkExLabel.Text
        PrintText(e, Rub, 445, J)
        J += 35
        Rub = "Sell Parts + Tax ="
        PrintText(e, Rub, 250, J)
        PDrawWidth = 0.5
        PrintRectangle(e, 250, J - 3, 200, 23, 0, 3)
        Rub = invform.partsellLabel.Text
        PrintText(e, Rub, 445, J)
        J += 35
        Rub = "Sell Labour + Tax ="
        PrintText(e, Rub, 250, J)
        PDrawWidth = 0.5
        PrintRectangle(e, 250, J - 3, 200, 23, 0, 3)
        Rub = invform.labsellLabel.Text
        PrintText(e, Rub, 445, J)
        J += 60
        Rub = "ExTax Total ="
        PrintText(e, Rub, 250, J)
        PDrawWidth = 0.5
        PrintRectangle(e, 250, J - 3, 200, 23, 0, 3)
        Rub = invform.ExTaxTotLabel.Text
        PrintText(e, Rub, 445, J)
        J += 35
        Rub = "Tax Total ="
        PrintText(e, Rub, 250, J)
        PDrawWidth = 0.5
        PrintRectangle(e, 250, J - 3, 200, 23, 0, 3)
        Rub = invform.TaxTotLabel.Text
        PrintText(e, Rub, 445, J)
        J += 45
        PFontBold = True
        Rub = "FULL TOTAL ="
        PrintText(e, Rub, 250, J)
        PFontBold = False
        PDrawWidth = 0.5
        PrintRectangle(e, 250, J - 3, 200, 23, 0, 3)
        Rub = invform.InvTotLabel.Text
        PrintText(e, Rub, 445, J)
        J += 45
        PFontBold = True
        Rub = "AMOUNT PAID ="
        PrintText(e, Rub, 250, J)
        PFontBold = False
        PDrawWidth = 0.5
        PrintRectangle(e, 250, J - 3, 200, 23, 0, 3)
        Rub = invform.PartPaidLabel.Text
        PrintText(e, Rub, 445, J)
        J += 45
        PFontBold = True
        Rub = "NOT PAID TOTAL ="
        PrintText(e, Rub, 250, J)
        PFontBold = False
        PDrawWidth = 0.5
        PrintRectangle(e, 250, J - 3, 200, 23, 0, 3)
        Rub = invform.OStandingLabel.Text
        PrintText(e, Rub, 445, J)
        ' pageNum is reset on both the normal and the error path.
        pageNum = 0
        Exit Sub
' Any drawing error stops the page at that point, shows the error number and text, and still
' resets pageNum.
FinishedPageError:
        MsgBox(" Error in document " & Str(Err.Number) & Err.Description)
        pageNum = 0
    End Sub
    ''' <summary>
    ''' Prints the back page: a centred heading, an optional payment-options block and the
    ''' conditions text. Headings are centred on x 390 by starting at 390 minus half their measured
    ''' width, e.g. a 200-wide title starts at 290. J starts at 50, so the conditions banner sits at
    ''' 50 without payment options and at 310 with them.
    ''' </summary>
    Public Sub Printbackpage(ByVal e As Object)
        Dim J, MaxWidth As Integer
        J = 50
        PFontName = Trim(CompSetup0.PrintFont0)
        PFontUnderline = False
        PForeColor = Color.Black
        PFontItalic = False
        PFontSize = 14
        PFontBold = True
        MaxWidth = TextWidth(e, Trim(HEAD0(1).textdata0))
        PrintText(e, Trim(HEAD0(1).textdata0), 390 - MaxWidth / 2, 20, True)
        ' Up to four payment methods form a two-by-two grid. Each one is shown only when the
        ' boldtype0 flag of record 13 to 16 is "1", and its text comes from the record four lower
        ' (13 uses 9, 14 uses 10, 15 uses 11, 16 uses 12).
        If payoptPrn = 1 Then
            PDrawWidth = 0.5
            PForeColor = Color.Black
            PFillColor = Color.DarkGray
            PrintRectangle(e, 25, J, 720, 40, 0, 5)
            PFontName = Trim(CompSetup0.PrintFont0)
            PFontUnderline = False
            PForeColor = Color.Black
            PFontItalic = False
            PFontSize = 14
            PFontBold = True
            MaxWidth = TextWidth(e, "Payment Options")
            PrintText(e, "Payment Options", 390 - MaxWidth / 2, J + 8, True)
            PFontSize = 8
            PFontBold = False
            J += 80
            If Trim(HEAD0(13).boldtype0) = "1" Then
                PrintImage(e, payImage1, 30, J, 60, 50)
                PrintPaymenttext(e, 9, 30, J)
            End If
            If Trim(HEAD0(15).boldtype0) = "1" Then
                PrintImage(e, payImage3, 420, J, 60, 50)
                PrintPaymenttext(e, 11, 420, J)
            End If
            If Trim(HEAD0(14).boldtype0) = "1" Then
                PrintImage(e, payImage2, 30, J + 80, 60, 50)
                PrintPaymenttext(e, 10, 30, J + 80)
            End If
            If Trim(HEAD0(16).boldtype0) = "1" Then
                PrintImage(e, payImage4, 420, J + 80, 60, 50)
                PrintPaymenttext(e, 12, 420, J + 80)
            End If
            ' The grid's full height is skipped even when some or all methods are off, so the
            ' conditions block keeps its place.
            J += 180
        End If
        PDrawWidth = 0.5
        PForeColor = Color.Black
        PFillColor = Color.DarkGray
        PrintRectangle(e, 25, J, 720, 40, 0, 5)
        PFontName = Trim(CompSetup0.PrintFont0)
        PFontUnderline = False
        PForeColor = Color.Black
        PFontItalic = False
        PFontSize = 14
        PFontBold = True
        MaxWidth = TextWidth(e, Trim(CompSetup0.condition0))
        PrintText(e, Trim(CompSetup0.condition0), 390 - MaxWidth / 2, J + 8, True)
        PFontSize = 8
        PFontBold = False
        J += 65
        ' Rub is passed to loadfiletext with condition.fil and is then printed, wrapped, under the
        ' conditions banner.
        loadfiletext("condition.fil", Rub, 0)
        PFontName = Trim(CompSetup0.PrintFont0)
        TextLongprint(e, Rub, 735, 30, J, 60, 12, 0)
        pageNum = 0
    End Sub
    ''' <summary>
    ''' Prints the logo from record 17 and then text records 1 to 8, each with its own font, size,
    ''' style, colour and position.
    ''' </summary>
    Public Sub PrintLetterhead(ByVal e As Object)
        On Error GoTo logoerr
        ' A width or height below 1 is replaced with 5 and written back into record 17, so the
        ' change stays for later prints.
        If Val(HEAD0(17).width0) < 1 Then HEAD0(17).width0 = "5"
        If Val(HEAD0(17).height0) < 1 Then HEAD0(17).height0 = "5"

        PrintImage(e, LogoImage, Val(Trim(HEAD0(17).LeftPos0)), Val(Trim(HEAD0(17).TopPos0)),
                   Val(Trim(HEAD0(17).width0)), Val(Trim(HEAD0(17).height0)))
        For J As Integer = 1 To 8
            PFontName = Trim(HEAD0(J).fontname0)
            PFontSize = Val(Trim(HEAD0(J).sizenum0))
            ' A blank or zero size falls back to 8 points; the style flags count as set only when
            ' their text parses to 1.
            If PFontSize = 0 Then PFontSize = 8
            PFontBold = Val(Trim(HEAD0(J).boldtype0)) = 1
            PFontItalic = Val(Trim(HEAD0(J).ittype0)) = 1
            PFontUnderline = Val(Trim(HEAD0(J).underline0)) = 1
            PForeColor = Color.FromName(Trim(HEAD0(J).colorname0))
            PrintText(e, Trim(HEAD0(J).textdata0), Val(HEAD0(J).leftpos0),
                      Val(HEAD0(J).toppos0), True)
        Next
        ' Colour goes back to black on both exit paths so later drawing does not keep a record's
        ' colour.
        PForeColor = Color.Black
        Exit Sub
logoerr: MsgBox(" Error in Letter Head " & Str(Err.Number) & Err.Description)
        PForeColor = Color.Black
    End Sub
    ''' <summary>
    ''' Draws an image shifted by the alinex and aliney offsets. PrintArgs is late-bound, so any
    ''' object with a Graphics member is accepted, and On Error Resume Next means a missing image or
    ''' a failed draw just leaves the area blank.
    ''' </summary>
    Public Sub PrintImage(ByRef PrintArgs As Object, ByRef Image As System.Drawing.Image, ByVal LeftPos As Integer,
                          ByVal TopPos As Integer, ByVal Width As Integer, ByVal Height As Integer)
        ' does nothing if imag not sensible
        On Error Resume Next
        PrintArgs.Graphics.DrawImage( _
          Image, LeftPos + alinex, TopPos + aliney, Width, Height)
    End Sub
    '-----------------------------------------------------------------------------------
    Function SplitPayText(ByVal rcnum As Integer) As String()
        ' Splits a record's text into three lines of at most 33 characters each, dropping anything
        ' past 99 characters. Slot 0 of the result is unused and empty lines become a single
        ' space, e.g. 70 characters give characters 1-33, 34-66 and 67-70.
        Dim P As String = Trim(HEAD0(rcnum).textdata0)
        Dim PP(3) As String
        If P.Length > 0 Then
            PP(1) = Trim(Mid(P, 1, 33))
        Else
            PP(1) = " "
        End If

        If P.Length > 33 Then
            PP(2) = Trim(Mid(P, 34, 33))
        Else
            PP(2) = " "
        End If
        If P.Length > 66 Then
            PP(3) = Trim(Mid(P, 67, 33))
        Else
            PP(3) = " "
        End If
        Return PP
    End Function

    ''' <summary>
    ''' Prints the payment text as three lines in the record's own font settings, 65 units right of
    ''' leftpos so it clears the 60-wide image drawn at the same spot.
    ''' </summary>
    Public Sub PrintPaymenttext(ByVal e As Object, ByVal rcnum As Integer, ByVal leftpos As Integer, ByVal toppos As Integer)
        Dim PP() As String = SplitPayText(rcnum)
        Dim PP1 As String = PP(1) + vbCrLf & PP(2) + vbCrLf & PP(3)
        PFontName = Trim(HEAD0(rcnum).fontname0)
        PFontSize = Val(Trim(HEAD0(rcnum).sizenum0))
        PFontBold = Val(Trim(HEAD0(rcnum).boldtype0)) = 1
        PFontItalic = Val(Trim(HEAD0(rcnum).ittype0)) = 1
        PFontUnderline = Val(Trim(HEAD0(rcnum).underline0)) = 1
        PForeColor = Color.FromName(Trim(HEAD0(rcnum).colorname0))
        PrintText(e, PP1, leftpos + 65, toppos, True)
    End Sub
    ''' <summary>
    ''' Picks the document kind returned in ivname and the heading title in the shared Rub. The
    ''' tests run in order and each later match overrides earlier ones: status title, statement
    ''' wording, credit note, receipt, quote or pro-forma, estimate, backorder, job card, and
    ''' finally P of 1 or 2. If nothing matches, both keep their previous values. A TaxBeforMarkup0
    ''' of 0 selects the "Tax" wording.
    ''' </summary>
    Public Sub InvoiceStatus(ByRef ivname As String)
        If IvTopRec0.Stat0 = "L" Then
            ivname = "LayBy"
            If Val(AllSetup0.TaxBeforMarkup0) = 0 Then
                Rub = "Lay By Tax Invoice"
            Else
                Rub = "Lay By Invoice"
            End If
        End If
        If IvTopRec0.Stat0 = "N" Then
            ivname = "Invoice"
            If Val(AllSetup0.TaxBeforMarkup0) = 0 Then
                Rub = "Tax Invoice"
            Else
                Rub = "Invoice"
            End If
        End If
        If IvTopRec0.Stat0 = "H" Then
            ivname = "Invoice"
            If Val(AllSetup0.TaxBeforMarkup0) = 0 Then
                Rub = "Hire Tax Invoice"
            Else
                Rub = "Hire Invoice"
            End If
        End If
        ' The statement wording changes only the title; ivname keeps what the status gave.
        If (InStr("HNL", IvTopRec0.Stat0) > 0) And CompSetup0.InvStatement0 = "1" Then
            If Val(AllSetup0.TaxBeforMarkup0) = 0 Then
                Rub = "Tax Invoice / Statement"
            Else
                Rub = "Invoice / Statement"
            End If
        End If
        ' A negative balance, e.g. total 50 with 80 paid, turns any earlier choice into a credit
        ' note; a later status test for P, Q, E, B or J still overrides it.
        If Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0) < 0 Then
            ivname = "Credit"
            If Val(AllSetup0.TaxBeforMarkup0) = 0 Then
                Rub = "Adjustment Credit Note"
            Else
                Rub = "Credit Note"
            End If
        End If
        If IvTopRec0.Stat0 = "P" Then

            ivname = "Receipt"
            If Val(AllSetup0.TaxBeforMarkup0) = 0 Then
                Rub = "Tax Invoice Receipt"
            Else
                Rub = "Receipt"
            End If
        End If
        If (IvTopRec0.Stat0 = "Q") AndAlso (proformaTag = 0 Or proformaTag = 2) Then
            ivname = "Quote"
            Rub = "Quotation"
        End If
        If (IvTopRec0.Stat0 = "Q") And proformaTag = 1 Then
            ivname = "Pro-Forma"
            Rub = "Pro-Forma Invoice"
        End If
        ' When pro-forma is enabled and no choice is stored yet, the user is asked. proformaTag is
        ' then set to 1 or 2, so later calls while it stays set print the same choice without
        ' asking again. The quote titles already set above for tag 0 are replaced if Yes is
        ' chosen.
        If (IvTopRec0.Stat0 = "Q") And (Val(CompSetup0.Proforma0) = 1) And proformaTag = 0 Then
            If MsgBox("Yes = PRINT AS PRO-FORMA INVOICE " & Chr(13) &
                      "No  = PRINT AS QUOTE", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation) = MsgBoxResult.Yes Then
                ivname = "Pro-Forma"
                Rub = "Pro-Forma Invoice"
                proformaTag = 1
            Else
                proformaTag = 2
            End If
        End If
        If IvTopRec0.Stat0 = "E" Then
            ivname = "Estimate"
            Rub = "Estimation Only"
        End If
        If IvTopRec0.Stat0 = "B" Then
            ivname = "Backorder"
            Rub = "Backorder"
        End If
        If IvTopRec0.Stat0 = "J" Then
            ivname = "Job"
            Rub = "Job Card"
        End If
        ' P is tested last, so values 1 and 2 override every status.
        If P = 1 Then
            ivname = "Docket"
            Rub = "Delivery Docket"
        End If
        If P = 2 Then
            ivname = "Pick-Slip"
            Rub = "Pick Slip"
        End If
    End Sub
End Class
