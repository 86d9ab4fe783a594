' Prints the list form's reports through PrintDocument1. Each PrintPage event picks one
' page-drawing routine by doctype, and the routines keep their place in shared fields so the next
' event carries on where the last page stopped. The two list routines share a layout: PrintTopBox
' draws the banner, one or more header rows follow, and then a per-record routine draws each
' record and moves the vertical position down by reference. pageNum is both the number shown in
' the banner and the continue flag: a routine leaves it above zero to ask for another page and
' sets it to 0 when it is done. J holds the next record index from one page to the next.
Imports C1.C1Spell
Imports System.Drawing.Printing
Imports System.Windows.Forms.SystemInformation
Imports System.ComponentModel
Imports System.Data.OleDb

Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once per printed page. Whether another page follows depends only on what the chosen
    ''' routine leaves in pageNum.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Only the form layouts (doctype 0 to 3) copy the fax number to the clipboard, and only
        ' when the number's numeric value is positive. A trailing space is added after the trimmed
        ' number.
        If doctype < 4 And (Val(IvTopRec0.fax0) > 0) Then
            Clipboard.Clear()
            Clipboard.SetText(Trim(IvTopRec0.fax0) + " ")
        End If

        ' doctype values are checked one after another, not with ElseIf. A value outside 0 to 9
        ' prints nothing, and because pageNum is left as it was, it can still ask for more pages.
        If doctype = 0 Then PrintSTDformData(e)
        If doctype = 1 Then PrintcutformData(e)
        If doctype = 2 Then PrintsmallformData(e)
        If doctype = 3 Then PrintlongformData(e)
        If doctype = 4 Then printlist(e)
        If doctype = 5 Then printJoblist(e)
        If doctype = 6 Then Printbackpage(e)
        If doctype = 7 Then PrintTotalspage(e)
        If doctype = 8 Or doctype = 9 Then PrintTotalslist(e)
        ' A routine that has finished resets pageNum to 0, which ends the job here and also clears
        ' proformaTag.
        If pageNum = 0 Then
            e.HasMorePages = False
            proformaTag = 0
        Else
            e.HasMorePages = True
        End If
        Me.Focus()
    End Sub

    ''' <summary>
    ''' Draws the grey banner box shifted right by w, with the caption centred on x = w + 390. For
    ''' example, a caption 200 units wide starts at w + 290.
    ''' </summary>
    Sub PrintTopBox(ByVal e As Object, ByVal captions As String, ByVal w As Integer)
        PDrawWidth = 0.5
        PForeColor = Color.Black
        PFillColor = Color.DarkGray
        PrintRectangle(e, w + 25, 10, 720, 48, 0, 5)
        PFontName = Trim(CompSetup0.PrintFont0)
        PFontUnderline = False
        PForeColor = Color.Black
        PFontItalic = False
        PFontSize = 16
        PFontBold = True
        ' TextWidth is measured after the 16 pt bold font is set, so the centring uses the size
        ' the caption is actually drawn at.
        Dim Captionwidth As Integer = TextWidth(e, captions)
        PrintText(e, captions, CInt(w + 390 - Captionwidth / 2), 18, True)
        PFontSize = 8
        PFontBold = False
        Dim s As String = Trim(HEAD0(1).textdata0)
        PrintText(e, s, w + 35, 42)
        s = Format(Now, "Long Date")
        PrintText(e, s, w + 735, 42, False)
        ' Str puts a leading space before a positive number, so page 2 reads "PAGE 2".
        s = "PAGE" + Str(pageNum)
        PrintText(e, s, w + 35, 11)

    End Sub


    ''' <summary>
    ''' Draws one page of the invoice list. It resumes at record J and stops as soon as the vertical
    ''' position passes 1050.
    ''' </summary>
    Sub printlist(ByVal e As Object)
        Dim Q As Integer
        ' J = 0 means a fresh print. On later pages J still points at the first record not yet
        ' printed, so the loop continues from there.
        If J = 0 Then J = 1
        Try
            Rub = toplabel.Text
            ' CNT = 6 is the selected-rows mode. Only rows highlighted in Listall are printed, and
            ' the sub-list totals are used at the end.
            If CNT = 6 Then Rub = "Selected " + Rub
            PrintTopBox(e, Rub, 0)

            PFontSize = 10
            PFontBold = True
            PFontItalic = True
            Dim X As Integer = 5
            Q = 70
            Dim ss As String = "Inv."
            PrintText(e, ss, 10, Q, True)

            ss = "Act."
            PrintText(e, ss, 50, Q, True)

            ss = "Stat."
            PrintText(e, ss, 90, Q, True)

            ss = "Term"
            PrintText(e, ss, 125, Q, True)

            ss = "Issued"
            PrintText(e, ss, 165, Q, True)

            ss = "PS"
            PrintText(e, ss, 212, Q, True)

            ss = "Name "
            PrintText(e, ss, 290, Q, True)

            ss = "Not Paid"
            PrintText(e, ss, 448, Q, True)

            PrintText(e, AllSetup0.InvjobName0, 520, Q, True)

            ss = "Phone"
            PrintText(e, ss, 635, Q, True)

            ss = "Totals"
            PrintText(e, ss, 710, Q, True)
            ' When P = 0, each record takes two text rows, so a second header row labels the lower
            ' row.
            If P = 0 Then
                Q = Q + 12
                ss = "Created"
                PrintText(e, ss, 160, Q, True)

                ss = "Contact"
                PrintText(e, ss, 290, Q, True)

                ss = "Pay Type"
                PrintText(e, ss, 448, Q, True)

                PrintText(e, AllSetup0.InvOrderName0, 520, Q, True)

                ss = "Mobile"
                PrintText(e, ss, 635, Q, True)

            End If
            Q = Q + 20
            PDrawWidth = 1.5
            ' TT keeps the top of the table so the vertical column lines can later be drawn from
            ' here down to wherever this page stops.
            Dim TT As Integer = Q
            PrintLine(e, 0, Q, 765, Q)
            PDrawWidth = 1
            PFontName = "Arial"
            PFontSize = 8
            PFontBold = False
            PFontItalic = False
            Q = Q + 5
            PFontSize = 8
            If CNT = 6 Then
                While J <= IvArayEndi
                    ' Listall items are zero-based while J is one-based, hence J - 1.
                    If Listall.Items(J - 1).Selected Then
                        PrintListLine(e, Q, J)
                        ' On a page break J is moved past the record just printed, so the next
                        ' page does not repeat it.
                        If Q > 1050 Then
                            J += 1
                            pageNum += 1
                            GoTo STILL
                        End If
                    End If
                    J += 1
                End While
            Else
                While J <= IvArayEndi
                    PrintListLine(e, Q, J)
                    J += 1
                    ' Each full-mode page holds a fixed number of records. With P = 0, Q starts at
                    ' 107 and grows by 28 per record, so the 34th record reaches 1059 and breaks
                    ' the page. With P not 0, Q starts at 95 and grows by 13, so 74 records fit.
                    If Q > 1050 Then
                        pageNum += 1
                        GoTo STILL
                    End If
                End While
            End If
            ' In two-row mode PrintListLine has already drawn a separator and added 2, so Q steps
            ' back onto that line. Single-row mode instead adds a small gap.
            If P = 0 Then
                Q = Q - 2
            Else
                Q = Q + 5
            End If
            PDrawWidth = 1
            PrintLine(e, 0, Q, 765, Q)  'bottom line 
            PDrawWidth = 1
            ' Reaching here means every record has been printed, so pageNum = 0 tells PrintPage
            ' this is the last page.
            pageNum = 0

' Both the break path and the finished path come here, so the column lines always run exactly from
' TT to the final Q.
STILL:      PDrawWidth = 1
            PrintLine(e, 0, TT, 0, Q) ' left line   
            PDrawWidth = 0.25
            PrintLine(e, 41, TT, 41, Q) ' mid ID line 
            PrintLine(e, 84, TT, 84, Q) ' mid  line 
            PrintLine(e, 127, TT, 127, Q) ' mid   line 
            PrintLine(e, 158, TT, 158, Q) ' mid   line 
            PrintLine(e, 210, TT, 210, Q) ' mid   line 
            PrintLine(e, 232, TT, 232, Q) ' mid   line 
            PrintLine(e, 445, TT, 445, Q) ' mid   line 
            PrintLine(e, 515, TT, 515, Q) ' mid   line 
            PrintLine(e, 610, TT, 610, Q) ' mid   line 
            PrintLine(e, 685, TT, 685, Q) ' mid   line 
            PDrawWidth = 1
            PrintLine(e, 765, TT, 765, Q) ' right line         

            ' A continued page gets a closing line and a notice but no totals. The totals are
            ' printed only once, on the last page.
            If pageNum > 0 Then
                PDrawWidth = 0.25
                PrintLine(e, 0, Q, 765, Q)
                Q = Q + 10
                Dim s As String = "*** MORE ON NEXT PAGE ***"
                PrintText(e, s, 5, Q)
                Exit Sub
            End If
            PrintLine(e, 0, Q, 765, Q)
            PDrawWidth = 0.25
            Q = Q + 10
            PFontBold = True
            ' The totals are shared values filled outside these routines: sublist values in
            ' selected mode and list values otherwise.
            If CNT = 6 Then
                Dim s As String = "Not Paid =  " + Format(sublistNPaid, "currency")
                PrintText(e, s, 515, Q, False)
                s = "Total =  " + Format(sublisttot, "currency")
                PrintText(e, s, 763, Q, False)
                s = "Paid =  " + Format(sublistpaid, "currency")
                PrintText(e, s, 10, Q)
            Else
                Dim s As String = "Not Paid =  " + Format(listNPaid, "currency")
                PrintText(e, s, 515, Q, False)
                s = "Total =  " + Format(listtot, "currency")
                PrintText(e, s, 763, Q, False)
                s = "Paid =  " + Format(listpaid, "currency")
                PrintText(e, s, 10, Q)
            End If

            PFontBold = False
        Catch ex As Exception
            ' Setting pageNum to 0 after any error stops the print job instead of asking for more
            ' pages.
            MsgBox("line" + Str(J) + " Error in document " + Str(Err.Number) + Err.Description)
            pageNum = 0
        End Try
    End Sub

    ''' <summary>
    ''' Draws one invoice record at vertical position T and moves T down by the height the record
    ''' used: 28 when P = 0, otherwise 13.
    ''' </summary>
    Private Sub PrintListLine(ByVal e As Object, ByRef T As Integer, ByVal AC As Integer)
        Dim AC1 As Integer
        Dim Y1 As Double
        Dim Temp As String

        Temp = IvAray0(AC).IPre0  ' invoice number type prefix 
        ' Val followed by ToString strips padding and leading zeros, so a record number of "0042"
        ' prints as 42.
        Y1 = Val(IvAray0(AC).recordnum0)

        Temp = Temp & Y1.ToString  ' inv type & recordnumber
        PrintText(e, Temp, 41, T, False)
        ' A linked account number is marked with a leading "#".
        If Val(IvAray0(AC).LinkedActnum0) > 0 Then
            Temp = "#"
            Y1 = Val(IvAray0(AC).ActNum0)
            Temp = Temp & Y1.ToString
            PrintText(e, Temp, 83, T, False)
        Else
            Y1 = Val(IvAray0(AC).ActNum0)
            Temp = Y1.ToString
            PrintText(e, Temp, 83, T, False)
        End If
        ' The status code selects the label, and hiretag0 "O" selects the "O-" variant. listage is
        ' a shared field that is not cleared first, so a status matching none of these codes
        ' reprints the previous record's label.
        If IvAray0(AC).Stat0 = "N" Then
            If IvAray0(AC).hiretag0 <> "O" Then
                listage = " Inv."
            Else
                listage = " O-Inv."
            End If
        End If
        If IvAray0(AC).Stat0 = "H" Then
            If IvAray0(AC).hiretag0 <> "O" Then
                listage = " Hire"
            Else
                listage = "O-Hire"
            End If
        End If
        If IvAray0(AC).Stat0 = "L" Then
            If IvAray0(AC).hiretag0 <> "O" Then
                listage = " Lbuy"
            Else
                listage = "O-LBuy"
            End If
        End If
        If IvAray0(AC).Stat0 = "P" Then listage = " Paid"
        If IvAray0(AC).Stat0 = "J" Then listage = " Job"
        If IvAray0(AC).Stat0 = "E" Then listage = " Est."
        If IvAray0(AC).Stat0 = "Q" Then listage = "Quote"
        If IvAray0(AC).Stat0 = "B" Then listage = "Border"
        PrintText(e, listage, 85, T)

        Temp = IvAray0(AC).term0 & "-" & IvAray0(AC).md0
        PrintText(e, Temp, 129, T)

        ' Mid from position 3 keeps the last two digits of a four-digit year.
        Temp = IvAray0(AC).IDay0 & "-" & IvAray0(AC).IMonth0 & "-" & Mid(IvAray0(AC).IYear0, 3, 2)
        PrintText(e, Temp, 161, T)

        ' Two leading spaces followed by Right(A, 2) always give two characters: "  " for neither
        ' flag, " P" or " E" for one, and "PE" for both.
        A = "  "
        If Val(IvAray0(AC).PrintStat0) = 1 Then A = A & "P"
        If Val(IvAray0(AC).sentEmail0) = 2 Then A = A & "E"
        Temp = Right(A, 2)
        PrintText(e, Temp, 212, T)

        ' TextLongprint works on the copy in H, so wrapping the name text does not move T.
        H = T
        If P = 0 Then
            ' AC1 is 2 in two-row mode, matching the two rows each record has there.
            AC1 = 2
        Else
            AC1 = 1
        End If
        TextLongprint(e, Trim(IvAray0(AC).name0) & "  " & Trim(IvAray0(AC).first0) & " - " & Trim(IvAray0(AC).contact0), 210, 235, H, AC1, 12)

        ' The unpaid amount is total minus the part already paid, shown only for the listed open
        ' statuses. An empty status also matches, because InStr returns 1 for an empty search
        ' string.
        If InStr("NHLBJ", IvAray0(AC).Stat0) > 0 Then
            Temp = Format(Val(IvAray0(AC).invTotal0) - Val(IvAray0(AC).PartPaid0), "c") & " "
            PrintText(e, Temp, 514, T, False)
        End If
        Temp = Trim(IvAray0(AC).job0)
        PrintText(e, Temp, 517, T)

        Temp = Trim(IvAray0(AC).ph0)
        PrintText(e, Temp, 685, T, False)

        Temp = Format(Val(IvAray0(AC).invTotal0), "c")
        PrintText(e, Temp, 764, T, False)

        If P = 0 Then
            T = T + 12
            ' crdate0 is read as a compact eight-character year-month-day value and rearranged, so
            ' YYYYMMDD prints as DD-MM-YY.
            Temp = Mid(Trim(IvAray0(AC).crdate0), 7, 2) & "-" & Mid(Trim(IvAray0(AC).crdate0), 5, 2) & "-" & Mid(Trim(IvAray0(AC).crdate0), 3, 2)
            PrintText(e, Temp, 161, T)

            ' The payment type is shown once anything has been paid, whether the invoice is fully
            ' or only partly paid.
            If IvAray0(AC).Stat0 = "P" Or Val(IvAray0(AC).PartPaid0) <> 0 Then PrintText(e, IvAray0(AC).PaymentType0, 514, T, False)

            Temp = Trim(IvAray0(AC).order0)
            PrintText(e, Temp, 517, T)

            Temp = Trim(IvAray0(AC).MOB0)
            PrintText(e, Temp, 685, T, False)

            ' 12 + 14 + 2 gives the 28-unit record height used in two-row mode, with the separator
            ' line drawn between records.
            T = T + 14
            PDrawWidth = 0.25
            PrintLine(e, 0, T, 765, T)  ' bottom line
            T = T + 2
        Else
            T = T + 13
        End If
    End Sub

    ''' <summary>
    ''' Draws one page of the job list from jobForm, using the same resume, selection and page-break
    ''' scheme as printlist but with jobArayEndi and PrintJobListLine.
    ''' </summary>
    Sub printJoblist(ByVal e As Object)
        Dim Q As Integer
        If J = 0 Then J = 1
        Try
            Rub = jobForm.toplabel.Text
            If CNT = 6 Then Rub = "Selected " + Rub
            PrintTopBox(e, Rub, 0)

            PFontSize = 10
            PFontBold = True
            PFontItalic = True
            Dim X As Integer = 5
            Q = 70
            Dim ss As String = "Inv."
            PrintText(e, ss, 10, Q, True)

            ss = "Iv.Type"
            PrintText(e, ss, 50, Q, True)

            ss = "Act."
            PrintText(e, ss, 105, Q, True)

            ss = "Name "
            PrintText(e, ss, 150, Q, True)

            ss = "Left"
            PrintText(e, ss, 320, Q, True)

            ss = "Start Date Time"
            PrintText(e, ss, 355, Q, True)

            ss = "EHrs."
            PrintText(e, ss, 498, Q, False)

            ss = "Service Man"
            PrintText(e, ss, 500, Q, True)

            ss = "Job Status"
            PrintText(e, ss, 613, Q, True)

            ss = "Class"
            PrintText(e, ss, 705, Q, True)
            ' When P = 0 there are three header rows, so Q reaches 119 before the first record.
            If P = 0 Then
                Q = Q + 12
                ss = "Contact"
                PrintText(e, ss, 150, Q, True)

                ss = "Issued"
                PrintText(e, ss, 355, Q, True)

                PrintText(e, AllSetup0.InvOrderName0, 500, Q, True)

                ss = "Amount"
                PrintText(e, ss, 625, Q, True)

                ss = "Phone"
                PrintText(e, ss, 705, Q, True)
                Q = Q + 12
                ss = "Address"
                PrintText(e, ss, 45, Q, True)

                ss = "Mobile"
                PrintText(e, ss, 705, Q, True)

            End If
            Q = Q + 20
            PDrawWidth = 1.5
            Dim TT As Integer = Q
            PrintLine(e, 0, Q, 765, Q)
            PDrawWidth = 1
            PFontName = "Arial"
            PFontSize = 8
            PFontBold = False
            PFontItalic = False
            Q = Q + 5
            PFontSize = 8
            If CNT = 6 Then
                While J <= jobArayEndi
                    If jobForm.Listall.Items(J - 1).Selected Then
                        PrintJobListLine(e, Q, J)
                        If Q > 1050 Then
                            J += 1
                            pageNum += 1
                            GoTo STILL
                        End If
                    End If
                    J += 1
                End While
            Else
                While J <= jobArayEndi
                    PrintJobListLine(e, Q, J)
                    J += 1
                    If Q > 1050 Then
                        pageNum += 1
                        GoTo STILL
                    End If
                End While
            End If
            If P = 0 Then
                Q = Q - 2
            Else
                Q = Q + 5
            End If
            PDrawWidth = 1
            PrintLine(e, 0, Q, 765, Q)
            PDrawWidth = 1
            pageNum = 0

' Only the outer border is drawn here. Unlike printlist, the job list has no inner column lines
' and no totals row.
STILL:      PDrawWidth = 1
            PrintLine(e, 0, TT, 0, Q)
            PDrawWidth = 0.25
            PDrawWidth = 1
            PrintLine(e, 765, TT, 765, Q)
            If pageNum > 0 Then
                PDrawWidth = 0.25
                PrintLine(e, 0, Q, 765, Q)
                Q = Q + 10
                Dim s As String = "*** MORE ON NEXT PAGE ***"
                PrintText(e, s, 5, Q)
                Exit Sub
            End If
            PrintLine(e, 0, Q, 765, Q)
            PDrawWidth = 0.25
            Q = Q + 10
            PFontBold = False
        Catch ex As Exception
            MsgBox("line" + Str(J) + " Error in document " + Str(Err.Number) + Err.Description)
            pageNum = 0
        End Try
    End Sub

End Class
