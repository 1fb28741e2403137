Imports System.Drawing.Printing

Public Class frmReportSoldItemsPrint
    Dim model As New ModelPos()

    Dim fromMonth As String
    Dim toMonth As String
    Dim days As Integer
    Dim totalAmount As Double

    Private Sub LoadReportSoldItems()
        Try
            ' The SQL comes from ModelPos, built from the search text, both check boxes and the
            ' picked date on frmReportSoldItems. The shared sqL, cmd, conn and dr variables carry
            ' the query, command, connection and reader through this method.
            sqL = model.LoadSoldItemsReport(frmReportSoldItems.TextBox1.Text, frmReportSoldItems.chkDaily, frmReportSoldItems.chkMonthly, frmReportSoldItems.DateTimePicker1.Value)

            ConnDB()
            cmd = New OleDb.OleDbCommand(sqL, conn)
            ' OleDb binds "?" parameters by position, not by name, so the same %search% pattern is
            ' added twice as two positional values. No parameter is added when the search box is
            ' empty.
            If Not frmReportSoldItems.TextBox1.Text = "" Then cmd.Parameters.AddWithValue("?", "%" & frmReportSoldItems.TextBox1.Text & "%") : cmd.Parameters.AddWithValue("?", "%" & frmReportSoldItems.TextBox1.Text & "%")
            ' CloseConnection makes closing the reader close conn as well. The Finally block also
            ' closes conn, so the connection is released even if reading throws.
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            Dim giaNhapTT As Double
            Dim VAT As Double
            Dim sumchuaVAT As Double
            Dim SumVAT As Integer

            dgw.Rows.Clear()
            ' This local hides the totalAmount field, so the form-level field is not updated by
            ' this method.
            Dim totalAmount As Double = 0
            Dim SumSL As Integer = 0

            While dr.Read
                ' A null VATck means the row has no VAT split, so giaNhapTT stays 0 and the whole
                ' TotalPrice counts as the pre-VAT amount.
                If Not dr.Item("VATck").Equals(System.DBNull.Value) Then
                    ' With no gopgia, ItemPrice is a unit price. Example: TotalPrice 110000,
                    ' Quantity 2, ItemPrice 50000 gives giaNhapTT = 110000 - 100000 = 10000. With
                    ' gopgia set, ItemPrice is subtracted once, as a lump price.
                    If dr.Item("gopgia") = "" Then
                        giaNhapTT = dr.Item("TotalPrice") - (dr.Item("Quantity") * dr.Item("ItemPrice"))
                    Else
                        giaNhapTT = dr.Item("TotalPrice") - dr.Item("ItemPrice")
                    End If
                Else
                    giaNhapTT = 0
                End If

                Dim itemDise As String
                ' The item label carries the unit (dvt) in brackets, or the gopgia text when it is
                ' set. This matches the pricing case chosen above.
                If dr.Item("gopgia") = "" Then
                    itemDise = dr.Item("iDescription") & "(" & dr.Item("dvt") & ")"
                Else
                    itemDise = dr.Item("iDescription") & "(" & dr.Item("gopgia") & ")"
                End If
                ' The column order here fixes the absolute column indexes used in PrintPage for
                ' alignment: 0 invoice, 1 date, 2 item, 3 price, 4 VATck, 5 quantity, 6 discount,
                ' 7 pre-VAT, 8 VAT, 9 total. Format with "#,##" turns a zero into an empty string.
                dgw.Rows.Add(New Object() {dr.Item("InvoiceNo"), dr.Item("POSDate"), itemDise, Format(dr.Item("ItemPrice"), "#,##"), dr.Item("VATck"), dr.Item("Quantity"), dr.Item("Discount"), Format(dr.Item("TotalPrice") - giaNhapTT, "#,##"), Format(giaNhapTT, "#,##"), Format(dr.Item("TotalPrice"), "#,##")})

                ' Running totals for the footer labels. VAT accumulates giaNhapTT and sumchuaVAT
                ' accumulates TotalPrice minus giaNhapTT, so the two always add up to totalAmount.
                totalAmount += dr.Item("TotalPrice")
                SumSL += dr.Item("Quantity")
                VAT += giaNhapTT
                sumchuaVAT += (dr.Item("TotalPrice") - giaNhapTT)
            End While
            ' Sizing the rows raises CellFormatting, which numbers the row headers the printout uses.
            dgw.AutoResizeRows()

            lblQuantity.Text = SumSL
            ' Format(0, "#,##") yields an empty string, so a zero total is written explicitly as
            ' 0. The same applies to the two sums below.
            If totalAmount = 0 Then
                lblTotal.Text = 0
            Else
                lblTotal.Text = Format(totalAmount, "#,##")
            End If


            If VAT = 0 Then
                lblSumVAT.Text = 0
            Else
                lblSumVAT.Text = Format(VAT, "#,##")
            End If

            If sumchuaVAT = 0 Then
                lblSumChuaVAT.Text = 0
            Else
                lblSumChuaVAT.Text = Format(sumchuaVAT, "#,##")
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Dispose()
            conn.Close()
        End Try
    End Sub
    Private Sub StateXuatkho()
        ' Only three exact combinations set the caption: search text alone, daily alone, or
        ' monthly alone. Any other mix leaves lblreport with whatever text it already had.
        If frmReportSoldItems.chkDaily.Checked = False And frmReportSoldItems.chkMonthly.Checked = False And frmReportSoldItems.TextBox1.Text <> "" Then
            lblreport.Text = "Tìm kiếm: " & frmReportSoldItems.TextBox1.Text
        End If
        If frmReportSoldItems.chkDaily.Checked = True And frmReportSoldItems.chkMonthly.Checked = False And frmReportSoldItems.TextBox1.Text = "" Then
            lblreport.Text = "Ngày: " & frmReportSoldItems.DateTimePicker1.Value.Date
        End If
        If frmReportSoldItems.chkMonthly.Checked = True And frmReportSoldItems.chkDaily.Checked = False And frmReportSoldItems.TextBox1.Text = "" Then
            lblreport.Text = "Tháng: " & frmReportSoldItems.DateTimePicker1.Value.Month & "/" & frmReportSoldItems.DateTimePicker1.Value.Year
        End If
    End Sub
    ''' <summary>
    ''' Order matters here. The caption and the grid must be filled before printing, because
    ''' BeginPrint and PrintPage read dgw and the labels. Cancelling the print dialog skips
    ''' printing, and the form closes either way.
    ''' </summary>
    Private Sub frmReportSoldItemsPrint_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FillPrintableArea(PrintDocument1)
        StateXuatkho()

        LoadReportSoldItems()

        Dim PrintDia As New PrintDialog
        If DialogResult.OK = PrintDia.ShowDialog Then
            Dim PrintPreview As New PrintPreviewDialog()
            PrintPreview.Document = PrintDocument1
            PrintPreview.Document.PrinterSettings = PrintDia.PrinterSettings 'add printer settings to your printpeview dialog
            ' Zero margins with OriginAtMargins place drawing coordinates at the page corner.
            ' Landscape must be set before Print(), because BeginPrint picks its page sizes from
            ' this flag.
            PrintDocument1.OriginAtMargins = True
            PrintDocument1.DefaultPageSettings.Margins = New Printing.Margins(0, 0, 0, 0)
            PrintDocument1.DefaultPageSettings.Landscape = True
            PrintDocument1.Print()
        End If

        Me.Close()
    End Sub

    ''' <summary>
    ''' Page map built by BeginPrint and read by PrintPage. Keys run row-major: with 2 pages across,
    ''' keys 0 and 1 are the first band of rows and keys 2 and 3 the next.
    ''' </summary>
    Private pages As Dictionary(Of Integer, pageDetails)
    Private maxPagesWide As Integer
    Private maxPagesTall As Integer
    ''' <summary>
    ''' Describes one printed sheet: a slice of grid columns (startCol plus columns) crossed with a
    ''' slice of rows (startRow plus rows).
    ''' </summary>
    Private Structure pageDetails
        Public columns As Integer
        Public rows As Integer
        Public startCol As Integer
        Public startRow As Integer
    End Structure

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        'Draw all the grid that was within a page for the page specified (currentPage)
        'Current page would first be 0, then 1,....
        'My Dictionary always holds all the information about every page

        'Draw headers
        Dim pageSize As New Rectangle(15, 10, CInt(PrintDocument1.DefaultPageSettings.PrintableArea.Width), Panel5.Height)
        ' The title, caption and date are drawn at fixed coordinates on every page. Grid drawing
        ' starts at y = pageSize.Bottom, which is 10 plus Panel5's height.
        Dim g As Graphics = e.Graphics

        With g
            'Draw Form Title
            .DrawString(Label12.Text, Label12.Font, Brushes.Black, New Rectangle(437, 32, Panel5.Width, Panel5.Height))
            .DrawString(lblreport.Text, lblreport.Font, Brushes.Black, New Rectangle(484, 55, Panel5.Width, Panel5.Height))
            .DrawString(Label6.Text & " " & lblDate.Text, lblDate.Font, Brushes.Black, New Rectangle(972, 55, Panel5.Width, Panel5.Height))
        End With


        Dim cellFormat As New StringFormat
        With cellFormat
            .Alignment = StringAlignment.Center
            .LineAlignment = StringAlignment.Center
            ' The second Alignment assignment overrides the first, so cellFormat is left-aligned
            ' and vertically centred. cellFormatR below ends up right-aligned the same way.
            .Alignment = StringAlignment.Near
        End With

        Dim headerFormat As New StringFormat
        With headerFormat
            .Alignment = StringAlignment.Center
            .LineAlignment = StringAlignment.Center
        End With

        Dim cellFormatR As New StringFormat
        With cellFormatR
            .Alignment = StringAlignment.Center
            .LineAlignment = StringAlignment.Center
            .Alignment = StringAlignment.Far
        End With

        Dim x = 50
        Dim y = pageSize.Bottom
        ' Static keeps startPage between PrintPage calls. Each call draws one page, sets
        ' HasMorePages and exits. The next call resumes at the following page key.
        Static startPage As Integer = 0


        'Loop through each page
        For currentPage = startPage To pages.Count - 1
            Dim pageCell As Rectangle

            'Print row headers for current page
            pageCell = New Rectangle(x, y, dgw.RowHeadersWidth, dgw.ColumnHeadersHeight)
            e.Graphics.FillRectangle(SystemBrushes.ControlLight, pageCell)
            e.Graphics.DrawRectangle(Pens.Black, pageCell)
            y += dgw.ColumnHeadersHeight

            'Loop through each row for the page
            For currentRow = pages(currentPage).startRow To pages(currentPage).startRow + pages(currentPage).rows - 1
                pageCell = New Rectangle(x, y, dgw.RowHeadersWidth, dgw.Rows(currentRow).Height)
                e.Graphics.FillRectangle(SystemBrushes.ControlLight, pageCell)
                e.Graphics.DrawRectangle(Pens.Black, pageCell)
                ' The header text is the 1-based row number that dgw_CellFormatting stores during
                ' AutoResizeRows.
                e.Graphics.DrawString(dgw.Rows(currentRow).HeaderCell.Value.ToString, dgw.Font, Brushes.Black, pageCell, headerFormat)
                y += dgw.Rows(currentRow).Height
            Next
            ' After the header column, x moves right by RowHeadersWidth so the data columns start
            ' beside it.
            x += pageCell.Width

            y = pageSize.Bottom
            'Add all the columns to this page
            For currentColumn = pages(currentPage).startCol To pages(currentPage).startCol + pages(currentPage).columns - 1
                pageCell = New Rectangle(x, y, dgw.Columns(currentColumn).Width, dgw.ColumnHeadersHeight)
                e.Graphics.FillRectangle(SystemBrushes.ControlLight, pageCell)
                e.Graphics.DrawRectangle(Pens.Black, pageCell)
                e.Graphics.DrawString(dgw.Columns(currentColumn).HeaderCell.Value.ToString, dgw.Font, Brushes.Black, pageCell, headerFormat)
                x += dgw.Columns(currentColumn).Width
            Next

            'Adding rows now
            y = pageSize.Bottom + dgw.ColumnHeadersHeight

            For currentRow = pages(currentPage).startRow To pages(currentPage).startRow + pages(currentPage).rows - 1
                x = 50 + dgw.RowHeadersWidth
                For currentColumn = pages(currentPage).startCol To pages(currentPage).startCol + pages(currentPage).columns - 1
                    Dim tmpFormat As StringFormat

                    ' The column indexes are absolute grid indexes, so a page holding a later
                    ' column slice still aligns each column by its grid position. Column 0 and
                    ' columns 4 to 6 are centred, 1 and 2 are left-aligned, and 3 and 7 onward are
                    ' right-aligned.
                    If currentColumn < 3 Then
                        If currentColumn = 0 Then
                            tmpFormat = headerFormat
                        Else
                            tmpFormat = cellFormat
                        End If
                    ElseIf currentColumn = 4 Or currentColumn = 5 Or currentColumn = 6 Then
                        tmpFormat = headerFormat
                    Else
                        tmpFormat = cellFormatR
                    End If


                    pageCell = New Rectangle(x, y, dgw.Columns(currentColumn).Width, dgw.Rows(currentRow).Height)
                    e.Graphics.DrawRectangle(Pens.Black, pageCell)
                    If dgw.Item(currentColumn, currentRow).Value.ToString = "" Then
                        e.Graphics.DrawString("", dgw.Font, Brushes.Black, pageCell, tmpFormat)
                    Else
                        e.Graphics.DrawString(dgw.Item(currentColumn, currentRow).Value.ToString, dgw.DefaultCellStyle.Font, Brushes.Black, pageCell, tmpFormat)
                    End If

                    x += dgw.Columns(currentColumn).Width
                Next
                y += dgw.Rows(currentRow).Height
            Next
            ' Every page except the last returns here with HasMorePages set. On the last page
            ' startPage resets to 0, so a later print starts at page 0. The loop then ends and the
            ' totals are drawn only on that final page.
            If Not currentPage = pages.Count - 1 Then
                startPage = currentPage + 1
                e.HasMorePages = True
                Exit Sub
            Else
                startPage = 0
            End If


        Next

        ' sumCell starts at the y just below the last printed row. The footer lines are therefore
        ' drawn relative to where the grid ends, at fixed x positions.
        Dim sumCell As New Rectangle(x, y, dgw.RowHeadersWidth, dgw.ColumnHeadersHeight)
        Dim h As Graphics = e.Graphics
        With h
            .DrawString(Label5.Text & " " & lblSumChuaVAT.Text, Label5.Font, Brushes.Black, 500, sumCell.Bottom)
            .DrawString(Label2.Text & " " & lblQuantity.Text, Label2.Font, Brushes.Black, 908, sumCell.Bottom)
            .DrawString(Label8.Text & " " & lblSumVAT.Text, Label8.Font, Brushes.Black, 500, sumCell.Bottom + 30)
            .DrawString(Label7.Text & " " & lblTotal.Text, Label7.Font, Brushes.Black, 908, sumCell.Bottom + 30)
            .DrawString(Label16.Text, Label16.Font, Brushes.Black, 868, sumCell.Bottom + 80)
            .DrawString(Label3.Text, Label3.Font, Brushes.Black, 828, sumCell.Bottom + 160)
        End With

    End Sub

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        'Work out the dimensions of my DataGridView
        'This is used to loop through the columns and rows
        'This section build my pages datastructure
        pages = New Dictionary(Of Integer, pageDetails)
        Dim wide As Integer
        Dim tall As Integer

        'According to the Margins of the puter, change the Margins
        If PrintDocument1.DefaultPageSettings.Landscape = False Then
            ' In landscape, the printable area's height is used as the usable width and its width
            ' as the usable height. Fixed allowances of 40 or 150 are subtracted and Panel5's
            ' height is added.
            wide = CInt(PrintDocument1.DefaultPageSettings.PrintableArea.Width) - 40
            tall = CInt(PrintDocument1.DefaultPageSettings.PrintableArea.Height) - 40 + Panel5.Height
        Else
            wide = CInt(PrintDocument1.DefaultPageSettings.PrintableArea.Height) - 40
            tall = CInt(PrintDocument1.DefaultPageSettings.PrintableArea.Width) - 150 + Panel5.Height
        End If

        Dim currentPage As Integer = 0


        ' Page 0 exists before any column is measured, so a grid whose columns all fit still gets
        ' one page record.
        pages.Add(currentPage, New pageDetails)
        Dim colCount As Integer = 0

        'Work out the column pages
        Dim widthCount = dgw.RowHeadersWidth

        For currentColumn = 0 To dgw.Columns.Count - 1
            ' Columns are packed while the running width stays under wide. Example: wide 787, row
            ' header 40 and 100-wide columns: seven columns reach 740, the eighth would make 840,
            ' so it starts page 1 at column 7.
            If widthCount + dgw.Columns(currentColumn).Width < wide Then
                widthCount += dgw.Columns(currentColumn).Width
                colCount += 1
            Else
                pages(currentPage) = New pageDetails With {.columns = colCount, .rows = 0, .startCol = pages(currentPage).startCol}

                widthCount = dgw.RowHeadersWidth + dgw.Columns(currentColumn).Width
                colCount = 1

                currentPage += 1
                pages.Add(currentPage, New pageDetails With {.startCol = currentColumn})
            End If
            ' A page opened by an overflow has columns = 0 until closed. At the last column, that
            ' open page is given its column count.
            If currentColumn = dgw.Columns.Count - 1 Then
                If pages(currentPage).columns = 0 Then
                    pages(currentPage) = New pageDetails With {.columns = colCount, .rows = 0, .startCol = pages(currentPage).startCol}
                End If
            End If
        Next

        'This value stores how many pages the will be wide
        maxPagesWide = pages.Keys.Max + 1

        currentPage = 0
        Dim rowCount As Integer = 0
        Dim heightCount As Integer = dgw.ColumnHeadersHeight

        ' Rows are measured up to Rows.Count - 2, so the grid's last row is left out of the page
        ' map. If that range is empty, every page keeps rows = 0.
        For currentRow = 0 To dgw.Rows.Count - 2
            If heightCount + dgw.Rows(currentRow).Height < tall Then
                heightCount += dgw.Rows(currentRow).Height
                rowCount += 1
            Else
                ' When a row would overflow tall, the finished band gets its row count. This is
                ' copied to the band's first page and to every other column slice in the same
                ' band.
                pages(currentPage) = New pageDetails With {.columns = pages(currentPage).columns, .rows = rowCount, .startCol = pages(currentPage).startCol, .startRow = pages(currentPage).startRow}

                'Add the rest of the columns to the the current page of each different page. 
                'Loop through once for each column the dgw is "too wide"
                For i = 1 To maxPagesWide - 1
                    pages(currentPage + i) = New pageDetails With {.columns = pages(currentPage + i).columns, .rows = rowCount, .startCol = pages(currentPage + i).startCol, .startRow = pages(currentPage).startRow}
                Next

                currentPage += maxPagesWide

                'Add new page
                'Loop for each page across, adding the columns to each page. 
                For i = 0 To maxPagesWide - 1
                    ' A new band repeats the column slices of band 0: each copies columns and
                    ' startCol from pages(i), and starts at the overflowing row.
                    pages.Add(currentPage + i, New pageDetails With {.columns = pages(i).columns, .rows = 0, .startCol = pages(i).startCol, .startRow = currentRow})
                Next

                heightCount = dgw.ColumnHeadersHeight + dgw.Rows(currentRow).Height
                rowCount = 1
            End If
            ' The last band is closed here because no overflow happens after the final row. Only
            ' pages still at 0 rows receive rowCount.
            If currentRow = dgw.Rows.Count - 2 Then
                'Finish off the record for the final page - number of rows.
                'This happens in the loop above when it starts a new page.
                'but the last page needs its record updating manaually
                For i = 0 To maxPagesWide - 1
                    If pages(currentPage + i).rows = 0 Then
                        pages(currentPage + i) = New pageDetails With {.columns = pages(currentPage + i).columns, .rows = rowCount, .startCol = pages(currentPage + i).startCol, .startRow = pages(currentPage + i).startRow}
                    End If
                Next
            End If
        Next

        ' Integer division of the page count by the pages across. For example, 6 pages and 2
        ' across give 3 bands.
        maxPagesTall = pages.Count \ maxPagesWide
    End Sub

    ''' <summary>
    ''' CellFormatting fires for each cell. Only column 0 writes the row header, so each row is
    ''' numbered once, for example row index 0 gets "1".
    ''' </summary>
    Private Sub dgw_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs) Handles dgw.CellFormatting
        Dim rowHeader As DataGridViewRowHeaderCell = dgw.Rows(e.RowIndex).HeaderCell
        If e.ColumnIndex = 0 Then
            rowHeader.Value = String.Format("{0}", e.RowIndex + 1)
        End If
    End Sub

End Class
