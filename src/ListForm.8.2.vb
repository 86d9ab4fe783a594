' Prints the fixed parts of a document: a totals summary page, a back page with payment options
' and conditions, and the letterhead, and it picks the document title. Every drawing call takes
' its style from shared print properties such as PFontName, PFontSize, PFontBold, PForeColor,
' PDrawWidth and PFillColor, so each routine sets these before each PrintText, PrintRectangle or
' PrintImage call. Layout and text come from the HEAD0 records, CompSetup0, IvTopRec0 and invform
' labels. Rub is a shared scratch string: the page routines overwrite it, and InvoiceStatus leaves
' the document title in it.
Imports RareFind.DigitalDocumentCreation
Imports System.Drawing.Printing
Imports System.ComponentModel


Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws the totals summary with labels at x=250 and values at x=445. Every value is read from
    ''' invform label text, so those labels must already hold the computed totals before this runs.
    ''' </summary>
    Public Sub PrintTotalspage(ByVal e)
        ' Any runtime error jumps to errorout, which reports the error number and description. It
        ' also sets pageNum to 0, so both exit paths leave it at 0.
        On Error GoTo errorout
        PForeColor = Color.Black

        PrintTopBox(e, toptext, 0)
        PFontBold = True
        PFontItalic = True
        Dim Horz As Integer = 5
        Dim lineTab As Integer = 70
        PFontName = "times new roman"
        PFontUnderline = False
        PFontItalic = False

        PFontSize = 12
        ' The same PreToTotBox prefix goes before both numbers, and only the number boxes are
        ' trimmed. For example, prefix "INV" with 100 and 150 gives "From Invoice No. INV100 To
        ' No. INV150".
        Rub = "From Invoice No. " & invform.PreToTotBox.Text & Trim(invform.FromNumBox.Text) & " To No. " & invform.PreToTotBox.Text & Trim(invform.toNumBox.Text)
        ' The range heading sits 32 units above the first row start, at y=38 for the initial
        ' lineTab of 70.
        PrintText(e, Rub, 260, lineTab - 32, True)
        PFontSize = 12
        lineTab += 30
        PFontBold = True
        PrintText(e, "Total Loyalty Points =", 250, lineTab, False)

        PFontBold = False
        PDrawWidth = 0.5F
        ' Each box starts at the label's x and 3 units above its text, and spans 200 wide by 23
        ' high (x 250 to 450). The value printed at 445 therefore lands at the box's right edge.
        PrintRectangle(e, 250, lineTab - 3, 200, 23, 0, 3)
        PrintText(e, invform.pointsLabel.Text, 445, lineTab, False)

        PFontSize = 10
        PrintText(e, "Points on fully paid invoices only.", 460, lineTab + 2, True)


        PFontSize = 12
        ' Traced rows: points 100, cost 160, markup 195, parts 230, labour 265, ex-tax 325, tax
        ' 360, full total 405, paid 450, not paid 495. The 60-unit steps separate the groups.
        lineTab += 60
        PrintText(e, "Total Cost =", 250, lineTab, False)

        PDrawWidth = 0.5F
        PrintRectangle(e, 250, lineTab - 3, 200, 23, 0, 3)
        PrintText(e, invform.TotCostLabel.Text, 445, lineTab, False)

        lineTab += 35
        PrintText(e, "Total Markup ExTax =", 250, lineTab, False)
        PDrawWidth = 0.5F
        PrintRectangle(e, 250, lineTab - 3, 200, 23, 0, 3)
        PrintText(e, invform.TotMarkExLabel.Text, 445, lineTab, False)

        lineTab += 35

        PrintText(e, "Sell Parts + Tax =", 250, lineTab, False)
        PDrawWidth = 0.5F
        PrintRectangle(e, 250, lineTab - 3, 200, 23, 0, 3)
        PrintText(e, invform.partsellLabel.Text, 445, lineTab, False)

        lineTab += 35

        PrintText(e, "Sell Labour + Tax =", 250, lineTab, False)
        PDrawWidth = 0.5F
        PrintRectangle(e, 250, lineTab - 3, 200, 23, 0, 3)
        PrintText(e, invform.labsellLabel.Text, 445, lineTab, False)

        lineTab += 60

        PrintText(e, "ExTax Total =", 250, lineTab, False)
        PDrawWidth = 0.5F
        PrintRectangle(e, 250, lineTab - 3, 200, 23, 0, 3)
        PrintText(e, invform.ExTaxTotLabel.Text, 445, lineTab, False)

        lineTab += 35

        PrintText(e, "Tax Total =", 250, lineTab, False)
        PDrawWidth = 0.5F
        PrintRectangle(e, 250, lineTab - 3, 200, 23, 0, 3)
        PrintText(e, invform.TaxTotLabel.Text, 445, lineTab, False)

        lineTab += 45
        PFontBold = True
        PrintText(e, "FULL TOTAL =", 250, lineTab, False)
        PFontBold = False
        PDrawWidth = 0.5F
        PrintRectangle(e, 250, lineTab - 3, 200, 23, 0, 3)
        PrintText(e, invform.InvTotLabel.Text, 445, lineTab, False)
        lineTab += 45
        PFontBold = True
        PrintText(e, "AMOUNT PAID =", 250, lineTab, False)
        PFontBold = False
        PDrawWidth = 0.5F
        PrintRectangle(e, 250, lineTab - 3, 200, 23, 0, 3)
        PrintText(e, invform.PartPaidLabel.Text, 445, lineTab, False)
        lineTab += 45
        PFontBold = True
        PrintText(e, "NOT PAID TOTAL =", 250, lineTab, False)
        PFontBold = False
        PDrawWidth = 0.5F
        PrintRectangle(e, 250, lineTab - 3, 200, 23, 0, 3)
        PrintText(e, invform.OStandingLabel.Text, 445, lineTab, False)

        ' pageNum goes back to 0 once the page is drawn.
        pageNum = 0

        Exit Sub

