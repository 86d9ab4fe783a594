' Lays out one invoice page on the print target e, and draws the grid for the long form.
' PrintsmallformData sets shared print state such as font, colour, line width, QutAjust and
' pageNum, prints the header, and hands the item lines to Printinvoicebody. Printinvoicebody
' reports through Q whether the body fit on the page. The routine then adds totals, footer notes,
' payment images and an optional conditions box. PrintlongformBoxs only draws rectangles and
' lines, and it reads the shared QutAjust to place its quantity column, so that field must already
' hold the right offset when it runs.
Partial Public Class listForm
	Inherits System.Windows.Forms.Form
	Sub PrintsmallformData(ByVal e As Object)
		Dim ivname As String = " "
		' QutAjust is reset on every call so an earlier setting never carries over; a value of 60
		' moves the quantity column 60 units left.
		QutAjust = 0
		If CompSetup0.QtyAdjust0 = "1" Then
			QutAjust = 60
		End If
		' When exportboxs is 1, the letterhead and boxes print whatever the setup flags say.
		If Val(CompSetup0.printLhead0) = 1 Or exportboxs = 1 Then
			PrintLetterhead(e)
		End If
		If Val(CompSetup0.printBox0) = 1 Or exportboxs = 1 Then 'Print Boxes
			PrintsmallformBoxs(e, ivname)
		ElseIf Val(CompSetup0.TwoAddress0) = 1 Then
			PDrawWidth = 0.8
			If Val(CompSetup0.blueBox0) = 1 Then PForeColor = Color.RoyalBlue
			PrintLine(e, 20, 256, 465, 256) 'dotted
			PForeColor = Color.Black
		End If
		PFontName = Trim(CompSetup0.PrintFont0)
		PFontSize = 16 : PFontBold = True : PFontItalic = False : PFontUnderline = False
		PForeColor = Color.Black
		' ivname starts as a single space; the total labels and prompts below use whatever it
		' holds after this call.
		InvoiceStatus(ivname)


		Dim Qpos As Integer
		Dim X1 As Integer
		' Centres Rub in the 250-wide header box at the HEAD0(1) position; for example, a box at x
		' 500 and text 90 wide give x = 500 + 80 = 580.
		X1 = TextWidth(e, Rub) : PrintText(e, Rub, Val(HEAD0(1).width0) + (250 - X1) / 2, CInt(Val(HEAD0(1).height0)) + 5, True)
		' Q goes in as 665; a value of 0 after the call means the body continues on another page.
		Q = 665 ' total line
		Printinvoicebody(e, ivname, Q)
		Dim Txt As String
		' With an unfinished body, only the carry-over note prints and pageNum advances; with P =
		' 2 the page ends without totals and pageNum returns to 0, so the next page gets the
		' letterhead again.
		If Q = 0 Then
			pageNum = pageNum + 1
			Txt = "TOTAL ON NEXT PAGE" : PrintText(e, Txt, 470, 790, True)
			Exit Sub
		ElseIf P = 2 Then
			PFontSize = 10 : PFontName = Trim(CompSetup0.PrintFont0)
			PFontBold = False : PFontItalic = False
			pageNum = 0 'end of page so re print letterhead
			Exit Sub
		End If
		' The question is asked only when P > 0 and printToT is not 6, and answering No skips the
		' whole totals block; in every other case the totals print without asking.
		If Not (P > 0 And Not printToT = 6) OrElse MsgBox("Do you wish to Show " & ivname & " TOTALS?" & vbCr & vbCr & "", 4 + 32, "Print Delivery") <> MsgBoxResult.No Then
			PFontSize = 12
			Qpos = 705
			Txt = "Ex-" & taxL & " Total" : PrintText(e, Txt, 625, Qpos, False)
			' The ex-tax figure is invTotal minus invtaxtot, for example 115 - 15 = 100; each
			' totals row sits 19 units below the one before.
			Txt = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.invtaxtot0), "currency") : PrintText(e, Txt, 768, Qpos, False) : Qpos = Qpos + 19
			Txt = taxL & " Total" : PrintText(e, Txt, 625, Qpos, False)
			Txt = Format(Val(IvTopRec0.invtaxtot0), "currency") : PrintText(e, Txt, 768, Qpos, False) : Qpos = Qpos + 19
			Txt = "Total With " & taxL : PrintText(e, Txt, 625, Qpos, False)
			Txt = Format(Val(IvTopRec0.invTotal0), "currency") : PrintText(e, Txt, 768, Qpos, False) : Qpos = Qpos + 19
			' The paid rows appear when a part payment is recorded or the status is P.
			If Not Val(IvTopRec0.PartPaid0) = 0 Or IvTopRec0.Stat0 = "P" Then
				' A fully paid record shows the whole total as paid and an outstanding amount of
				' zero.
				If IvTopRec0.Stat0 = "P" Then
					Txt = "Paid Amount" : PrintText(e, Txt, 625, Qpos, False)
					Txt = Format(Val(IvTopRec0.invTotal0), "currency") : PrintText(e, Txt, 768, Qpos, False)
					Qpos = Qpos + 27
					Txt = "Outstanding Total " : PrintText(e, Txt, 625, Qpos, False)
					Txt = Format(0, "currency") : PrintText(e, Txt, 768, Qpos, False)
				Else
					Txt = "Paid Amount" : PrintText(e, Txt, 625, Qpos, False)
					Txt = Format(Val(IvTopRec0.PartPaid0), "currency")
					PrintText(e, Txt, 768, Qpos, False)
					Qpos = Qpos + 27
					' Statuses L, H, N, J and B label the balance "Outstanding Total"; other
					' statuses use the document name instead.
					If InStr("LHNJB", IvTopRec0.Stat0) > 0 Then
						Txt = "Outstanding Total " : PrintText(e, Txt, 625, Qpos, False)
					Else : Txt = ivname & " Total " : PrintText(e, Txt, 625, Qpos, False)
					End If
					' The balance is the total less the part payment, for example 200 - 50 = 150.
					Txt = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency")
					PrintText(e, Txt, 768, Qpos, False)
				End If
			Else
				Qpos = Qpos + 27
				Txt = ivname & " Total " : PrintText(e, Txt, 625, Qpos, False)
				Txt = Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "currency")
				PrintText(e, Txt, 768, Qpos, False)
			End If
		End If
		' The footer rows are anchored at 705 again, whether or not the totals printed.
		Qpos = 705
		PFontSize = 10
		' P = 1 prints a goods-received signature block in place of the notes and payment area.
		If P = 1 Then
			PFontBold = True
			Txt = "GOODS RECEIVED" : PrintText(e, Txt, 25, 55 + Qpos, True)
			Txt = "Date" : PrintText(e, Txt, 25, 80 + Qpos, True)
			Txt = "Signature    " : PrintText(e, Txt, 180, 80 + Qpos, True) : PFontBold = False
		Else
			If CompSetup0.PrintSpare0 = "1" And Not Trim(IvTopRec0.spare10) = "" Then
				Dim X As Integer, Y As Single
				Y = 140
				' Centres the text in a 140-wide column starting at x 15; text 60 wide gives X =
				' 40, so it prints at x 55.
				Txt = Trim(AllSetup0.InvSpareName0) : X = (Y - TextWidth(e, Txt)) / 2 : Txt = Trim(AllSetup0.InvSpareName0) : PrintText(e, Txt, 15 + X, Qpos, True)
				Txt = Trim(IvTopRec0.spare10) & RTrim(IvTopRec0.spare20) : X = (Y - TextWidth(e, Txt)) / 2 : Txt = Trim(IvTopRec0.spare10) & RTrim(IvTopRec0.spare20) : PrintText(e, Txt, 15 + X, Qpos + 16, True)
			End If
			' A paid record shows only the customer's point balance; other records also show the
			' points this document adds once it is paid.
			If custrec0.pointYN0 = "1" Then
				PFontSize = 10 : PFontBold = True
				If IvTopRec0.Stat0 = "P" Then
					Txt = "Your Available Loyalty Points = " & Trim(custrec0.pointBAL0) : PrintText(e, Txt, 85, Qpos - 21, True)
				Else
					Txt = "Loyalty  Points Available = " & Trim(custrec0.pointBAL0) & " + " & Trim(IvTopRec0.pointBAL0) & " This " & ivname & " When Paid" : PrintText(e, Txt, 24, Qpos - 21, True)
				End If
				PFontBold = False
			End If
			If CompSetup0.PrintCode0 = "1" And Not Trim(IvTopRec0.code0) = "" Then
				Dim X As Integer, Y As Single
				Y = 140
				Txt = Trim(AllSetup0.InvCodeName0) : X = (Y - TextWidth(e, Txt)) / 2 : Txt = Trim(AllSetup0.InvCodeName0) : PrintText(e, Txt, 170 + X, Qpos, True)
				Txt = Trim(IvTopRec0.code0) : X = (Y - TextWidth(e, Txt)) / 2 : Txt = Trim(IvTopRec0.code0) : PrintText(e, Txt, 170 + X, Qpos + 16, True)
			End If
			If InStr("NHLJ", IvTopRec0.Stat0) > 0 Then
				Txt = "PAYMENT TERMS" : PrintText(e, Txt, 320, Qpos, True)
				PFontBold = True
				' A term above 6 prints as a number of days; otherwise "DUE NOW" prints, except
				' for status J, which gets no term text.
				If Val(IvTopRec0.term0) > 6 Then
					Txt = Trim(IvTopRec0.term0) & " DAYS" : PrintText(e, Txt, 350, Qpos + 16, True)
				Else
					If InStr("J", IvTopRec0.Stat0) = 0 Then Txt = "DUE NOW" : PrintText(e, Txt, 345, Qpos + 16, True)
				End If
				PFontBold = False
			End If
			Dim date1 As Double
			Qpos = 741 : PFontSize = 10
			TextLongprint(e, CompSetup0.invnote10, 425, 18, Qpos, 2, 12, 0)
			Qpos = 766 : PFontSize = 10
			TextLongprint(e, CompSetup0.invnote20, 425, 18, Qpos, 2, 12, 0)
			PFontBold = True
			Qpos = 792 : PFontSize = 10
			If InStr("NHLJ", IvTopRec0.Stat0) > 0 Then
				' Builds a due-day number from 360-day years and 30-day months plus the term; year
				' 2020, month 3 and term 20 give 727200 + 90 + 20 = 727310, before the day part is
				' added.
				date1 = Val(IvTopRec0.IYear0) * 360 + Val(IvTopRec0.IMonth0) * 30 + Val(IvTopRec0.term0)
				' For md0 "M" a whole month (30 or 31, chosen by dateday0) is added; otherwise the
				' invoice day is added.
				If IvTopRec0.md0 = "M" Then
					If CInt(Val(dateday0)) > 30 Then
						date1 = date1 + 31
					Else : date1 = date1 + 30
					End If
				Else : date1 = date1 + Val(IvTopRec0.IDay0)
				End If

				' Balances of 0.04 or less are treated as settled, so no overdue or unpaid note
				' prints for them.
				If Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0) > 0.04 Then
					If todaynumber > date1 Then
						' The red colour applies only when the colour option is on; it is reset to
						' black after the N note and again after the L and H notes.
						If Val(CompSetup0.blueBox0) = 1 Then PForeColor = Color.Red
						If IvTopRec0.Stat0 = "N" Then
							PrintText(e, CompSetup0.overDueNote0, 18, Qpos, True)
							PForeColor = Color.Black
						End If
						If IvTopRec0.Stat0 = "L" Then PrintText(e, CompSetup0.LaybuyNote0, 18, Qpos, True)
						If IvTopRec0.Stat0 = "H" Then PrintText(e, CompSetup0.HireNote0, 18, Qpos, True)
						PForeColor = Color.Black
					Else
						If IvTopRec0.Stat0 = "L" Then PrintText(e, CompSetup0.LaybuyNote0, 18, Qpos, True)
						If IvTopRec0.Stat0 = "N" Then PrintText(e, CompSetup0.notPaidNote0, 18, Qpos, True)
						If IvTopRec0.Stat0 = "H" Then PrintText(e, CompSetup0.HireNote0, 18, Qpos, True)
					End If
				End If
			End If
			If IvTopRec0.Stat0 = "P" Then PrintText(e, CompSetup0.paidNote0, 18, Qpos, True)
			If IvTopRec0.Stat0 = "Q" Then PrintText(e, CompSetup0.QuoteNote0, 18, Qpos, True)
			If IvTopRec0.Stat0 = "E" Then PrintText(e, CompSetup0.EstNote0, 18, Qpos, True)
			If IvTopRec0.Stat0 = "B" Then Txt = "Please Wait For Invoice Before Payment" : PrintText(e, Txt, 18, Qpos, True)
			PFontBold = False

			' The payment area prints for statuses N, H, L, J and S, and for Q or E when
			' PayOptOnQuote0 is "1".
			If InStr("NHLJS", IvTopRec0.Stat0) > 0 Or (CompSetup0.PayOptOnQuote0 = "1" And InStr("QE", IvTopRec0.Stat0) > 0) Then
				Qpos = 820
				Dim Y As Integer
				Dim sigImage As System.Drawing.Bitmap = Nothing
				' HEAD0(13) to HEAD0(16) switch on the four payment image slots: two on the left
				' at x 30 and two on the right at x 420.
				If Trim(HEAD0(13).boldtype0) = "1" Then
					PrintImage(e, payImage1, 30, Qpos, 50, 40)
					PrintPaymenttext(e, 9, 30, Qpos)
				End If
