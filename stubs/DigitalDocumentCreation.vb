' Stand-in for RareFind.DigitalDocumentCreation (the RareFind "Graphics" virtual printer that turns drawing
' calls into PDF, HTML, Word, image, Excel and XML files), which no package registry here serves. A plain
' renderer with only the members the program and its designers use: the drawing calls that reach it
' through Printing.PrintGraphicsWrapper (DrawString, MeasureString, DrawLine, DrawRectangle,
' FillRectangle, DrawImage) are kept page by page between BeginDoc/BeginPage/EndPage/EndDoc, and EndDoc
' writes them to the Save.FileName of the selected format: PDF through the PDFsharp package (fonts from
' the Debian package fonts-dejavu-core), JPEG images of the pages, HTML with the text placed as on the
' page, Word as RTF text, Excel as tab-separated rows, XML as a list of the drawing calls.
' The dialogs and licence of the real printer are not there: ShowPropertiesDialog, ShowProgressDialog,
' SilentMode, LicenseKey, ViewCreatedFile and OpenFolder are kept but do nothing.

Namespace RareFind.DigitalDocumentCreation

    ''' <summary>The output formats (several spellings of one format name the same value); the program
    ''' selects PDF as 0.</summary>
    Public Enum DocumentFormats
        PDF = 0
        dfPDF = 0
        HTML = 1
        dfHtml = 1
        JPG = 2
        Jpeg = 2
        Image = 2
        dfImage = 2
        XLS = 3
        EXCEL = 3
        dfXls = 3
        DOC = 4
        Word = 4
        dfDoc = 4
        XML = 5
    End Enum

    ''' <summary>Where a format's file goes.</summary>
    Public Class SaveProperties
        Public Property FileName As String = ""
        Public Property ViewCreatedFile As Boolean
        Public Property OpenFolder As Boolean
        Public Property CreateNewFolder As Boolean
    End Class

    Public Class PageInfo
    End Class

    Public Class DocumentProperties
    End Class

    Public Class ImageProperties
    End Class

    ''' <summary>What every format's properties have. Setting Save (or HTML's Pages, Navigator, StyleSheet) to Nothing, as an empty designer resource does, keeps the default.</summary>
    Public Class Main
        Private _save As New SaveProperties

        Public Property PageProperties As PageInfo

        Public Property Save As SaveProperties
            Get
                Return _save
            End Get
            Set(value As SaveProperties)
                If value IsNot Nothing Then _save = value
            End Set
        End Property
    End Class

    ''' <summary>The virtual printer.</summary>
    Public Class Graphics
        Inherits System.ComponentModel.Component

        ' Drawing units are those of a printer page (1/100 inch); a page is A4.
        Friend Const PageWidth As Integer = 827
        Friend Const PageHeight As Integer = 1169

        Public ReadOnly Property DOCProperties As New WordDocument.DOCFormat
        Public ReadOnly Property ExcelProperties As New ExcelDocument.ExcelFormat
        Public ReadOnly Property HTMLProperties As New HTMLDocument.HTMLFormat
        Public ReadOnly Property ImageProperties As New Images.ImageFormat
        Public ReadOnly Property PDFProperties As New PDFDocument.PDFFormat
        Public ReadOnly Property XMLProperties As New XMLDocument.XMLFormat
        Public Property SelectedFormat As DocumentFormats = DocumentFormats.PDF
        Public Property LicenseKey As String = ""
        Public Property OutputToStream As Boolean
        Public Property ShowProgressDialog As Boolean
        Public Property ShowPropertiesDialog As Boolean
        Public Property SilentMode As Boolean
        Public Property UserStream As IO.Stream

        Private pages As New List(Of List(Of DrawOp))
        Private current As List(Of DrawOp)
        Private Shared measurer As System.Drawing.Graphics

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Sub BeginDoc()
            pages = New List(Of List(Of DrawOp))
            current = Nothing
        End Sub

        Public Sub BeginPage()
            current = New List(Of DrawOp)
            pages.Add(current)
        End Sub

        Public Sub EndPage()
        End Sub

        ''' <summary>Writes the pages to the selected format's Save.FileName.</summary>
        Public Sub EndDoc()
            Dim props As Main = FormatProperties()
            ' The program writes Windows paths; on other systems their backslashes are folder separators.
            Dim file As String = props.Save.FileName.Replace("\"c, IO.Path.DirectorySeparatorChar)
            Dim folder As String = IO.Path.GetDirectoryName(file)
            If folder <> "" Then IO.Directory.CreateDirectory(folder)
            Select Case SelectedFormat
                Case DocumentFormats.PDF : Output.WritePdf(pages, file)
                Case DocumentFormats.JPG : Output.WriteImages(pages, file)
                Case DocumentFormats.HTML : Output.WriteHtml(pages, file, HTMLProperties)
                Case DocumentFormats.DOC : Output.WriteRtf(pages, file)
                Case DocumentFormats.XLS : Output.WriteTabbed(pages, file)
                Case DocumentFormats.XML : Output.WriteXml(pages, file)
            End Select
        End Sub

        Private Function FormatProperties() As Main
            Select Case SelectedFormat
                Case DocumentFormats.DOC : Return DOCProperties
                Case DocumentFormats.HTML : Return HTMLProperties
                Case DocumentFormats.JPG : Return ImageProperties
                Case DocumentFormats.XLS : Return ExcelProperties
                Case DocumentFormats.XML : Return XMLProperties
                Case Else : Return PDFProperties
            End Select
        End Function

        Private Sub Add(ByVal op As DrawOp)
            If current Is Nothing Then BeginPage()
            current.Add(op)
        End Sub

        Public Sub DrawString(ByVal s As String, ByVal font As Font, ByVal brush As Brush, ByVal x As Single, ByVal y As Single)
            Add(New DrawOp With {.Kind = OpKind.Text, .Text = If(s, ""), .Font = CType(font.Clone(), Font), .Color = ColorOf(brush), .X = x, .Y = y})
        End Sub

        Public Function MeasureString(ByVal s As String, ByVal font As Font) As SizeF
            If measurer Is Nothing Then
                Dim bmp As New Bitmap(1, 1)
                bmp.SetResolution(100, 100)
                measurer = System.Drawing.Graphics.FromImage(bmp)
            End If
            Return measurer.MeasureString(s, font)
        End Function

        Public Sub DrawLine(ByVal pen As Pen, ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single)
            Add(New DrawOp With {.Kind = OpKind.Line, .Color = pen.Color, .PenWidth = pen.Width, .Dash = pen.DashStyle, .X = x1, .Y = y1, .X2 = x2, .Y2 = y2})
        End Sub

        Public Sub DrawRectangle(ByVal pen As Pen, ByVal x As Single, ByVal y As Single, ByVal width As Single, ByVal height As Single)
            Add(New DrawOp With {.Kind = OpKind.Frame, .Color = pen.Color, .PenWidth = pen.Width, .Dash = pen.DashStyle, .X = x, .Y = y, .W = width, .H = height})
        End Sub

        Public Sub FillRectangle(ByVal brush As Brush, ByVal x As Single, ByVal y As Single, ByVal width As Single, ByVal height As Single)
            Add(New DrawOp With {.Kind = OpKind.Fill, .Color = ColorOf(brush), .X = x, .Y = y, .W = width, .H = height})
        End Sub

        Public Sub DrawImage(ByVal image As Image, ByVal x As Single, ByVal y As Single, ByVal width As Single, ByVal height As Single)
            Add(New DrawOp With {.Kind = OpKind.Picture, .Image = New Bitmap(image), .X = x, .Y = y, .W = width, .H = height})
        End Sub

        Private Shared Function ColorOf(ByVal brush As Brush) As Color
            Dim solid As SolidBrush = TryCast(brush, SolidBrush)
            If solid IsNot Nothing Then Return solid.Color
            Dim hatch As Drawing2D.HatchBrush = TryCast(brush, Drawing2D.HatchBrush)
            If hatch IsNot Nothing Then Return hatch.ForegroundColor
            Return Color.Black
        End Function

    End Class

    Friend Enum OpKind
        Text
        Line
        Frame
        Fill
        Picture
    End Enum

    ''' <summary>One drawing call kept for the output.</summary>
    Friend Class DrawOp
        Public Kind As OpKind
        Public Text As String
        Public Font As Font
        Public Color As Color
        Public PenWidth As Single
        Public Dash As Drawing2D.DashStyle
        Public Image As Bitmap
        Public X, Y, X2, Y2, W, H As Single
    End Class

    ''' <summary>Writes kept pages in each format.</summary>
    Friend Module Output

        ' Draws one page on a bitmap (100 dots an inch, so one drawing unit is one pixel).
        Function PageBitmap(ByVal ops As List(Of DrawOp)) As Bitmap
            Dim bmp As New Bitmap(Graphics.PageWidth, Graphics.PageHeight)
            bmp.SetResolution(100, 100)
            Using g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(bmp)
                g.Clear(Color.White)
                g.PageUnit = GraphicsUnit.Pixel
                For Each op As DrawOp In ops
                    Select Case op.Kind
                        Case OpKind.Text
                            Using b As New SolidBrush(op.Color)
                                g.DrawString(op.Text, op.Font, b, op.X, op.Y)
                            End Using
                        Case OpKind.Line
                            Using p As New Pen(op.Color, op.PenWidth) With {.DashStyle = op.Dash}
                                g.DrawLine(p, op.X, op.Y, op.X2, op.Y2)
                            End Using
                        Case OpKind.Frame
                            Using p As New Pen(op.Color, op.PenWidth) With {.DashStyle = op.Dash}
                                g.DrawRectangle(p, op.X, op.Y, op.W, op.H)
                            End Using
                        Case OpKind.Fill
                            Using b As New SolidBrush(op.Color)
                                g.FillRectangle(b, op.X, op.Y, op.W, op.H)
                            End Using
                        Case OpKind.Picture
                            g.DrawImage(op.Image, op.X, op.Y, op.W, op.H)
                    End Select
                Next
            End Using
            Return bmp
        End Function

        ' The file of page n: the file itself for page 1, then name-2.ext, name-3.ext ...
        Function PageFile(ByVal file As String, ByVal n As Integer) As String
            If n = 1 Then Return file
            Return IO.Path.Combine(IO.Path.GetDirectoryName(file), IO.Path.GetFileNameWithoutExtension(file) & "-" & n & IO.Path.GetExtension(file))
        End Function

        Sub WriteImages(ByVal pages As List(Of List(Of DrawOp)), ByVal file As String)
            For n As Integer = 1 To pages.Count
                Using bmp As Bitmap = PageBitmap(pages(n - 1))
                    bmp.Save(PageFile(file, n), Imaging.ImageFormat.Jpeg)
                End Using
            Next
        End Sub

        ' The text of a page as rows (texts whose tops are within 5 units), each row left to right.
        Function Rows(ByVal ops As List(Of DrawOp)) As List(Of List(Of DrawOp))
            Dim texts As New List(Of DrawOp)
            For Each op As DrawOp In ops
                If op.Kind = OpKind.Text AndAlso op.Text IsNot Nothing AndAlso op.Text.Trim() <> "" Then texts.Add(op)
            Next
            texts.Sort(Function(a, b) If(a.Y = b.Y, a.X.CompareTo(b.X), a.Y.CompareTo(b.Y)))
            Dim result As New List(Of List(Of DrawOp))
            For Each t As DrawOp In texts
                If result.Count = 0 OrElse t.Y - result(result.Count - 1)(0).Y > 5 Then result.Add(New List(Of DrawOp))
                result(result.Count - 1).Add(t)
            Next
            For Each r As List(Of DrawOp) In result
                r.Sort(Function(a, b) a.X.CompareTo(b.X))
            Next
            Return result
        End Function

        ' Excel: one line per row of text, cells separated by tabs, pages one after another.
        Sub WriteTabbed(ByVal pages As List(Of List(Of DrawOp)), ByVal file As String)
            Dim sb As New System.Text.StringBuilder
            For Each page As List(Of DrawOp) In pages
                For Each r As List(Of DrawOp) In Rows(page)
                    Dim cells As New List(Of String)
                    For Each t As DrawOp In r
                        cells.Add(t.Text.Trim().Replace(vbTab, " "))
                    Next
                    sb.Append(String.Join(vbTab, cells.ToArray())).Append(vbCrLf)
                Next
            Next
            IO.File.WriteAllText(file, sb.ToString(), System.Text.Encoding.UTF8)
        End Sub

        Private Function RtfText(ByVal s As String) As String
            Dim sb As New System.Text.StringBuilder
            For Each c As Char In s
                Select Case c
                    Case "\"c, "{"c, "}"c : sb.Append("\"c).Append(c)
                    Case Else
                        If AscW(c) > 127 Then sb.Append("\u").Append(AscW(c)).Append("?") Else sb.Append(c)
                End Select
            Next
            Return sb.ToString()
        End Function

        ' Word: an RTF document with the rows of text, a tab between texts of a row, a page break between pages.
        Sub WriteRtf(ByVal pages As List(Of List(Of DrawOp)), ByVal file As String)
            Dim sb As New System.Text.StringBuilder("{\rtf1\ansi\deff0{\fonttbl{\f0 Arial;}}\fs20" & vbCrLf)
            For n As Integer = 0 To pages.Count - 1
                If n > 0 Then sb.Append("\page" & vbCrLf)
                For Each r As List(Of DrawOp) In Rows(pages(n))
                    Dim first As Boolean = True
                    For Each t As DrawOp In r
                        If Not first Then sb.Append("\tab ")
                        If t.Font.Bold Then sb.Append("{\b ")
                        sb.Append(RtfText(t.Text.Trim()))
                        If t.Font.Bold Then sb.Append("}")
                        first = False
                    Next
                    sb.Append("\par" & vbCrLf)
                Next
            Next
            sb.Append("}")
            IO.File.WriteAllText(file, sb.ToString(), System.Text.Encoding.ASCII)
        End Sub

        Private Function Css(ByVal c As Color) As String
            Return "#" & c.R.ToString("x2") & c.G.ToString("x2") & c.B.ToString("x2")
        End Function

        ' HTML: each page a box of the page's size with the texts, boxes and lines placed as on the page;
        ' pictures are saved as PNG files in HTMLProperties.ImageFolder (or beside the file).
        Sub WriteHtml(ByVal pages As List(Of List(Of DrawOp)), ByVal file As String, ByVal props As HTMLDocument.HTMLFormat)
            Dim imageFolder As String = If(props.ImageFolder <> "", props.ImageFolder.Replace("\"c, IO.Path.DirectorySeparatorChar), IO.Path.GetDirectoryName(file))
            If imageFolder <> "" Then IO.Directory.CreateDirectory(imageFolder)
            Dim baseName As String = IO.Path.GetFileNameWithoutExtension(file)
            Dim pictures As Integer = 0
            Dim sb As New System.Text.StringBuilder("<html><head><meta charset=""utf-8""></head><body>" & vbCrLf)
            For n As Integer = 0 To pages.Count - 1
                If n > 0 AndAlso props.Pages.PageEndLines Then sb.Append("<hr>" & vbCrLf)
                sb.AppendFormat("<div style=""position:relative;width:{0}px;height:{1}px;"">", Graphics.PageWidth, Graphics.PageHeight).Append(vbCrLf)
                For Each op As DrawOp In pages(n)
                    Select Case op.Kind
                        Case OpKind.Text
                            sb.AppendFormat("<div style=""position:absolute;left:{0}px;top:{1}px;white-space:pre;font-family:'{2}';font-size:{3}pt;color:{4};{5}{6}"">{7}</div>",
                                CInt(op.X), CInt(op.Y), op.Font.Name, op.Font.SizeInPoints.ToString(Globalization.CultureInfo.InvariantCulture), Css(op.Color),
                                If(op.Font.Bold, "font-weight:bold;", ""), If(op.Font.Italic, "font-style:italic;", ""), Net.WebUtility.HtmlEncode(op.Text)).Append(vbCrLf)
                        Case OpKind.Fill
                            sb.AppendFormat("<div style=""position:absolute;left:{0}px;top:{1}px;width:{2}px;height:{3}px;background:{4};""></div>",
                                CInt(op.X), CInt(op.Y), CInt(op.W), CInt(op.H), Css(op.Color)).Append(vbCrLf)
                        Case OpKind.Frame
                            sb.AppendFormat("<div style=""position:absolute;left:{0}px;top:{1}px;width:{2}px;height:{3}px;border:1px solid {4};""></div>",
                                CInt(op.X), CInt(op.Y), CInt(op.W), CInt(op.H), Css(op.Color)).Append(vbCrLf)
                        Case OpKind.Line
                            sb.AppendFormat("<div style=""position:absolute;left:{0}px;top:{1}px;width:{2}px;height:{3}px;border-top:1px solid {4};""></div>",
                                CInt(Math.Min(op.X, op.X2)), CInt(Math.Min(op.Y, op.Y2)), CInt(Math.Abs(op.X2 - op.X)), CInt(Math.Abs(op.Y2 - op.Y)), Css(op.Color)).Append(vbCrLf)
                        Case OpKind.Picture
                            pictures += 1
                            Dim name As String = baseName & "-image" & pictures & ".png"
                            op.Image.Save(IO.Path.Combine(imageFolder, name), Imaging.ImageFormat.Png)
                            sb.AppendFormat("<img src=""{0}"" style=""position:absolute;left:{1}px;top:{2}px;width:{3}px;height:{4}px;"">",
                                name, CInt(op.X), CInt(op.Y), CInt(op.W), CInt(op.H)).Append(vbCrLf)
                    End Select
                Next
                sb.Append("</div>" & vbCrLf)
            Next
            sb.Append("</body></html>" & vbCrLf)
            IO.File.WriteAllText(file, sb.ToString(), New System.Text.UTF8Encoding(False))
        End Sub

        ' XML: the drawing calls of each page.
        Sub WriteXml(ByVal pages As List(Of List(Of DrawOp)), ByVal file As String)
            Dim inv As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
            Using w As Xml.XmlWriter = Xml.XmlWriter.Create(file, New Xml.XmlWriterSettings With {.Indent = True})
                w.WriteStartElement("document")
                For n As Integer = 0 To pages.Count - 1
                    w.WriteStartElement("page")
                    w.WriteAttributeString("number", (n + 1).ToString())
                    For Each op As DrawOp In pages(n)
                        w.WriteStartElement(op.Kind.ToString().ToLowerInvariant())
                        w.WriteAttributeString("x", op.X.ToString(inv))
                        w.WriteAttributeString("y", op.Y.ToString(inv))
                        Select Case op.Kind
                            Case OpKind.Text
                                w.WriteAttributeString("font", op.Font.Name)
                                w.WriteAttributeString("size", op.Font.SizeInPoints.ToString(inv))
                                If op.Font.Bold Then w.WriteAttributeString("bold", "true")
                                w.WriteString(op.Text)
                            Case OpKind.Line
                                w.WriteAttributeString("x2", op.X2.ToString(inv))
                                w.WriteAttributeString("y2", op.Y2.ToString(inv))
                            Case Else
                                w.WriteAttributeString("width", op.W.ToString(inv))
                                w.WriteAttributeString("height", op.H.ToString(inv))
                        End Select
                        w.WriteEndElement()
                    Next
                    w.WriteEndElement()
                Next
                w.WriteEndElement()
            End Using
        End Sub

        ' PDF through PDFsharp: A4 pages, drawing units scaled to points (0.72 a unit).
        Sub WritePdf(ByVal pages As List(Of List(Of DrawOp)), ByVal file As String)
            DejaVuFonts.Install()
            Using doc As New PdfSharp.Pdf.PdfDocument
                For Each ops As List(Of DrawOp) In pages
                    Dim page As PdfSharp.Pdf.PdfPage = doc.AddPage()
                    page.Size = PdfSharp.PageSize.A4
                    Using g As PdfSharp.Drawing.XGraphics = PdfSharp.Drawing.XGraphics.FromPdfPage(page)
                        g.ScaleTransform(0.72)
                        For Each op As DrawOp In ops
                            Select Case op.Kind
                                Case OpKind.Text
                                    Dim style As PdfSharp.Drawing.XFontStyleEx = PdfSharp.Drawing.XFontStyleEx.Regular
                                    If op.Font.Bold Then style = style Or PdfSharp.Drawing.XFontStyleEx.Bold
                                    If op.Font.Italic Then style = style Or PdfSharp.Drawing.XFontStyleEx.Italic
                                    Dim f As New PdfSharp.Drawing.XFont(op.Font.Name, op.Font.SizeInPoints / 0.72, style)
                                    g.DrawString(op.Text, f, New PdfSharp.Drawing.XSolidBrush(XColorOf(op.Color)), op.X, op.Y, PdfSharp.Drawing.XStringFormats.TopLeft)
                                Case OpKind.Line
                                    g.DrawLine(XPenOf(op), op.X, op.Y, op.X2, op.Y2)
                                Case OpKind.Frame
                                    g.DrawRectangle(XPenOf(op), op.X, op.Y, op.W, op.H)
                                Case OpKind.Fill
                                    g.DrawRectangle(New PdfSharp.Drawing.XSolidBrush(XColorOf(op.Color)), op.X, op.Y, op.W, op.H)
                                Case OpKind.Picture
                                    Dim ms As New IO.MemoryStream
                                    op.Image.Save(ms, Imaging.ImageFormat.Png)
                                    ms.Position = 0
                                    Using img As PdfSharp.Drawing.XImage = PdfSharp.Drawing.XImage.FromStream(ms)
                                        g.DrawImage(img, op.X, op.Y, op.W, op.H)
                                    End Using
                            End Select
                        Next
                    End Using
                Next
                If doc.PageCount = 0 Then doc.AddPage().Size = PdfSharp.PageSize.A4
                doc.Save(file)
            End Using
        End Sub

        Private Function XColorOf(ByVal c As Color) As PdfSharp.Drawing.XColor
            Return PdfSharp.Drawing.XColor.FromArgb(c.A, c.R, c.G, c.B)
        End Function

        Private Function XPenOf(ByVal op As DrawOp) As PdfSharp.Drawing.XPen
            Dim p As New PdfSharp.Drawing.XPen(XColorOf(op.Color), Math.Max(op.PenWidth, 0.5))
            If op.Dash = Drawing2D.DashStyle.Dot Then p.DashStyle = PdfSharp.Drawing.XDashStyle.Dot
            If op.Dash = Drawing2D.DashStyle.Dash Then p.DashStyle = PdfSharp.Drawing.XDashStyle.Dash
            Return p
        End Function

    End Module

    ''' <summary>PDFsharp's fonts: every family is drawn with DejaVu Sans (Debian package fonts-dejavu-core).</summary>
    Friend Class DejaVuFonts
        Implements PdfSharp.Fonts.IFontResolver

        Const Folder As String = "/usr/share/fonts/truetype/dejavu/"

        Shared Sub Install()
            If Not TypeOf PdfSharp.Fonts.GlobalFontSettings.FontResolver Is DejaVuFonts Then
                PdfSharp.Fonts.GlobalFontSettings.FontResolver = New DejaVuFonts
            End If
        End Sub

        Public Function ResolveTypeface(familyName As String, isBold As Boolean, isItalic As Boolean) As PdfSharp.Fonts.FontResolverInfo Implements PdfSharp.Fonts.IFontResolver.ResolveTypeface
            Dim face As String = "DejaVuSans"
            If isBold AndAlso isItalic Then
                face &= "-BoldOblique"
            ElseIf isBold Then
                face &= "-Bold"
            ElseIf isItalic Then
                face &= "-Oblique"
            End If
            Return New PdfSharp.Fonts.FontResolverInfo(face)
        End Function

        Public Function GetFont(faceName As String) As Byte() Implements PdfSharp.Fonts.IFontResolver.GetFont
            Return IO.File.ReadAllBytes(Folder & faceName & ".ttf")
        End Function
    End Class

    Namespace WordDocument
        Public Class DocOutputAccuracy
        End Class

        Public Class DOCFormat
            Inherits Main
            Public Property GraphicDataInBinary As Boolean
            Public Property DocumentInfo As DocumentProperties
            Public Property Image As ImageProperties
            Public Property OutputAccuracy As DocOutputAccuracy
        End Class
    End Namespace

    Namespace ExcelDocument
        Public Class CellProperties
        End Class
        Public Class ObjectProperties
        End Class
        Public Class SheetProperties
        End Class

        Public Class ExcelFormat
            Inherits Main
            Public Property Cells As CellProperties
            Public Property Objects As ObjectProperties
            Public Property Sheets As SheetProperties
        End Class
    End Namespace

    Namespace HTMLDocument
        Public Class HTMLJavaScript
        End Class

        Public Class HTMLPageNavigation
            Public Property ShowNavigator As Boolean
        End Class

        Public Class HTMLPages
            Public Property AllPagesInSingleFile As Boolean = True
            Public Property PageEndLines As Boolean
        End Class

        Public Class HTMLStyleSheet
            Public Property SaveStylesInCSSFile As Boolean
        End Class

        Public Class HTMLFormat
            Inherits Main
            Private _navigator As New HTMLPageNavigation, _pages As New HTMLPages, _style As New HTMLStyleSheet
            Public Property GenerateIndexPage As Boolean
            Public Property ImageFolder As String = ""
            Public Property DocumentInfo As DocumentProperties
            Public Property Image As ImageProperties
            Public Property JavaScript As HTMLJavaScript
            Public Property Navigator As HTMLPageNavigation
                Get
                    Return _navigator
                End Get
                Set(value As HTMLPageNavigation)
                    If value IsNot Nothing Then _navigator = value
                End Set
            End Property
            Public Property Pages As HTMLPages
                Get
                    Return _pages
                End Get
                Set(value As HTMLPages)
                    If value IsNot Nothing Then _pages = value
                End Set
            End Property
            Public Property StyleSheet As HTMLStyleSheet
                Get
                    Return _style
                End Get
                Set(value As HTMLStyleSheet)
                    If value IsNot Nothing Then _style = value
                End Set
            End Property
        End Class
    End Namespace

    Namespace Images
        Public Class ImageProperties
        End Class

        Public Class ImageFormat
            Inherits Main
            Public Property ImageAttributes As ImageProperties
        End Class
    End Namespace

    Namespace PDFDocument
        Public Class PDFCompression
        End Class
        Public Class PDFDocumentSecurity
        End Class
        Public Class PDFFontEmbedding
        End Class
        Public Class PDFSlideShow
        End Class
        Public Class PDFViewerPreferences
        End Class

        Public Class PDFFormat
            Inherits Main
            Public Property Compression As PDFCompression
            Public Property DocumentInfo As DocumentProperties
            Public Property DocumentSecurity As PDFDocumentSecurity
            Public Property FontEmbedding As PDFFontEmbedding
            Public Property Image As ImageProperties
            Public Property SlideShow As PDFSlideShow
            Public Property ViewerPreferences As PDFViewerPreferences
        End Class
    End Namespace

    Namespace XMLDocument
        Public Class XMLProperties
        End Class

        Public Class XMLFormat
            Inherits Main
            Public Property XMLSettings As XMLProperties
        End Class
    End Namespace

End Namespace
