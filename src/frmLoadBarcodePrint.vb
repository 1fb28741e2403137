' Loads the barcode numbers held by frmLoadBarcode into a two-column grid and prints them as
' labels as soon as the form loads, then closes the form. GetNumberBarcode splits the numbers into
' odd and even lists, and LoadItemBarcode pairs those lists into grid rows. BeginPrint cuts the
' grid into page slices stored in pages. PrintPage draws one slice per call: each cell gets a code
' line, a barcode PNG read from loadImgBarcode and a price read through OleDb. A Static page
' counter carries progress between PrintPage calls.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.IO

Public Class frmLoadBarcodePrint
    Private fromMonth As String
    Private toMonth As String
    Private days As Integer
    ''' <summary>
    ''' Page slices keyed row-major: for bands of rows, keys run 0 to maxPagesWide-1 for the first
    ''' band, then maxPagesWide onward for the next.
    ''' </summary>
    Dim pages As Dictionary(Of Integer, pageDetails)
    ''' <summary>
    ''' Number of slices needed across the grid's columns, which is the stride between row bands in
    ''' pages.
    ''' </summary>
    Dim maxPagesWide As Integer
    Dim maxPagesTall As Integer

    Private model As New ModelItem
    Private modelItemGiaBan As New ModelItemGiaBan
    Private loadImgBarcode As String = "C:\\Welmemex.WELLALIN\barcode\"

    Dim SetListOdd As New List(Of String)
    Dim SetListEven As New List(Of String)
    ''' <summary>
    ''' Sorts by parity. For example, barcodes 3, 4, 7 give SetListOdd = 3, 7 and SetListEven = 4.
    ''' Both lists are cleared first, so repeat calls do not pile up.
    ''' </summary>
    Public Sub GetNumberBarcode()
        SetListOdd.Clear()
        SetListEven.Clear()

        Dim value10 As Integer
        Try
            For i As Integer = 0 To frmLoadBarcode.barcodes.Count - 1
                value10 = frmLoadBarcode.barcodes.Item(i) Mod 2
                If value10 = 0 Then
                    SetListEven.Add(frmLoadBarcode.barcodes.Item(i))
                Else
                    SetListOdd.Add(frmLoadBarcode.barcodes.Item(i))
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the grid from the longer list, pairing each item with the other list's item at the
    ''' same index. For example, odd 3, 7 and even 4 give rows (3, 4) and (7, 7): once the shorter
    ''' list runs out, the value fills both cells. Equal counts take the Else branch, so even values
    ''' come first.
    ''' </summary>
    Public Sub LoadItemBarcode()
        GetNumberBarcode()

        Try
            dgw.Rows.Clear()
            If SetListOdd.Count > SetListEven.Count Then

                For i As Integer = 0 To SetListOdd.Count - 1
                    If i < SetListEven.Count Then
                        dgw.Rows.Add(SetListOdd.Item(i), SetListEven.Item(i))
                    Else
                        dgw.Rows.Add(SetListOdd.Item(i), SetListOdd.Item(i))
                    End If

                Next

            Else
                For i As Integer = 0 To SetListEven.Count - 1
                    If i < SetListOdd.Count Then
                        dgw.Rows.Add(SetListEven.Item(i), SetListOdd.Item(i))
                    Else
                        dgw.Rows.Add(SetListEven.Item(i), SetListEven.Item(i))
                    End If
                Next
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Numbers each row header from 1, set while the row's first cell is being formatted.
    ''' </summary>
    Private Sub dgw_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgw.CellFormatting
        Dim dg As DataGridViewRowHeaderCell = dgw.Rows(e.RowIndex).HeaderCell
        If e.ColumnIndex = 0 Then
            dg.Value = String.Format("{0}", e.RowIndex + 1)

        End If

    End Sub
    ''' <summary>
    ''' Splits the grid into printable slices, first across columns and then down rows, before any
    ''' page is drawn.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(sender As Object, e As PrintEventArgs) Handles PrintDocument1.BeginPrint

        pages = New Dictionary(Of Integer, pageDetails)

        ' PrintableArea is in hundredths of an inch, and it is compared directly against grid
        ' pixel widths.
        Dim pageWidth As Integer = CInt(PrintDocument1.DefaultPageSettings.PrintableArea.Width)
        Dim pageHeight As Integer = CInt(PrintDocument1.DefaultPageSettings.PrintableArea.Height)

        Dim pageCount As Integer = 0
        Dim currentSetColumn As Integer
        Dim currentPageWidth As Integer
        pages.Add(pageCount, New pageDetails())

        currentSetColumn = 0
        currentPageWidth = dgw.RowHeadersWidth

        ' Example: width 800, header 40, three columns of 300 each. The first two fit (340, then
        ' 640), and the third (940) closes page 0 with 2 columns and opens page 1 at startCol 2.
        For i As Integer = 0 To dgw.Columns.Count - 1
            If (currentPageWidth + dgw.Columns(i).Width < pageWidth) Then
                currentPageWidth += dgw.Columns(i).Width
                currentSetColumn += 1
            Else
                ' pageDetails is a Structure, so a dictionary entry is a copy, and each change
                ' replaces the whole entry.
                pages(pageCount) = New pageDetails With {.columns = currentSetColumn, .rows = 0, .startCol = pages(pageCount).startCol}
                currentPageWidth = dgw.RowHeadersWidth + dgw.Columns(i).Width
                currentSetColumn = 1
                pageCount += 1
                pages.Add(pageCount, New pageDetails With {.startCol = i})
            End If

            If (i = dgw.Columns.Count - 1) Then
                ' The last open page still has columns 0 here unless it was closed above, so its
                ' running count is stored.
                If (pages(pageCount).columns = 0) Then
                    pages(pageCount) = New pageDetails With {.columns = currentSetColumn, .rows = 0, .startCol = pages(pageCount).startCol}
                End If
            End If
        Next
        maxPagesWide = pages.Keys.Max() + 1

        pageCount = 0
        Dim currentRowSet As Integer = 0
        Dim currentPageHeight As Integer = dgw.ColumnHeadersHeight

        ' Stops one short of the last row index, so the grid's final row is never measured or
        ' printed.
        For i As Integer = 0 To dgw.Rows.Count - 2
            If (currentPageHeight + dgw.Rows(i).Height < pageHeight) Then
                currentPageHeight += dgw.Rows(i).Height
                currentRowSet += 1
            Else
                ' Closes the current band: each slice across it gets the band's row count and the
                ' band's start row.
                pages(pageCount) = New pageDetails With {.columns = pages(pageCount).columns, .rows = currentRowSet, .startCol = pages(pageCount).startCol, .startRow = pages(pageCount).startRow}
                For j As Integer = 1 To maxPagesWide - 1
                    pages(pageCount + j) = New pageDetails With {.columns = pages(pageCount + j).columns, .rows = currentRowSet, .startCol = pages(pageCount + j).startCol, .startRow = pages(pageCount).startRow}
                Next
                pageCount += maxPagesWide
                ' Opens the next band, copying column layout from the first band's slices (keys 0
                ' to maxPagesWide-1) and starting at row i.
                For j As Integer = 0 To maxPagesWide - 1
                    pages.Add(pageCount + j, New pageDetails With {.columns = pages(j).columns, .rows = 0, .startCol = pages(j).startCol, .startRow = i})
                Next
                currentPageHeight = dgw.ColumnHeadersHeight + dgw.Rows(i).Height
                currentRowSet = 1
            End If

            ' At the final measured row, any slice in the open band still at rows 0 takes the
            ' running count. With one row or none, this loop never runs and every slice keeps rows
            ' 0, so nothing is drawn.
            If (i = dgw.Rows.Count - 2) Then
                For j As Integer = 0 To maxPagesWide - 1
                    If (pages(pageCount + j).rows = 0) Then
                        pages(pageCount + j) = New pageDetails With {.columns = pages(pageCount + j).columns, .rows = currentRowSet, .startCol = pages(pageCount + j).startCol, .startRow = pages(pageCount + j).startRow}
                    End If
                Next
            End If
        Next

        ' Integer division of slices by slices per band gives the band count.
        maxPagesTall = pages.Count \ maxPagesWide

    End Sub

    ''' <summary>
    ''' Draws exactly one slice per call, starting from the Static pageNumber, and asks for another
    ''' call through HasMorePages.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Height is 0, so currentY starts at 0.
        Dim pageArea As New Rectangle(0, 0, CInt(PrintDocument1.DefaultPageSettings.PrintableArea.Width), 0)
        Dim drawFormat As StringFormat
        Dim leftAlign As New StringFormat()

        With leftAlign
            .Alignment = StringAlignment.Center
            .LineAlignment = StringAlignment.Center
            .Alignment = StringAlignment.Near
        End With

        Dim centerAlign As New StringFormat()
        With centerAlign
            .Alignment = StringAlignment.Center
            .LineAlignment = StringAlignment.Center
        End With

        Dim rightAlign As New StringFormat()
        With rightAlign
            .Alignment = StringAlignment.Center
            .LineAlignment = StringAlignment.Center
            .Alignment = StringAlignment.Far
        End With


        Dim currentX As Integer = 0
        Dim currentY As Integer = pageArea.Bottom

        ' Static keeps its value across calls and print jobs; it is reset to 0 after the last
        ' slice.
        Static pageNumber As Integer = 0
        For i As Integer = pageNumber To pages.Count - 1
            Dim pageSetArea As New Rectangle(0, 0, 0, 0)

            currentY = 0
            For cellRow As Integer = pages(i).startRow To pages(i).startRow + pages(i).rows - 1
                currentX = 0
                For cellColumn As Integer = pages(i).startCol To pages(i).startCol + pages(i).columns - 1
                    drawFormat = centerAlign

                    pageSetArea = New Rectangle(currentX, currentY, dgw.Columns(cellColumn).Width, dgw.Rows(cellRow).Height)

                    ' A cell holding Nothing also matches here, since VB compares Nothing equal to
                    ' an empty string.
                    If dgw.Item(cellColumn, cellRow).Value = "" Then
                        e.Graphics.DrawString("",
                                          dgw.Font,
                                          Brushes.Black,
                                          New Rectangle(currentX + 7, currentY, dgw.Columns(cellColumn).Width, dgw.Rows(cellRow).Height),
                                          drawFormat)
                        e.Graphics.DrawString("",
                                          dgw.Font,
                                          Brushes.Black,
                                          New Rectangle(currentX + 7, currentY + 18, dgw.Columns(cellColumn).Width, dgw.Rows(cellRow).Height),
                                          drawFormat)

                        e.Graphics.DrawString("",
                                          dgw.Font,
                                          Brushes.Black,
                                          New Rectangle(currentX + 7, currentY + 55, dgw.Columns(cellColumn).Width, dgw.Rows(cellRow).Height),
                                          drawFormat)

                    Else
                        Dim imageBarcode As Bitmap
                        ' The image file name is the folder, then SP, then the cell value, then
                        ' .png. When no such file exists, a shared placeholder image is drawn
                        ' instead.
                        If File.Exists(loadImgBarcode & "SP" & dgw.Item(cellColumn, cellRow).Value.ToString & ".png") = True Then
                            imageBarcode = Image.FromFile(loadImgBarcode & "SP" & dgw.Item(cellColumn, cellRow).Value.ToString & ".png")
                        Else
                            imageBarcode = Template.iconImgNoImages
                        End If

                        ' The label is laid out in three bands within the cell: the code at the
                        ' top, the 45-pixel-high barcode image 18 down, and the price 55 down, all
                        ' indented 7.
                        e.Graphics.DrawString("Mã: SP" & dgw.Item(cellColumn, cellRow).Value.ToString,
                                          dgw.Font,
                                          Brushes.Black,
                                          New Rectangle(currentX + 7, currentY, dgw.Columns(cellColumn).Width, dgw.Rows(cellRow).Height),
                                          drawFormat)

                        e.Graphics.DrawImage(imageBarcode,
                            New Rectangle(currentX + 7, currentY + 18, dgw.Columns(cellColumn).Width, 45))
                        ' The image read from its file is let go, with the file.
                        If imageBarcode IsNot Template.iconImgNoImages Then imageBarcode.Dispose()

                        Try
                            ' Opens a connection per cell. With CloseConnection, closing the
                            ' reader also closes that connection.
                            ConnDB()
                            Dim modelgiaban As New ModelItemGiaBan
                            Dim price As Double = 0
                            cmd = New OleDbCommand(modelgiaban.GetItemDescGiaBan(dgw.Item(cellColumn, cellRow).Value.ToString), conn)
                            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
                            ' Price is the first column of the first result row, or 0 when the
                            ' query returns no row.
                            If dr.Read Then
                                price = dr.Item(0)
                            Else
                                price = 0
                            End If
                            dr.Close()

                            ' The price is printed with thousands grouping, using the current
                            ' culture's separator.
                            e.Graphics.DrawString("Giá:" & Format(price, "#,##"),
                                          dgw.Font,
                                          Brushes.Black,
                                          New Rectangle(currentX + 7, currentY + 55, dgw.Columns(cellColumn).Width, dgw.Rows(cellRow).Height),
                                          drawFormat)

                        Catch ex As Exception
                            MsgBox(ex.Message)
                        End Try
                    End If

                    currentX = currentX + dgw.Columns(cellColumn).Width
                Next
                currentY = currentY + dgw.Rows(cellRow).Height
            Next

            ' Any slice but the last records where to resume and returns. The last slice leaves
            ' HasMorePages False, which ends the job.
            If i <> pages.Count - 1 Then
                pageNumber = i + 1
                e.HasMorePages = True
                Exit For
            Else
                pageNumber = 0
            End If
        Next
    End Sub


    ''' <summary>
    ''' Prints without showing a dialog, then closes the form. The grid must be filled and its rows
    ''' sized first, because BeginPrint measures their heights.
    ''' </summary>
    Private Sub frmLoadBarcodePrint_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FillPrintableArea(PrintDocument1)
        LoadItemBarcode()
        ' Sizing the rows to their cells, which Mono does not do as they are added.
        dgw.AutoResizeRows()
        PrintDocument1.Print()
        Me.Close()

    End Sub

    ''' <summary>
    ''' One printable slice: how many columns and rows it holds, and the grid indices it starts
    ''' from.
    ''' </summary>
    Private Structure pageDetails
        Public columns As Integer
        Public rows As Integer
        Public startCol As Integer
        Public startRow As Integer
    End Structure
End Class
