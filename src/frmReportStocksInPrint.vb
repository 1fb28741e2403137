Imports System.Data.OleDb
Imports System.Drawing.Printing
Public Class frmReportStocksInPrint
    Dim TongTienChi As Double
    Dim TongSLNhap As Integer
    Dim TongTienVAT As Double
    Dim TongTienMua As Double
    Dim model As New ModelItem

    Private Sub LoadStocksIn()
        Try
            sqL = model.LoadStocksIn(frmReportStocksIn.TextBox1.Text, frmReportStocksIn.chkDaily, frmReportStocksIn.chkMonthly,
                               frmReportStocksIn.DateTimePicker1.Value)
            ConnDB()
            cmd = New OleDbCommand(sqL, conn)
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)

            Dim amount As Double = 0
            Dim PriceTax As Double
            Dim ntax As Double

            Dim TempNumSl As Double = 0
            dgw.Rows.Clear()

            While dr.Read = True
                If dr("SLNhapHang").Equals(DBNull.Value) Then
                    TempNumSl = dr("ItemQuantity")
                Else
                    If dr("SLNhapHang") = 0 Then
                        TempNumSl = dr("ItemQuantity")
                    Else
                        TempNumSl = dr("ItemQuantity") + dr("SLNhapHang")
                    End If
                End If
                If Not dr("CurrentVATck").Equals(DBNull.Value) Then
                    'tinh thue VAT
                    ntax = dr("CurrentVATck") / 100
                    'tinh gia chua thue
                    PriceTax = dr("CurrentPrice") / (1 + ntax)
                Else
                    ntax = 0
                    If Not dr("CurrentPrice").Equals(DBNull.Value) Then
                        PriceTax = dr("CurrentPrice") / (1 + ntax)
                    Else
                        PriceTax = 0
                    End If
                End If
                ' A record with no price counts at 0.
                Dim CurrentPrice As Double = If(dr("CurrentPrice").Equals(DBNull.Value), 0, dr("CurrentPrice"))
                'add to dgw; with no imported quantity, the quantity counted above
                dgw.Rows.Add(dr("SIDate"), dr("ItemCode"),
                             dr("IDescription"),
                             PriceTax,
                             dr("CurrentVATck"), If(dr("SLNhapHang").Equals(DBNull.Value), TempNumSl, dr("SLNhapHang")),
                             ((CurrentPrice * TempNumSl) - (PriceTax * TempNumSl)), PriceTax * TempNumSl,
                             CurrentPrice * TempNumSl)
            End While
            ' Sizing the rows raises CellFormatting, which numbers the row headers the printout uses.
            dgw.AutoResizeRows()
            TotalLabel()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Dispose()
            conn.Close()
        End Try
    End Sub

    Private Sub TotalLabel()
        TongSLNhap = 0
        TongTienMua = 0
        TongTienVAT = 0
        TongTienChi = 0

        For Each rw As DataGridViewRow In dgw.Rows
            TongSLNhap += rw.Cells("SLNhap").Value
            TongTienMua += rw.Cells("Tongcongtien").Value
            TongTienVAT += rw.Cells("TienVAT").Value
            TongTienChi += rw.Cells("Thanhtien").Value
        Next
        lblSumNhap.Text = TongSLNhap
        lblSumMua.Text = TongTienMua
        lblSumVAT.Text = TongTienVAT
        lblSumMuaVAT.Text = TongTienChi

        If TongTienMua = 0 Then
            lblSumMua.Text = 0
        Else
            lblSumMua.Text = Format(TongTienMua, "#,##")
        End If

        If TongTienVAT = 0 Then
            lblSumVAT.Text = 0
        Else
            lblSumVAT.Text = Format(TongTienVAT, "#,##")
        End If

        If TongTienChi = 0 Then
            lblSumMuaVAT.Text = 0
        Else
            lblSumMuaVAT.Text = Format(TongTienChi, "#,##")
        End If

    End Sub

    Private Sub StateNhapkho()
        If frmReportStocksIn.chkDaily.Checked = False And frmReportStocksIn.chkMonthly.Checked = False And frmReportStocksIn.TextBox1.Text <> "" Then
            lblreport.Text = "Tìm kiếm: " & frmReportStocksIn.TextBox1.Text
        End If

        If frmReportStocksIn.chkDaily.Checked = True And frmReportStocksIn.chkMonthly.Checked = False And frmReportStocksIn.TextBox1.Text = "" Then
            lblreport.Text = "Ngày: " & frmReportStocksIn.DateTimePicker1.Value.Date
        End If

        If frmReportStocksIn.chkMonthly.Checked = True And frmReportStocksIn.chkDaily.Checked = False And frmReportStocksIn.TextBox1.Text = "" Then
            lblreport.Text = "Tháng: " & frmReportStocksIn.DateTimePicker1.Value.Month & "/" &
                (frmReportStocksIn.DateTimePicker1.Value.Year)
        End If

    End Sub


    Private Sub frmReportStocksInPrint_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FillPrintableArea(PrintDocument1)
        StateNhapkho()
        LoadStocksIn()
        Dim PrintDialog As New PrintDialog
        If Windows.Forms.DialogResult.OK = PrintDialog.ShowDialog Then
            Dim PrintPreviewDialog As New PrintPreviewDialog
            PrintPreviewDialog.Document = Me.PrintDocument1
            PrintPreviewDialog.Document.PrinterSettings = PrintDialog.PrinterSettings
            PrintDocument1.OriginAtMargins = True
            PrintDocument1.DefaultPageSettings.Margins = New Drawing.Printing.Margins(0, 0, 0, 0)
            PrintDocument1.DefaultPageSettings.Landscape = True
            PrintDocument1.Print()

        End If
        Me.Close()
    End Sub
    ' dgw.CellFormatting handler will just renumber the row headers.
    Private Sub dgw_CellFormatting(sender As Object,
            e As DataGridViewCellFormattingEventArgs) _
            Handles dgw.CellFormatting

        Dim rowHeader As DataGridViewRowHeaderCell
        rowHeader = dgw.Rows(e.RowIndex).HeaderCell
        If e.ColumnIndex = 0 Then
            rowHeader.Value = String.Format("{0}", e.RowIndex + 1)
        End If
    End Sub

    Dim maxPagesWide As Integer
    Dim maxPagesTall As Integer
    Dim pages As Dictionary(Of Integer, pageDetails)

    'Structure used by the pages object. It stores the number of columns
    ' and rows on each printed page, as well as the column and row number
    ' of the upper left hand corner of the page within the grid.
    Private Structure pageDetails
        Dim columns As Integer
        Dim rows As Integer
        Dim startCol As Integer
        Dim startRow As Integer
    End Structure

    'Paint the cell in the printed page
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object,
                ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim rect As New Rectangle(15, 10, CInt(PrintDocument1.DefaultPageSettings.PrintableArea.Width), Panel8.Height)
        Dim g As Graphics
        g = e.Graphics
        g.DrawString(Label12.Text, Label12.Font, Brushes.Black, New Rectangle(437, 32, Panel8.Width, Panel8.Height))
        g.DrawString(lblreport.Text, lblreport.Font, Brushes.Black, New Rectangle(484, 57, Panel8.Width, Panel8.Height))
        g.DrawString(Label9.Text & " " & lblDate.Text, lblDate.Font, Brushes.Black, New Rectangle(972, 55, Panel8.Width, Panel8.Height))
        g = Nothing

        Dim leftFormat As New StringFormat
        With leftFormat
            .Alignment = StringAlignment.Center
            .LineAlignment = StringAlignment.Center
            .Alignment = StringAlignment.Near
        End With
        Dim centerFormat As New StringFormat
        With centerFormat
            .Alignment = StringAlignment.Center
            .LineAlignment = StringAlignment.Center
        End With

        Dim rightFormat As New StringFormat
        With rightFormat
            .Alignment = StringAlignment.Center
            .LineAlignment = StringAlignment.Center
            .Alignment = StringAlignment.Far
        End With
        ' The rest of the code in this sub prints the grid itself.
        Dim X As Integer = 50
        Dim Y As Integer = rect.Bottom

        Dim r As Rectangle
        Dim pageNum As Integer

        Static Page As Integer = 0

        For pageNum = Page To pages.Count - 1
            'Create a rectangle to represent the top left header corner, then draw 
            ' it on the current page.

            r = New Rectangle(X, Y, dgw.RowHeadersWidth, dgw.ColumnHeadersHeight)
            e.Graphics.FillRectangle(System.Drawing.SystemBrushes.ControlLight, r)
            e.Graphics.DrawRectangle(Pens.Black, r)

            Y = Y + dgw.ColumnHeadersHeight

            For i As Integer = pages(pageNum).startRow To pages(pageNum).startRow + pages(pageNum).rows - 1
                'Create a rectangle to represent the row headers, then draw 
                ' it on the current page.
                r = New Rectangle(X, Y, dgw.RowHeadersWidth, dgw.Rows(i).Height)
                e.Graphics.FillRectangle(System.Drawing.SystemBrushes.ControlLight, r)
                e.Graphics.DrawRectangle(Pens.Black, r)


                'Draw the row header strings.
                e.Graphics.DrawString(dgw.Rows(i).HeaderCell.Value.ToString(), dgw.Font,
                      Brushes.Black, r, centerFormat)
                Y = Y + dgw.Rows(i).Height
            Next

            X = X + r.Width
            Y = rect.Bottom

            ' Create a rectangle to represent the column header row of the
            ' current printed page and draw it.
            For j As Integer = pages(pageNum).startCol To pages(pageNum).startCol + pages(pageNum).columns - 1
                'Create a rectangle to represent the column header, then draw 
                ' it on the current page.
                r = New Rectangle(X, Y, dgw.Columns(j).Width, dgw.ColumnHeadersHeight)
                e.Graphics.FillRectangle(System.Drawing.SystemBrushes.ControlLight, r)
                e.Graphics.DrawRectangle(Pens.Black, r)
                ' Draw the text of the column header string.
                e.Graphics.DrawString(dgw.Columns(j).HeaderCell.Value.ToString(), dgw.Font,
                    Brushes.Black, r, centerFormat)
                X = X + dgw.Columns(j).Width
            Next

            Y = rect.Bottom + dgw.ColumnHeadersHeight
            Dim CellFormat As StringFormat
            ' Paging logic: checks the column and row of the current page
            ' against the coordinates in the pages structure and begins
            ' printing from the proper place.
            For N As Integer = pages(pageNum).startRow To pages(pageNum).startRow + pages(pageNum).rows - 1
                X = 50 + dgw.RowHeadersWidth
                For M As Integer = pages(pageNum).startCol To pages(pageNum).startCol + pages(pageNum).columns - 1
                    If M < 6 Then
                        If M = 0 Or M = 2 Then
                            CellFormat = leftFormat
                        Else
                            CellFormat = centerFormat
                        End If
                    Else
                        CellFormat = rightFormat
                    End If
                    r = New Rectangle(X, Y, dgw.Columns(M).Width, dgw.Rows(N).Height)
                    e.Graphics.DrawRectangle(Pens.Black, r)

                    If dgw(M, N).Value.ToString() = "" Then
                        e.Graphics.DrawString(String.Empty, dgw.Font, Brushes.Black, r, CellFormat)
                    Else
                        e.Graphics.DrawString(dgw(M, N).Value.ToString, dgw.DefaultCellStyle.Font, Brushes.Black, r, CellFormat)
                    End If
                    X = X + dgw.Columns(M).Width
                Next
                Y = Y + dgw.Rows(N).Height
            Next
            ' Determine whether to continue to print.
            If pageNum <> pages.Count - 1 Then
                Page = pageNum + 1
                e.HasMorePages = True
                Exit Sub
            Else
                Page = 0
            End If
        Next

        Dim sumCell As Rectangle
        sumCell = New Rectangle(X, Y, dgw.RowHeadersWidth, dgw.ColumnHeadersHeight)
        e.Graphics.DrawString(Label8.Text, Label8.Font,
                                  Brushes.Black, 188, sumCell.Bottom)
        e.Graphics.DrawString(lblSumVAT.Text, lblSumVAT.Font,
                                  Brushes.Black, 380, sumCell.Bottom)
        e.Graphics.DrawString(Label1.Text, Label1.Font,
                                  Brushes.Black, 188, sumCell.Bottom + 30)
        e.Graphics.DrawString(lblSumMua.Text, lblSumMua.Font,
                                  Brushes.Black, 380, sumCell.Bottom + 30)


        e.Graphics.DrawString(Label2.Text, Label2.Font,
                                   Brushes.Black, 588, sumCell.Bottom)
        e.Graphics.DrawString(lblSumNhap.Text, lblSumNhap.Font,
                                  Brushes.Black, 760, sumCell.Bottom)
        e.Graphics.DrawString(Label10.Text, Label10.Font,
                                   Brushes.Black, 588, sumCell.Bottom + 30)
        e.Graphics.DrawString(lblSumMuaVAT.Text, lblSumMuaVAT.Font,
                                  Brushes.Black, 760, sumCell.Bottom + 30)

        e.Graphics.DrawString(Label7.Text, Label7.Font,
                                   Brushes.Black, 868, sumCell.Bottom + 70)
        e.Graphics.DrawString(Label6.Text, Label6.Font,
                                   Brushes.Black, 828, sumCell.Bottom + 150)
    End Sub

    'Determine how the grid will be broken up between pages.
    Private Sub PrintDocument1_BeginPrint(ByVal sender As System.Object,
                    ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint

        pages = New Dictionary(Of Integer, pageDetails)

        Dim width As Integer
        Dim height As Integer
        'Determines page width and height whether the printing page is in landscape mode  
        If PrintDocument1.DefaultPageSettings.Landscape = False Then
            width = CInt(PrintDocument1.DefaultPageSettings.PrintableArea.Width) - 40
            height = CInt(PrintDocument1.DefaultPageSettings.PrintableArea.Height) - 40 + Panel8.Height
        Else
            width = CInt(PrintDocument1.DefaultPageSettings.PrintableArea.Height) - 40
            height = CInt(PrintDocument1.DefaultPageSettings.PrintableArea.Width) - 150 + Panel8.Height
        End If

        Dim pageCount As Integer = 0
        pages.Add(pageCount, New pageDetails)
        Dim pageColumns As Integer = 0
        'Determine the page setup of the printed document
        ' Part 1. Determine how many columns can fit on one page.
        Dim columnAccumulation As Integer = dgw.RowHeadersWidth
        For column As Integer = 0 To dgw.Columns.Count - 1
            'If the current page width + the width of the current column width is less than the width of the printable area 
            ' then increase the number of columns on current page
            If columnAccumulation + dgw.Columns(column).Width < width Then
                columnAccumulation += dgw.Columns(column).Width
                pageColumns += 1
            Else
                'Otherwise, the current page width + the width of the current column width  is greater than the width of the printable area 
                'then set the next printing page
                pages(pageCount) = New pageDetails With {.columns = pageColumns, .rows = 0, .startCol = pages(pageCount).startCol}
                columnAccumulation = dgw.RowHeadersWidth + dgw.Columns(column).Width
                pageColumns = 1
                pageCount += 1
                pages.Add(pageCount, New pageDetails With {.startCol = column})
            End If
            'The last page is a special case where the last column was determined to fit on a page.
            'So we have to check if the last column total width is greater than the width of the printable area 
            If column = dgw.Columns.Count - 1 Then
                If pages(pageCount).columns = 0 Then
                    pages(pageCount) = New pageDetails With {.columns = pageColumns, .rows = 0, .startCol = pages(pageCount).startCol}
                End If
            End If
        Next

        maxPagesWide = pages.Keys.Max() + 1

        ' Part 2. Determine how many rows can fit on one page.
        pageCount = 0
        Dim pageRows As Integer = 0
        Dim rowAccumulation As Integer = dgw.ColumnHeadersHeight
        For row As Integer = 0 To dgw.Rows.Count - 2
            'If the current page height + the height of the current row height is less than the height of the printable area 
            ' then increase the number of rows on current page
            If rowAccumulation + dgw.Rows(row).Height < height Then
                rowAccumulation += dgw.Rows(row).Height
                pageRows += 1
            Else
                'Otherwise, if the current page height + the height of the current row height is greater than the 
                ' height of the printable are then print the current page and start a new page
                pages(pageCount) = New pageDetails With {.columns = pages(pageCount).columns, _
                                                        .rows = pageRows, _
                                                        .startCol = pages(pageCount).startCol, _
                                                        .startRow = pages(pageCount).startRow}

                For column As Integer = 1 To maxPagesWide - 1
                    pages(pageCount + column) = New pageDetails With {.columns = pages(pageCount + column).columns, _
                                                                        .rows = pageRows, _
                                                                        .startCol = pages(pageCount + column).startCol, _
                                                                        .startRow = pages(pageCount).startRow}
                Next

                pageCount = pageCount + maxPagesWide
                For column As Integer = 0 To maxPagesWide - 1
                    pages.Add(pageCount + column, New pageDetails With { _
                    .columns = pages(column).columns, .rows = 0, _
                    .startCol = pages(column).startCol, .startRow = row})
                Next

                rowAccumulation = dgw.ColumnHeadersHeight + dgw.Rows(row).Height
                pageRows = 1
            End If

            ' If the current row is the last row of the DataGridView and the page total height of rows is less than the height
            ' of the printable area then print Current page
            If row = dgw.Rows.Count - 2 Then
                For column As Integer = 0 To maxPagesWide - 1
                    If pages(pageCount + column).rows = 0 Then
                        pages(pageCount + column) = New pageDetails With _
                            {.columns = pages(pageCount + column).columns, .rows = pageRows, _
                             .startCol = pages(pageCount + column).startCol, _
                             .startRow = pages(pageCount + column).startRow}
                    End If
                Next
            End If
        Next

        maxPagesTall = pages.Count \ maxPagesWide
    End Sub

End Class
