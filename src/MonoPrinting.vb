Imports System.Drawing.Printing
Imports System.Reflection

''' <summary>
''' What printing lacks under Mono. PageSettings.PrintableArea, by which the print screens lay
''' out their pages, is never filled: here it is the whole sheet (portrait), as on a PDF printer.
''' And on the printer's own graphics libgdiplus drops most text drawn into a rectangle, so the
''' pages are drawn on images first and the images are printed.
''' </summary>
Module MonoPrinting
    Public Sub FillPrintableArea(ByVal document As PrintDocument)
        Dim page As PageSettings = document.DefaultPageSettings
        If page.PrintableArea.IsEmpty Then
            Dim area As New RectangleF(0, 0, page.PaperSize.Width, page.PaperSize.Height)
            GetType(PageSettings).GetField("printableArea", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(page, area)
            document.PrintController = New ImagePrintController()
        End If
    End Sub

    ' Pages are drawn at twice the printer's 1/100 inch on images the size of the sheet.
    Private Class ImagePrintController
        Inherits PrintController
        Private ReadOnly pages As New List(Of Bitmap)

        Public Overrides Sub OnStartPrint(document As PrintDocument, e As PrintEventArgs)
            pages.Clear()
        End Sub

        Public Overrides Function OnStartPage(document As PrintDocument, e As PrintPageEventArgs) As Graphics
            Dim paper As PaperSize = document.DefaultPageSettings.PaperSize
            Dim landscape As Boolean = document.DefaultPageSettings.Landscape
            Dim image As New Bitmap(2 * If(landscape, paper.Height, paper.Width), 2 * If(landscape, paper.Width, paper.Height))
            pages.Add(image)
            Dim g As Graphics = Graphics.FromImage(image)
            g.Clear(Color.White)
            g.ScaleTransform(2, 2)
            Return g
        End Function

        Public Overrides Sub OnEndPage(document As PrintDocument, e As PrintPageEventArgs)
            e.Graphics.Dispose()
        End Sub

        Public Overrides Sub OnEndPrint(document As PrintDocument, e As PrintEventArgs)
            Dim index As Integer = 0
            Using output As New PrintDocument()
                output.PrinterSettings = document.PrinterSettings
                output.DefaultPageSettings = document.DefaultPageSettings
                output.PrintController = New StandardPrintController()
                AddHandler output.PrintPage,
                    Sub(sender, page)
                        page.Graphics.DrawImage(pages(index), 0, 0, pages(index).Width \ 2, pages(index).Height \ 2)
                        index += 1
                        page.HasMorePages = index < pages.Count
                    End Sub
                output.Print()
            End Using
        End Sub
    End Class
End Module
