''' <summary>
''' Builds HTML markup as a string through HTMLMake, which collects text lines, line breaks and
''' tables into one buffer and returns it either as a bare fragment or wrapped in a page. Tables are
''' staged: StartTable resets the row lists and column settings, the column and row methods fill
''' them, and EndTable renders everything and appends it to the buffer, so StartTable must come
''' first and nothing of a table shows until EndTable. The default font attributes from FontName and
''' FontSize wrap any text that has no closing font tag, so HTMLSpecialFontString output passes
''' through unchanged.
''' </summary>
Module HTMLProducer
    ''' <summary>
    ''' Module-level field, so one PrinterSettings instance is shared by every caller of this
    ''' module.
    ''' </summary>
    Public PrnSettings As New System.Drawing.Printing.PrinterSettings

    Public Enum HTMLColumnAlignment
        Left
        Center
        Right
    End Enum
    Public Enum HTMLFontStyle
        Strong
        Italic
        Normal
    End Enum
    Public Enum HTMLTableBorderStyle
        None
        Solid
    End Enum

    Public Class HTMLMake

        ''' <summary>
        ''' Accumulated output; WriteLine, WriteSpace and EndTable only ever append to it, and Clear
        ''' empties it.
        ''' </summary>
        Private HTMLSource As String

        Private TableHTML As String
        ''' <summary>
        ''' Each entry is one String array holding the cells of one row, in column order.
        ''' </summary>
        Private TableRows As ArrayList
        Private TableInlineRows As ArrayList
        Private TableHeaderWidths() As Integer
        Private TableHeaderCaps() As String
        Private TableHeaderAlignments() As HTMLColumnAlignment
        Private TableBorderStyle As HTMLTableBorderStyle

        ''' <summary>
        ''' The four-quote literal is a single double-quote character, used to quote attribute
        ''' values.
        ''' </summary>
        Private DoubleQuote As String = """"
        ''' <summary>
        ''' Holds the complete attribute text (for example face="Arial"), inserted as-is between
        ''' "&lt;font " and "&gt;".
        ''' </summary>
        Private FFontName As String = ""
        Private FFontSize As String = ""

        Public Sub New()
            Me.Clear()
        End Sub
        ''' <summary>
        ''' Empties the buffer and resets the size to size="2", but leaves any font face set earlier
        ''' in place.
        ''' </summary>
        Public Sub Clear()
            Me.HTMLSource = ""
            Me.FontSize = 2
        End Sub

        Public Function HTMLImageLink(ByVal LinkName As String) As String
            ' Width and height come from HEAD0(0), not from the link, so every image gets the same
            ' size.
            HTMLImageLink = "<img width=" & HEAD0(0).width0 & " height=" & HEAD0(0).height0 & " src=""" & LinkName & """></img>"
        End Function
        ''' <summary>
        ''' A negative FontSize or an empty FontName leaves that attribute out; Normal adds no
        ''' emphasis tags. Str pads non-negative numbers with a leading space, so
        ''' ("Hi","Arial",3,Strong) gives &lt;font face="Arial" size=
        ''' 3&gt;&lt;strong&gt;Hi&lt;/strong&gt;&lt;/font&gt;.
        ''' </summary>
        Public Function HTMLSpecialFontString(ByVal theString As String, Optional ByVal FontName As String = "", Optional ByVal FontSize As Integer = -1, Optional ByVal FontStyle As HTMLFontStyle = HTMLFontStyle.Normal) As String
            HTMLSpecialFontString = "<font "
            If FontName <> "" Then
                HTMLSpecialFontString &= "face=" & Me.DoubleQuote & FontName & Me.DoubleQuote & " "
            End If
            If FontSize > -1 Then
                HTMLSpecialFontString &= "size=" & Str(FontSize) & " "
            End If
            ' Trim drops the trailing space left by the last attribute, or the one after "<font"
            ' when no attribute was added.
            HTMLSpecialFontString = Trim(HTMLSpecialFontString) & ">"
            Select Case FontStyle
                Case HTMLFontStyle.Strong
                    HTMLSpecialFontString &= "<strong>"
                Case HTMLFontStyle.Italic
                    HTMLSpecialFontString &= "<i>"
                Case Else
            End Select
            HTMLSpecialFontString &= theString
            Select Case FontStyle
                Case HTMLFontStyle.Strong
                    HTMLSpecialFontString &= "</strong>"
                Case HTMLFontStyle.Italic
                    HTMLSpecialFontString &= "</i>"
                Case Else
            End Select
            HTMLSpecialFontString &= "</font>"
        End Function
        ''' <summary>
        ''' Must run before TableAddRow or TableAddInlineRow, because it creates the row lists they
        ''' add to. The defaults are one column 20% wide, one empty caption and one Left alignment.
        ''' </summary>
        Public Sub StartTable(Optional ByVal BorderStyle As HTMLTableBorderStyle = HTMLTableBorderStyle.Solid)

            Me.TableHTML = ""
            Me.TableRows = New System.Collections.ArrayList
            Me.TableInlineRows = New System.Collections.ArrayList
            ReDim Me.TableHeaderWidths(0)
            Me.TableHeaderWidths(0) = 20
            ReDim TableHeaderCaps(0)
            Me.TableHeaderCaps(0) = ""
            ReDim Me.TableHeaderAlignments(0)
            Me.TableBorderStyle = BorderStyle
        End Sub
        ''' <summary>
        ''' With no arguments the array is empty (UBound -1), so every column falls back to 10% in
        ''' EndTable.
        ''' </summary>
        Public Sub ColumnHeaderWidths(ByVal ParamArray ColumnWidths() As Integer)
            Me.TableHeaderWidths = ColumnWidths
        End Sub
        Public Sub ColumnHeaderAlignments(ByVal ParamArray ColumnAlignments() As HTMLColumnAlignment)
            Me.TableHeaderAlignments = ColumnAlignments
        End Sub
        Public Sub TableHeaderCaptions(ByVal ParamArray HeaderValues() As String)
            Me.TableHeaderCaps = HeaderValues
        End Sub
        Public Sub TableAddRow(ByVal ParamArray ColumnValues() As String)
            Dim workarr1() As String = ColumnValues
            Me.TableRows.Add(workarr1)
        End Sub
        ''' <summary>
        ''' Inline rows are not rendered as rows; EndTable stacks them vertically inside a single
        ''' table row.
        ''' </summary>
        Public Sub TableAddInlineRow(ByVal ParamArray ColumnValues() As String)
            Dim workarr1() As String = ColumnValues
            Me.TableInlineRows.Add(workarr1)
        End Sub
        Public Sub WriteSpace()
            HTMLSource &= "<br>"
        End Sub
        ''' <summary>
        ''' A line that already holds "&lt;/font&gt;" is kept as-is; any other line is wrapped in
        ''' the current default font.
        ''' </summary>
        Public Sub WriteLine(ByVal Line As String)
            Dim cleanFont As String
            If Line.Contains("</font>") Then
                cleanFont = Line
            Else
                cleanFont = "<font " & FFontName & " " & FFontSize & ">" & Line & "</font>"
            End If
            HTMLSource &= cleanFont & "<br>"
        End Sub
        Public Sub EndTable()
            Dim rowCount As Integer
            Dim workarr As System.Array
            Dim itemCount As Integer
            Dim headerCount As Integer
            Dim ColumnWidth As Integer
            Dim align As HTMLColumnAlignment
            Dim alignment As String
            Dim cleanFont As String, workItem As String
            Dim BorderStyle As String = ""
            ' Any style other than Solid leaves out the border attribute.
            If TableBorderStyle = HTMLTableBorderStyle.Solid Then
                BorderStyle = "border=1"
            End If
            TableHTML = "<table " & BorderStyle & " bordercolordark=" & Me.DoubleQuote & "#0000FF" & Me.DoubleQuote & " bordercolorlight=" & Me.DoubleQuote & "#FFFFFF" & Me.DoubleQuote & " cellpadding=0 cellspacing=0 width=100%>"

            ' The header is built only when there are at least two captions (UBound above 0); a
            ' single caption is skipped.
            If UBound(Me.TableHeaderCaps) > 0 Then
                itemCount = UBound(Me.TableHeaderCaps)
                For headerCount = 0 To itemCount
                    ' Columns beyond the configured widths get 10% and columns beyond the
                    ' alignments get Left. For example, widths (30,70) with three columns give
                    ' 30%, 70% and 10%.
                    If headerCount <= UBound(Me.TableHeaderWidths) Then
                        ColumnWidth = Me.TableHeaderWidths(headerCount)
                    Else
                        ColumnWidth = 10
                    End If
                    If headerCount <= UBound(TableHeaderAlignments) Then
                        align = Me.TableHeaderAlignments(headerCount)
                    Else
                        align = HTMLColumnAlignment.Left
                    End If
                    ' The enum name in lower case becomes the attribute value, for example Center
                    ' gives align="center".
                    alignment = " align=" & Me.DoubleQuote & align.ToString.ToLower & Me.DoubleQuote
                    workItem = Me.TableHeaderCaps(headerCount)
                    If workItem.Contains("</font>") Then
                        cleanFont = " &nbsp; " & workItem & " &nbsp;"
                    Else
                        cleanFont = "<font " & FFontName & " " & FFontSize & "> &nbsp; " & workItem & " &nbsp;</font>"
                    End If
                    Me.TableHTML &= "<th nowrap width=" & CStr(ColumnWidth) & "%" & alignment & ">" & cleanFont & "</th>"

                Next
            End If
            For rowCount = 0 To TableRows.Count - 1
                workarr = Me.TableRows(rowCount)
                TableHTML &= "<tr>"
                ' workItem.Contains fails on a Nothing cell, so every value passed to TableAddRow
                ' must be a string.
                For itemCount = 0 To UBound(workarr)
                    If itemCount <= UBound(Me.TableHeaderWidths) Then
                        ColumnWidth = Me.TableHeaderWidths(itemCount)
                    Else
                        ColumnWidth = 10
                    End If
                    If itemCount <= UBound(TableHeaderAlignments) Then
                        align = Me.TableHeaderAlignments(itemCount)
                    Else
                        align = HTMLColumnAlignment.Left
                    End If
                    alignment = " align=" & Me.DoubleQuote & align.ToString.ToLower & Me.DoubleQuote
                    workItem = workarr(itemCount)
                    If workItem.Contains("</font>") Then
                        cleanFont = workItem
                    Else
                        cleanFont = "<font " & FFontName & " " & FFontSize & ">" & workItem & " &nbsp;</font>"
                    End If
                    Me.TableHTML &= "<td nowrap width=" & CStr(ColumnWidth) & "%" & alignment & ">&nbsp;" & cleanFont & "</td>"
                Next
                Me.TableHTML &= "</tr>"
            Next
            ' All inline rows go into one <tr>: the cell for column i collects the i-th value of
            ' each inline row, each followed by <br>. For example, rows ("a","b") and ("c") give
            ' column 0 the lines a and c, and column 1 only b.
            If Me.TableInlineRows.Count > 0 Then
                Dim tempCell As New ArrayList
                Me.TableHTML &= "<tr>"
                Dim workItem1, cleanFont1 As String
                For rowCount = 0 To Me.TableInlineRows.Count - 1
                    workarr = Me.TableInlineRows(rowCount)
                    For itemCount = 0 To UBound(workarr)
                        ' itemCount rises by one from 0, so adding a single slot is enough to
                        ' reach the longest row so far.
                        If tempCell.Count < itemCount + 1 Then
                            tempCell.Add("")
                        End If
                        workItem1 = tempCell(itemCount)
                        cleanFont1 = workarr(itemCount)
                        ' In Visual Basic an empty string equals Nothing, so both "" and Nothing
                        ' become a space and the cell keeps its line.
                        If cleanFont1 = Nothing Then cleanFont1 = " "
                        workItem = cleanFont1
                        If workItem.Contains("</font>") Then
                            cleanFont = workItem
                        Else
                            cleanFont = "<font " & FFontName & " " & FFontSize & ">" & workItem & "</font>"
                        End If
                        workItem1 = workItem1 & "&nbsp;" & cleanFont & " &nbsp;<br>"
                        tempCell(itemCount) = workItem1
                    Next
                Next
                ' Widths and alignments are looked up by column index here; rowCount counts
                ' columns of the combined row.
                For rowCount = 0 To tempCell.Count - 1
                    If rowCount <= UBound(Me.TableHeaderWidths) Then
                        ColumnWidth = Me.TableHeaderWidths(rowCount)
                    Else
                        ColumnWidth = 10
                    End If
                    If rowCount <= UBound(TableHeaderAlignments) Then
                        align = Me.TableHeaderAlignments(rowCount)
                    Else
                        align = HTMLColumnAlignment.Left
                    End If
                    alignment = " align=" & Me.DoubleQuote & align.ToString.ToLower & Me.DoubleQuote
                    Me.TableHTML &= "<td nowrap width=" & CStr(ColumnWidth) & "%" & alignment & ">" & CStr(tempCell(rowCount)) & "</td>"
                Next
            End If
            Me.TableHTML &= "</table>"
            ' The finished table becomes part of the output only at this point.
            HTMLSource &= TableHTML
        End Sub
        Public ReadOnly Property HTMLWithoutBody() As String
            Get
                HTMLWithoutBody = Me.HTMLSource
            End Get
        End Property
        Public ReadOnly Property HTML() As String
            Get
                ' Adds a horizontal rule before the content; HTMLWithoutBody returns the same
                ' content without the page wrapper.
                HTML = "<html> <body> <HR>" & Me.HTMLSource & "</body></html>"
            End Get
        End Property
        Public WriteOnly Property FontName() As String
            Set(ByVal Value As String)
                ' An empty name clears the face attribute, so later text uses only the size.
                If Value = "" Then
                    Me.FFontName = ""
                Else
                    Me.FFontName = "face=" & Me.DoubleQuote & Value & Me.DoubleQuote
                End If
            End Set
        End Property
        Public WriteOnly Property FontSize() As Integer
            Set(ByVal Value As Integer)
                ' The value is always quoted and always included, since Clear sets it to 2 at
                ' construction.
                Me.FFontSize = "size=" & Me.DoubleQuote & Value & Me.DoubleQuote
            End Set
        End Property

    End Class
End Module
