' Builds an HTML fragment in a string buffer from text lines, line breaks and tables, then returns
' it bare or wrapped in a page. A table is built in order: StartTable resets the table state, the
' column setters and row adders fill it, and EndTable renders it and appends the markup to the
' buffer. The font face and size are kept as ready-made attribute strings and applied to any text
' that does not already contain a closing font tag.
Imports System.Drawing.Printing

Module HTMLProducer
	Public PrnSettings As New PrinterSettings

	Public Enum HTMLColumnAlignment
		Left
		Center
		Right
	End Enum

	Public Enum HTMLTableBorderStyle
		None
		Solid
	End Enum

	Public Enum HTMLFontStyle
		Strong
		Italic
		Normal
	End Enum

	Public Class HTMLMake
		Private HTMLSource As String
		Private TableHTML As String

		Private TableRows, TableInlineRows As ArrayList

		Private TableHeaderWidths() As Integer
		Private TableHeaderCaps() As String
		Private TableHeaderAlignments() As HTMLColumnAlignment
		Private TableBorderStyle As HTMLTableBorderStyle

		Private DoubleQuote As String = """"

		Private FFontName As String = ""
		Private FFontSize As String = ""

		Public Sub New()
			Clear()
		End Sub

		''' <summary>
		''' Empties the buffer and resets the default size to 2, but leaves any font face set
		''' earlier.
		''' </summary>
		Public Sub Clear()
			HTMLSource = ""
			FontSize = 2
		End Sub

		Public Function HTMLImageLink(ByVal LinkName As String) As String
			' Width and height come from the first element of HEAD0; the link name is wrapped in
			' double quotes.
			Return "<img width=" & HEAD0(0).width0 & " height=" & HEAD0(0).height0 & " src=" & """" & LinkName & """" & "></img>"
		End Function

		''' <summary>
		''' Str puts a leading space before non-negative numbers, so FontName "Arial", FontSize 3
		''' and Strong give &lt;font face="Arial" size=
		''' 3&gt;&lt;strong&gt;text&lt;/strong&gt;&lt;/font&gt;. With no name or size the tag is
		''' just &lt;font&gt;.
		''' </summary>
		Public Function HTMLSpecialFontString(ByVal theString As String, Optional ByVal FontName As String = "", Optional ByVal FontSize As Integer = -1, Optional ByVal FontStyle As HTMLFontStyle = HTMLFontStyle.Normal) As String
			Dim StartFontString As String = "<font "
			If FontName <> "" Then StartFontString &= "face=" & DoubleQuote & FontName & DoubleQuote & " "
			If FontSize > -1 Then StartFontString &= "size=" & Str(FontSize) & " "
			StartFontString = Trim(StartFontString) & ">"

			If FontStyle <> HTMLFontStyle.Normal Then
				Select Case FontStyle
					Case HTMLFontStyle.Italic
						StartFontString &= "<i>"
					Case HTMLFontStyle.Strong
						StartFontString &= "<strong>"
				End Select
			End If

			StartFontString &= theString

			If FontStyle <> HTMLFontStyle.Normal Then
				Select Case FontStyle
					Case HTMLFontStyle.Italic
						StartFontString &= "</i>"
					Case HTMLFontStyle.Strong
						StartFontString &= "</strong>"
				End Select
			End If

			Return StartFontString & "</font>"
		End Function

		''' <summary>
		''' Must be called before adding rows or calling EndTable, because it creates the row lists.
		''' The defaults are one column of width 20, one empty caption and left alignment.
		''' </summary>
		Public Sub StartTable(Optional ByVal BorderStyle As HTMLTableBorderStyle = HTMLTableBorderStyle.Solid)
			TableHTML = ""
			TableRows = New ArrayList
			TableInlineRows = New ArrayList
			TableHeaderWidths = New Integer() {20}
			TableHeaderCaps = New String() {""}
			TableHeaderAlignments = New HTMLColumnAlignment() {HTMLColumnAlignment.Left}
			TableBorderStyle = BorderStyle
		End Sub

		''' <summary>
		''' The ParamArray array replaces the previous widths as a whole, and each value is a
		''' percentage.
		''' </summary>
		Public Sub ColumnHeaderWidths(ByVal ParamArray ColumnWidths() As Integer)
			TableHeaderWidths = ColumnWidths
		End Sub

		Public Sub ColumnHeaderAlignments(ByVal ParamArray ColumnAlignments() As HTMLColumnAlignment)
			TableHeaderAlignments = ColumnAlignments
		End Sub

		Public Sub TableHeaderCaptions(ByVal ParamArray HeaderValues() As String)
			TableHeaderCaps = HeaderValues
		End Sub

		''' <summary>
		''' Each row keeps its own array, so rows may have different column counts.
		''' </summary>
		Public Sub TableAddRow(ByVal ParamArray ColumnValues() As String)
			TableRows.Add(ColumnValues)
		End Sub

		Public Sub TableAddInlineRow(ByVal ParamArray ColumnValues() As String)
			TableInlineRows.Add(ColumnValues)
		End Sub

		Public Sub WriteSpace()
			HTMLSource &= "<br>"
		End Sub

		''' <summary>
		''' Text that already holds a closing font tag is taken as pre-formatted and skips the
		''' default face and size.
		''' </summary>
		Public Sub WriteLine(ByVal Line As String)
			Dim LinetoWrite As String
			If Line.Contains("</font>") Then
				LinetoWrite = Line
			Else
				LinetoWrite = "<font " & FFontName & " " & FFontSize & ">" & Line & "</font>"
			End If
			HTMLSource &= LinetoWrite & "<br>"
		End Sub

		Public Sub EndTable()
			Dim ColWidth As Integer
			Dim Align As HTMLColumnAlignment
			Dim ColAlign As String
			Dim i, Col As Integer

			Dim TableBorderstring As String
			TableBorderstring = ""
			If TableBorderStyle = HTMLTableBorderStyle.Solid Then
				TableBorderstring = "border=1"
			End If

			TableHTML = "<table " & TableBorderstring & " bordercolordark=" & DoubleQuote & "#0000FF" & DoubleQuote & " bordercolorlight=" & DoubleQuote & "#FFFFFF" & DoubleQuote & " cellpadding=0 cellspacing=0 width=100%>"
			' Headers are only rendered when there are at least two captions. The default single
			' empty caption and any lone caption produce no header cells.
			If UBound(TableHeaderCaps) > 0 Then

				Dim ColumnHtml As String
				For Col = 0 To UBound(TableHeaderCaps)
					' Columns past the end of the width or alignment arrays fall back to 10% and
					' Left. With widths {30,70}, a third column gets 10%.
					If Col <= UBound(TableHeaderWidths) Then ColWidth = TableHeaderWidths(Col) Else ColWidth = 10
					If Col <= UBound(TableHeaderAlignments) Then Align = TableHeaderAlignments(Col) Else Align = HTMLColumnAlignment.Left
					ColAlign = " align=" & DoubleQuote & Align.ToString.ToLower & DoubleQuote

					Dim theHeading As String = TableHeaderCaps(Col)
					If theHeading.Contains("</font>") Then
						ColumnHtml = " &nbsp; " & theHeading & " &nbsp;"
					Else
						ColumnHtml = "<font " & FFontName & " " & FFontSize & "> &nbsp; " & theHeading & " &nbsp;</font>"
					End If

					TableHTML &= "<th nowrap width=" & ColWidth & "%" & ColAlign & ">" & ColumnHtml & "</th>"
				Next
			End If

			For i = 0 To TableRows.Count - 1
				Dim theArr As Array = TableRows(i)
				TableHTML &= "<tr>"
				' The number of cells comes from each row's own length, not from the captions.
				For Col = 0 To UBound(theArr)
					If Col <= UBound(TableHeaderWidths) Then ColWidth = TableHeaderWidths(Col) Else ColWidth = 10
					If Col <= UBound(TableHeaderAlignments) Then Align = TableHeaderAlignments(Col) Else Align = HTMLColumnAlignment.Left
					ColAlign = " align=" & DoubleQuote & Align.ToString.ToLower & DoubleQuote
					Dim columnValue, boldColumn As String
					columnValue = CType(theArr(Col), String)

					If columnValue.Contains("</font>") Then
						boldColumn = columnValue
					Else
						boldColumn = "<font " & FFontName & " " & FFontSize & ">" & columnValue & " &nbsp;</font>"
					End If

					TableHTML &= "<td nowrap width=" & ColWidth & "%" & ColAlign & ">&nbsp;" & boldColumn & "</td>"
				Next

				TableHTML &= "</tr>"
			Next

			' All inline rows are merged into a single table row, with each column's values
			' stacked and separated by <br>. Rows ("a","b") and ("c") give column 0 "a" then "c",
			' and column 1 just "b".
			If TableInlineRows.Count > 0 Then
				Dim finalRowArr As New ArrayList()

				TableHTML &= "<tr>"

				'Get the rows
				For i = 0 To TableInlineRows.Count - 1
					Dim InlineArray As Array = TableInlineRows(i)
					For Col = 0 To UBound(InlineArray)

						'If value is not inserted in the array, add a blank
						If finalRowArr.Count < Col + 1 Then finalRowArr.Add("")

						Dim linebr As String = finalRowArr(Col)
						Dim columnValue As String
						Dim nextColumn As String
						columnValue = CType(InlineArray(Col), String)
						' In VB an empty string compares equal to Nothing, so both become a single
						' space.
						If columnValue = Nothing Then columnValue = " "

						If columnValue.Contains("</font>") Then
							nextColumn = columnValue
						Else
							nextColumn = "<font " & FFontName & " " & FFontSize & ">" & columnValue & "</font>"
						End If

						linebr &= "&nbsp;" & nextColumn & " &nbsp;<br>"

						finalRowArr(Col) = linebr
					Next
				Next

				'Put the rows
				For Col = 0 To finalRowArr.Count - 1
					If Col <= UBound(TableHeaderWidths) Then ColWidth = TableHeaderWidths(Col) Else ColWidth = 10
					If Col <= UBound(TableHeaderAlignments) Then Align = TableHeaderAlignments(Col) Else Align = HTMLColumnAlignment.Left
					ColAlign = " align=" & DoubleQuote & Align.ToString.ToLower & DoubleQuote
					TableHTML &= "<td nowrap width=" & ColWidth & "%" & ColAlign & ">" & finalRowArr(Col) & "</td>"
				Next
			End If
			TableHTML &= "</table>"
			' The finished table is appended to the main buffer after any text written before it.
			HTMLSource &= TableHTML
		End Sub

		Public ReadOnly Property HTMLWithoutBody() As String
			Get
				Return HTMLSource
			End Get
		End Property

		Public ReadOnly Property HTML() As String
			Get
				' Wraps the buffer in html and body tags, with a horizontal rule before the
				' content.
				Return "<html> <body> <HR>" & HTMLSource & "</body></html>"
			End Get
		End Property

		Public WriteOnly Property FontName() As String
			Set(ByVal Value As String)
				' An empty name clears the face attribute, so later text uses the browser's
				' default font.
				If Value = "" Then
					FFontName = ""
				Else
					FFontName = "face=" & DoubleQuote & Value & DoubleQuote
				End If
			End Set
		End Property

		Public WriteOnly Property FontSize() As Integer
			Set(ByVal Value As Integer)
				' The size is quoted, so the default gives size="2".
				FFontSize = "size=" & DoubleQuote & Value & DoubleQuote
			End Set
		End Property

	End Class

End Module