#Disable Warning BC42016 ' Conversion from 'Single' to 'Integer' may cause loss of precision.
				' Sign40 = 1 asks for a stored signature image; status S never uses it.
				Y = Val(CompSetup0.Sign40)
#Enable Warning BC42016 ' Conversion from 'Single' to 'Integer' may cause loss of precision.
				If IvTopRec0.Stat0 = "S" Then Y = 0
				If Y = 1 Then
					' The path is NetPath, then the first four characters of crdate0 as a folder,
					' then Pre and the invoice number padded to four digits; for example, 42
					' becomes "0042". A missing file sets Y back to 0.
					Dim payImageFile As String = NetPath & Mid(IvTopRec0.crdate0, 1, 4) & "\" & Pre & Format(InvNumber, "0000") & ".gif"
					If System.IO.File.Exists(payImageFile) Then
						sigImage = New System.Drawing.Bitmap(payImageFile)
					Else : Y = 0
					End If
				End If
				' The lower-left slot shows payImage2 only when no signature is used; otherwise a
				' signature label prints, with the image if one was loaded.
				If Trim(HEAD0(14).boldtype0) = "1" And Y = 0 Then
					PrintImage(e, payImage2, 30, Qpos + 50, 50, 40) : PrintPaymenttext(e, 10, 30, Qpos + 50)
				Else
					If Y = 1 Then PrintImage(e, sigImage, 90, Qpos + 45, 200, 50)
					PFontBold = True : Txt = "Signature " : PrintText(e, Txt, 20, Qpos + 60, True) : PFontBold = False
				End If
				' Disposing the bitmap after drawing releases the gif file it was loaded from.
				If sigImage IsNot Nothing Then sigImage.Dispose()
				If Trim(HEAD0(15).boldtype0) = "1" Then
					PrintImage(e, payImage3, 420, Qpos, 50, 40)
					PrintPaymenttext(e, 11, 420, Qpos)
				End If
				If Trim(HEAD0(16).boldtype0) = "1" Then
					PrintImage(e, payImage4, 420, Qpos + 50, 50, 40)
					PrintPaymenttext(e, 12, 420, Qpos + 50)
				End If
			End If
		End If
		Qpos = 925 ' ****PRINT SAC
		' The conditions box spans y 920 to 1092; its body text comes from condition.fil through
		' Rub and wraps at 12-point line spacing.
		If printCond = 1 Then
			If Val(CompSetup0.blueBox0) = 1 Then PForeColor = Color.RoyalBlue
			PDrawWidth = 0.8
			PrintRectangle(e, 15, Qpos - 5, 740 + 15, 172, 0, 0)
			PFontName = Trim(CompSetup0.PrintFont0)
			PFontUnderline = False : PForeColor = Color.Black : PFontItalic = False
			PFontSize = 12 : PFontBold = True
			Txt = Trim(CompSetup0.condition0) & "  " : X1 = TextWidth(e, Txt)
			' The heading is centred on x 390 using the width of the text plus two spaces; a width
			' of 200 gives x 290.
			Txt = Trim(CompSetup0.condition0) : PrintText(e, Txt, 390 - X1 / 2, Qpos - 3, True)
			PFontSize = 8 : PFontBold = False
			Qpos = Qpos + 18 : loadfiletext("condition.fil", Rub, 0)
			PFontName = Trim(CompSetup0.PrintFont0)
			TextLongprint(e, Rub, 750 - 15, 30, Qpos, 12, 12, 0)
		End If

		' Setting pageNum to 0 marks the page as complete.
		pageNum = 0
	End Sub
	Sub PrintlongformBoxs(ByVal e As Object, ByVal ivname As String)
		Dim Txt As String
		If Val(CompSetup0.blueBox0) = 1 Then PForeColor = Color.RoyalBlue
		PDrawWidth = 0.8

		PrintRectangle(e, Val(HEAD0(1).width0), Val(HEAD0(1).height0), 255, 34, 0, 5)
		'cut here box and sales 
		If Val(CompSetup0.TwoAddress0) = 1 And Not ivname = "Statement" Then
			PrintRectangle(e, 15, 184, 460, 74, 0, 5) ' 90 -> 75
			PrintRectangle(e, 15, 260, 460, 74, 0, 5)
			PFontName = Trim(CompSetup0.PrintFont0) : PFontSize = 8
			Txt = "2>" : PrintText(e, Txt, -4, 405, True) : Txt = "2>" : PrintText(e, Txt, -4, 780, True)
			Txt = "1>" : PrintText(e, Txt, -4, 329, True) : Txt = "1>" : PrintText(e, Txt, -4, 755, True)
		Else
			PrintRectangle(e, 15, 225, 455, 100, 0, 5) ' 90 -> 75
			PFontName = Trim(CompSetup0.PrintFont0) : PFontSize = 10
			Txt = ">" : PrintText(e, Txt, -4, 370, True) : Txt = ">" : PrintText(e, Txt, -4, 780, True)
		End If
		' The order details box runs from x 485 to 770, with a row every 25 units and a column
		' split at x 630.
		PrintRectangle(e, 485, 200, 285, 150, 0, 0) ' SALS ORDER
		PDrawWidth = 0.4
		PrintLine(e, 485, 225, 770, 225) ' sales
		PrintLine(e, 485, 250, 770, 250) ' cust id
		PrintLine(e, 485, 275, 770, 275) ' ref
		PrintLine(e, 485, 300, 770, 300) ' p->date
		PrintLine(e, 485, 325, 770, 325) ' delivery to 
		PrintLine(e, 630, 200, 630, 350) ' dd to dd
		PDrawWidth = 0.8
		PrintRectangle(e, 15, 367, 755, 633, 0, 0)
		'lines for table
		PDrawWidth = 0.4
		If Not CompSetup0.noPrintQty0 = "1" Then
			' The quantity divider sits at x 75, or at x 15 when QutAjust is 60, and is left out
			' when noPrintQty0 is "1".
			PrintLine(e, 75 - QutAjust, 380, 75 - QutAjust, 380 + 620) ' qty
		End If

		PrintLine(e, 550, 380, 550, 380 + 620)
		PrintLine(e, 630, 380, 630, 380 + 620) ' price
		PrintLine(e, 675, 380, 675, 380 + 620) '%  
		PDrawWidth = 0.8
		' The totals and customer area runs from y 1000 to 1110, split at x 460 and 630, and its
		' left half is divided into three cells.
		PrintRectangle(e, 15, 1000, 755, 110, 0, 0) ' total. customer
		PrintLine(e, 460, 1000, 460, 1000 + 110)
		PDrawWidth = 0.4
		PrintLine(e, 15, 1040, 460, 1040)
		PrintLine(e, 163, 1000, 163, 1000 + 40)
		PrintLine(e, 311, 1000, 311, 1000 + 40)
		PrintLine(e, 460, 1085, 770, 1085)
		PrintLine(e, 630, 1000, 630, 1000 + 110)
		PDrawWidth = 0.8 ' body off total
		PrintRectangle(e, 20, 357, 722 + 20, 21, 0, 4)
		PDrawWidth = 0.5
		PFontSize = 5 : Txt = "Software Copyright garronex.com.au" : PrintText(e, Txt, 15, 1000 + 110, True)
		' Restores 10-point size, the setup font and black so that later printing starts from a
		' known state.
		PFontSize = 10 : PFontName = Trim(CompSetup0.PrintFont0)
		PForeColor = Color.Black
	End Sub
End Class
