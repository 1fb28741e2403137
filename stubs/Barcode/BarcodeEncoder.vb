' Stand-in for MessagingToolkit.Barcode, whose package is not served: the encoder the barcode
' screen calls, over ZXing.Net. The screen asks for Code 128 (format 13), which takes the
' letters of item codes such as "SP12". The custom label is written under the bars.
Imports ZXing

Namespace Global.MessagingToolkit.Barcode

    Public Enum BarcodeFormat
        Code128 = 13
    End Enum

    Public Class BarcodeEncoder
        Public Property CustomLabel As String

        Public Function Encode(ByVal format As BarcodeFormat, ByVal content As String) As Image
            Dim writer As New BarcodeWriter With {
                .Format = ZXing.BarcodeFormat.CODE_128,
                .Options = New Common.EncodingOptions With {.Height = 60, .Margin = 10, .PureBarcode = True}}
            Dim bars As Bitmap = writer.Write(content)
            If String.IsNullOrEmpty(CustomLabel) Then Return bars
            Dim labelled As New Bitmap(bars.Width, bars.Height + 20)
            Using g As Graphics = Graphics.FromImage(labelled), font As New Font("DejaVu Sans", 9)
                g.Clear(Color.White)
                g.DrawImage(bars, 0, 0)
                Dim size As SizeF = g.MeasureString(CustomLabel, font)
                g.DrawString(CustomLabel, font, Brushes.Black, (bars.Width - size.Width) / 2, bars.Height)
            End Using
            bars.Dispose()
            Return labelled
        End Function
    End Class

End Namespace
