Imports System.Drawing.Printing
Imports System.Reflection

''' <summary>
''' What Mono's Windows Forms lack. Its DataGridView does not size rows to their cells
''' (AutoSizeRowsMode), and text taller than its row is not drawn at all: FitGridRows, run while
''' the program is idle, makes the rows of each grid of the open forms tall enough for their fonts.
''' Printing: PageSettings.PrintableArea, by which the print screens lay
''' out their pages, is never filled: here it is the whole sheet (portrait), as on a PDF printer.
''' And on the printer's own graphics libgdiplus drops most text drawn into a rectangle, so the
''' pages are drawn on images first and the images are printed.
''' </summary>
Module MonoWinForms
    Private ReadOnly fittedGrids As New HashSet(Of DataGridView)

    Public Sub FitGridRows(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms
            For Each grid In FindGrids(f)
                If grid.AutoSizeRowsMode <> DataGridViewAutoSizeRowsMode.None AndAlso fittedGrids.Add(grid) Then
                    AddHandler grid.RowsAdded, Sub(g, added)
                                                   For i As Integer = added.RowIndex To added.RowIndex + added.RowCount - 1
                                                       FitRow(grid.Rows(i))
                                                   Next
                                               End Sub
                    AddHandler grid.Disposed, Sub() fittedGrids.Remove(grid)
                    For Each row As DataGridViewRow In grid.Rows
                        FitRow(row)
                    Next
                End If
            Next
        Next
    End Sub

    Private Sub FitRow(row As DataGridViewRow)
        row.DataGridView.AutoResizeRow(row.Index)
        Dim tallest As Integer = row.Cells.Cast(Of DataGridViewCell)().Select(Function(c) c.InheritedStyle.Font.Height).DefaultIfEmpty(0).Max()
        If row.Height < tallest + 8 Then row.Height = tallest + 8
    End Sub

    Private Function FindGrids(parent As Control) As IEnumerable(Of DataGridView)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) If(TypeOf c Is DataGridView, {CType(c, DataGridView)}, FindGrids(c)))
    End Function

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
