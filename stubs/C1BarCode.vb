' Stand-in for ComponentOne's barcode control C1.Win.C1BarCode (the C1BarCode control), which no package
' registry here serves. Only the members the program calls: Text and GetImage. The code of Text is drawn
' as Code 128 through the ZXing.Net package.

Namespace C1.Win.C1BarCode

    Public Class C1BarCode
        Inherits Control

        Protected Overrides ReadOnly Property DefaultSize() As Size
            Get
                Return New Size(280, 60)
            End Get
        End Property

        ''' <summary>The barcode of Text, the size of the control, in the given image format.</summary>
        Public Function GetImage(ByVal format As System.Drawing.Imaging.ImageFormat) As Image
            Dim writer As New ZXing.BarcodeWriter With {.Format = ZXing.BarcodeFormat.CODE_128}
            writer.Options = New ZXing.Common.EncodingOptions With {.Width = Math.Max(Width, 1), .Height = Math.Max(Height, 1), .Margin = 0, .PureBarcode = True}
            Using bmp As Bitmap = writer.Write(If(Text, ""))
                Dim ms As New IO.MemoryStream
                bmp.Save(ms, format)
                ms.Position = 0
                Return Image.FromStream(ms)
            End Using
        End Function

    End Class

End Namespace