errorout:
        MsgBox(" Error in document " & Str(Err().Number) & Err().Description)
        pageNum = 0
        Exit Sub

    End Sub

    ''' <summary>
    ''' Has no error handler, so a failure in any drawing call propagates to the caller. Text is
    ''' centred on x=390 by starting at 390 minus half its measured width; a width of 200 starts at
    ''' x=290.
    ''' </summary>
    Public Sub Printbackpage(ByVal e)


        Dim wi As Integer
        Dim linetab As Integer = 50

        PFontName = Trim(CompSetup0.PrintFont0)
        PFontUnderline = False
        PForeColor = Color.Black
        PFontItalic = False
        PFontSize = 14

        PFontBold = True


        wi = TextWidth(e, Trim(HEAD0(1).textdata0))
        PrintText(e, Trim(HEAD0(1).textdata0), 390 - wi / 2, 20, True)

        ' When payoptPrn is 1, a shaded banner and up to four payment blocks are drawn in a 2-by-2
        ' grid. Columns sit at x 30 and 420, and rows at linetab and linetab+80. Flags HEAD0(13),
        ' (15), (14) and (16) enable top-left, top-right, bottom-left and bottom-right, with text
        ' from records 9, 11, 10 and 12.
        If payoptPrn = 1 Then
            PDrawWidth = 0.5F
            PForeColor = Color.Black
            PFillColor = Color.DarkGray
            PrintRectangle(e, 25, linetab, 720, 40, 0, 5)

            PFontName = Trim(CompSetup0.PrintFont0)


            PFontUnderline = False
            PForeColor = Color.Black
            PFontItalic = False
            PFontSize = 14

            PFontBold = True
            wi = TextWidth(e, "Payment Options")
            PrintText(e, "Payment Options", 390 - wi / 2, linetab + 8, True)
            PFontSize = 8
            PFontBold = False
            ' Starting from linetab 50, the blocks begin at 130.
            linetab += 80



            If Trim(HEAD0(13).boldtype0) = "1" Then
                PrintImage(e, payImage1, 30, linetab, 60, 50)
                PrintPaymenttext(e, 9, 30, linetab)
            End If

            If Trim(HEAD0(15).boldtype0) = "1" Then
                PrintImage(e, payImage3, 420, linetab, 60, 50)
                PrintPaymenttext(e, 11, 420, linetab)
            End If

            If Trim(HEAD0(14).boldtype0) = "1" Then
                PrintImage(e, payImage2, 30, linetab + 80, 60, 50)
                PrintPaymenttext(e, 10, 30, linetab + 80)
            End If

            If Trim(HEAD0(16).boldtype0) = "1" Then
                PrintImage(e, payImage4, 420, linetab + 80, 60, 50)
                PrintPaymenttext(e, 12, 420, linetab + 80)
            End If
            ' Moves past both 50-high image rows. With options shown, the conditions banner lands
            ' at y=310; without them, it stays at y=50.
            linetab += 180
        End If


        PDrawWidth = 0.5F
        PForeColor = Color.Black
        PFillColor = Color.DarkGray
        PrintRectangle(e, 25, linetab, 720, 40, 0, 5)

        PFontName = Trim(CompSetup0.PrintFont0)


        PFontUnderline = False
        PForeColor = Color.Black
        PFontItalic = False
        PFontSize = 14

        PFontBold = True
        wi = TextWidth(e, Trim(CompSetup0.condition0))
        PrintText(e, Trim(CompSetup0.condition0), 390 - wi / 2, linetab + 8, True)
        PFontSize = 8
        PFontBold = False
        ' The conditions body starts 65 units below its banner.
        linetab += 65




        ' The conditions body is whatever loadfiletext puts into the shared Rub from
        ' condition.fil, passed straight to TextLongprint.
        loadfiletext("condition.fil", Rub, 0)
        PFontName = Trim(CompSetup0.PrintFont0)
        TextLongprint(e, Rub, 735, 30, linetab, 60, 12, 0)

        ' pageNum goes back to 0 after the back page.
        pageNum = 0
    End Sub

    ''' <summary>
    ''' Places the logo using HEAD0(17)'s position and size, then prints text records 1 to 8, each
    ''' with its own font, size, flags, colour and position.
    ''' </summary>
    Public Sub PrintLetterhead(ByVal e)

        Dim l As Integer = 1

        On Error GoTo errorout

        ' A width or height below 1, including empty or non-numeric text, is written back into
        ' HEAD0(17) as "5". The fallback therefore persists in the shared record.
        If Val(HEAD0(17).width0) < 1 Then HEAD0(17).width0 = "5"
        If Val(HEAD0(17).height0) < 1 Then HEAD0(17).height0 = "5"

        PrintImage(e, LogoImage, Val(Trim(HEAD0(17).leftpos0)), Val(Trim(HEAD0(17).toppos0)), Val(Trim(HEAD0(17).width0)), Val(Trim(HEAD0(17).height0)))

        For l = 1 To 8
            PFontName = Trim(HEAD0(l).fontname0)

            PFontSize = Val(Trim(HEAD0(l).sizenum0))

            ' A size that reads as 0 (empty or non-numeric) falls back to 8 points.
            If PFontSize = 0 Then PFontSize = 8

            ' A flag is on only when its text reads numerically as 1, so " 1" counts but "Y" does
            ' not.
            PFontBold = Val(Trim(HEAD0(l).boldtype0)) = 1

            PFontItalic = Val(Trim(HEAD0(l).ittype0)) = 1

            PFontUnderline = Val(Trim(HEAD0(l).underline0)) = 1

            PForeColor = Color.FromName(Trim(HEAD0(l).colorname0))
            PrintText(e, Trim(HEAD0(l).textdata0), Val(HEAD0(l).leftpos0), Val(HEAD0(l).toppos0), True)

        Next
        ' Colour is restored to black on both exit paths, so the last record's colour does not
        ' carry into later printing.
        PForeColor = Color.Black

        Exit Sub

errorout:
        MsgBox(" Error in Letter Head " & Str(Err().Number) & Err().Description)
        PForeColor = Color.Black
        Exit Sub

    End Sub


    ''' <summary>
    ''' Returns a 4-slot array with slot 0 unused. Slots 1 to 3 take up to 33 characters each from
    ''' positions 1, 34 and 67, and text beyond 99 characters is dropped. Empty slots become " ".
    ''' For 50 characters, slot 1 gets characters 1 to 33, slot 2 gets 34 to 50, and slot 3 gets "
    ''' ".
    ''' </summary>
    Public Function SplitPayText(ByVal rcnum As Integer) As String()

        Dim rubmiddle As String
        Dim k As String() = New String(3) {}

        rubmiddle = Trim(HEAD0(rcnum).textdata0)

        If rubmiddle.Length > 0 Then
            k(1) = Trim(Mid(rubmiddle, 1, 33))
        Else
            k(1) = " "
        End If
        If rubmiddle.Length > 33 Then
            k(2) = Trim(Mid(rubmiddle, 34, 33))
        Else
            k(2) = " "
        End If
        If rubmiddle.Length > 66 Then
            k(3) = Trim(Mid(rubmiddle, 67, 33))
        Else
            k(3) = " "
        End If

        Return k

    End Function

    ''' <summary>
    ''' Prints the three split lines joined by CrLf in the record's own style. The text starts 65
    ''' units right of leftpos, just past the 60-wide payment image drawn beside it.
    ''' </summary>
    Public Sub PrintPaymenttext(ByVal e As Object,
                                ByVal rcnum As Integer,
                                ByVal leftpos As Integer,
                                ByVal toppos As Integer)

        Dim k As String()

        Dim nxT As String
        k = SplitPayText(rcnum)

        nxT = k(1) & ControlChars.CrLf & k(2) & ControlChars.CrLf & k(3)

        PFontName = Trim(HEAD0(rcnum).fontname0)

        PFontSize = Val(Trim(HEAD0(rcnum).sizenum0))

        PFontBold = Val(Trim(HEAD0(rcnum).boldtype0)) = 1

        PFontItalic = Val(Trim(HEAD0(rcnum).ittype0)) = 1

        PFontUnderline = Val(Trim(HEAD0(rcnum).underline0)) = 1

        PForeColor = Color.FromName(Trim(HEAD0(rcnum).colorname0))

        PrintText(e, nxT, leftpos + 65, toppos, True)

    End Sub

    ''' <summary>
    ''' Sets ivname (ByRef) and the title in Rub. Checks run in sequence and a later match
    ''' overwrites an earlier one. If nothing matches, both keep their incoming values. A
    ''' TaxBeforMarkup0 of 0 selects the wording that includes "Tax".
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
        ' With InvStatement0 "1", statuses H, N and L get the combined statement title, while
        ' ivname keeps the value set just above.
        If InStr("HNL", IvTopRec0.Stat0) > 0 And CompSetup0.InvStatement0 = "1" Then
            If Val(AllSetup0.TaxBeforMarkup0) = 0 Then
                Rub = "Tax Invoice / Statement"
            Else
                Rub = "Invoice / Statement"
            End If
        End If

        ' Applies to any status. For example, total 100 and paid 120 gives -20, so the document
        ' becomes a credit note, although later status checks can still replace it.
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
        ' proformaTag 0 means undecided, 1 means pro-forma and 2 means quote. With 0, the title is
        ' first set to Quotation. The prompt below may then switch it, and it records the answer
        ' so a later call with the tag unchanged skips the prompt.
        If IvTopRec0.Stat0 = "Q" AndAlso (proformaTag = 0 Or proformaTag = 2) Then
            ivname = "Quote"
            Rub = "Quotation"
        End If
        If IvTopRec0.Stat0 = "Q" And proformaTag = 1 Then
            ivname = "Pro-Forma"
            Rub = "Pro-Forma Invoice"
        End If
        If IvTopRec0.Stat0 = "Q" And Val(CompSetup0.Proforma0) = 1 And proformaTag = 0 Then
            Dim answer = 0
            answer = MsgBox("Yes = PRINT AS PRO-FORMA INVOICE " & vbCr & "No  = PRINT AS QUOTE", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.Question)

            ' The pro-forma check above has already run, so this branch must set the pro-forma
            ' title itself.
            If answer = MsgBoxResult.Yes Then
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
        ' P of 1 or 2 is checked last and overrides every status-based title.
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
