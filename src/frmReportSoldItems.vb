Imports System.IO

Public Class frmReportSoldItems
    Dim model As New ModelPos

    ''' <summary>
    ''' Runs the query text supplied by model for the given search text, period checkboxes and date,
    ''' then fills dgw row by row and accumulates four running figures (gross total, quantity, VAT
    ''' and pre-VAT amount). These are written to the summary labels after the reader is exhausted.
    ''' Each call starts from zero because all four figures are locals.
    ''' </summary>
    Private Sub LoadSoldItemsReport(InvoiceNoS As String, chkDaily1 As CheckBox, chkMonthly1 As CheckBox, Dttime As Date)
        Dim sumTotal As Double
        Dim sumQuantity As Integer
        Dim chuaVAT As Double
        Dim totalVat As Double
        Try
            ConnDB()
            cmd = New OleDb.OleDbCommand(model.LoadSoldItemsReport(InvoiceNoS, chkDaily1, chkMonthly1, Dttime), conn)
            ' OleDb binds parameters by position, so the same "%text%" pattern is added once per
            ' "?" placeholder. The parameters are added only when search text is present.
            If Not InvoiceNoS = "" Then cmd.Parameters.AddWithValue("?", "%" & InvoiceNoS & "%") : cmd.Parameters.AddWithValue("?", "%" & InvoiceNoS & "%")
            ' CloseConnection makes closing the reader also close conn. The Finally block closes
            ' conn again regardless.
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            dgw.Rows.Clear()
            sumTotal = 0
            sumQuantity = 0
            While dr.Read
                Dim VATss As Double
                ' VAT is derived rather than read. When VATck is null the line carries no VAT.
                ' Otherwise, without a gopgia value the net price is Quantity times ItemPrice: 2 ×
                ' 100 with TotalPrice 220 gives VAT 20. With gopgia set, ItemPrice is taken as the
                ' whole line's net price.
                If Not dr("VATck").Equals(DBNull.Value) Then
                    If dr("gopgia") = "" Then
                        VATss = dr("TotalPrice") - (dr("Quantity") * dr("ItemPrice"))
                    Else
                        VATss = dr("TotalPrice") - dr("ItemPrice")
                    End If
                Else
                    VATss = 0
                End If

                Dim gopgia As String
                ' The unit shown in brackets after the description is gopgia when present, else
                ' dvt.
                If dr("gopgia") = "" Then
                    gopgia = dr("iDescription") & "(" & dr("dvt") & ")"
                Else
                    gopgia = dr("iDescription") & "(" & dr("gopgia") & ")"
                End If

                ' The grid's last three columns split TotalPrice into net (TotalPrice minus VAT),
                ' VAT and gross, so net plus VAT always equals the gross column.
                dgw.Rows.Add(dr("InvoiceNo"),
                             Format(dr("POSDate"), "Short Date") & "-" & dr("POSTime"),
                             gopgia,
                             dr("ItemPrice"),
                             dr("VATck"),
                             dr("Quantity"),
                             dr("Discount"),
                             dr("TotalPrice") - VATss,
                             VATss,
                             dr("TotalPrice"))
                sumTotal = sumTotal + dr("TotalPrice")
                sumQuantity = sumQuantity + dr("Quantity")
                totalVat = totalVat + VATss
                chuaVAT = chuaVAT + (dr("TotalPrice") - VATss)

            End While


            lblQuantity.Text = sumQuantity
            ' A zero total is written as a plain 0 because the "#,##" format renders zero as an
            ' empty string. The same applies to the VAT and pre-VAT labels below.
            If sumTotal = 0 Then
                lblTotal.Text = 0
            Else
                lblTotal.Text = Format(sumTotal, "#,##")
            End If
            If totalVat = 0 Then
                sumVAT.Text = 0
            Else

                sumVAT.Text = Format(totalVat, "#,##")
            End If
            If chuaVAT = 0 Then
                sumChuaVAT.Text = 0
            Else
                sumChuaVAT.Text = Format(chuaVAT, "#,##")
            End If
        Catch ex As Exception
            ' Any failure, in the connection, the query or a column conversion, is shown to the
            ' user and leaves the grid holding whatever rows were added before it.
            MsgBox(ex.Message)
        Finally

            cmd.Dispose()
            conn.Close()
        End Try
    End Sub


    Private Sub frmReportSoldItems_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Checking chkMonthly runs chkMonthly_CheckedChanged, which unchecks chkDaily and clears
        ' TextBox1. The first load therefore is the monthly report for today with no search text.
        chkMonthly.Checked = True
        btnRefresh.BackgroundImage = inImgRefresh.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)
        Button3.BackgroundImage = IconImgSearch.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)

        LoadSoldItemsReport(TextBox1.Text, chkDaily, chkMonthly, Date.Now)

        btnXuatExcel.BackgroundImage = IconImgExcel.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)
        Button1.BackgroundImage = IconImgPrint.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)
        Button3.BackgroundImage = IconImgSearch.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        frmReportSoldItemsPrint.Show()
    End Sub

    ''' <summary>
    ''' Copies dgw into a new Excel workbook through COM interop. Excel cells are 1-based, so column
    ''' j goes to j+1, row 1 holds the column names and grid row i goes to sheet row i+2. Both the
    ''' save and cancel paths close the workbook and quit Excel.
    ''' </summary>
    Private Sub btnXuatExcel_Click(sender As Object, e As EventArgs) Handles btnXuatExcel.Click
        Dim misValue As Object = System.Reflection.Missing.Value
        Dim app As New Microsoft.Office.Interop.Excel.Application
        Dim wb As Microsoft.Office.Interop.Excel.Workbook = app.Workbooks.Add(misValue)
        Dim xlWorkSheet1 As Microsoft.Office.Interop.Excel.Worksheet = wb.Sheets("Sheet1")
        Dim i, j As Integer
        For j = 0 To dgw.ColumnCount - 1
            xlWorkSheet1.Cells(1, j + 1).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter
            xlWorkSheet1.Cells(1, j + 1) = dgw.Columns(j).Name
        Next

        For i = 0 To dgw.RowCount - 1
            For j = 0 To dgw.ColumnCount - 1
                xlWorkSheet1.Cells(i + 2, j + 1).HorizontalAlignment = Microsoft.Office.Interop.Excel.XlHAlign.xlHAlignCenter
                xlWorkSheet1.Cells(i + 2, j + 1) = dgw(j, i).Value.ToString
            Next
        Next

        Dim SaveFileDialog1 As New SaveFileDialog
        SaveFileDialog1.Filter = "Execl files (*.xlsx)|*.xlsx"
        SaveFileDialog1.FilterIndex = 2
        SaveFileDialog1.RestoreDirectory = True

        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            xlWorkSheet1.SaveAs(SaveFileDialog1.FileName)

            MsgBox("Save file success")
        Else
            wb.Close()
            app.Quit()
            Return
        End If
        wb.Close()
        app.Quit()
    End Sub

    ''' <summary>
    ''' Search uses the date picked in DateTimePicker1 instead of today, with whichever period box
    ''' and search text are currently set.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        LoadSoldItemsReport(TextBox1.Text, chkDaily, chkMonthly, DateTimePicker1.Value)
    End Sub

    ''' <summary>
    ''' Refresh restores the default view, monthly for the current date, exactly as on load.
    ''' </summary>
    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        chkMonthly.Checked = True
        LoadSoldItemsReport(TextBox1.Text, chkDaily, chkMonthly, Date.Now)
    End Sub

    ''' <summary>
    ''' Keeps the two period boxes mutually exclusive and drops any search text, so a period report
    ''' never carries a text filter.
    ''' </summary>
    Private Sub chkDaily_CheckedChanged(sender As Object, e As EventArgs) Handles chkDaily.CheckedChanged
        If chkDaily.CheckState = CheckState.Checked Then
            chkMonthly.CheckState = CheckState.Unchecked
            TextBox1.Text = ""
        End If
    End Sub

    Private Sub chkMonthly_CheckedChanged(sender As Object, e As EventArgs) Handles chkMonthly.CheckedChanged
        If chkMonthly.CheckState = CheckState.Checked Then
            chkDaily.CheckState = CheckState.Unchecked
            TextBox1.Text = ""
        End If
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        ' Emptied by a period being checked, the search keeps that period.
        If TextBox1.Text = "" Then Exit Sub
        ' While search text is present, neither period box stays checked.
        chkDaily.CheckState = CheckState.Unchecked
        chkMonthly.CheckState = CheckState.Unchecked
    End Sub

    ''' <summary>
    ''' Visually merges runs of equal values in the first two columns, the invoice number and
    ''' date-time. Each cell's text is drawn only when it differs from the row above, and a bottom
    ''' border only when the row below differs. For invoices A, A, B, row 0 shows A, row 1 is blank,
    ''' and the only horizontal line in that column falls under row 1.
    ''' </summary>
    Private Sub dgw_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles dgw.CellPainting
        If e.ColumnIndex = 0 Or e.ColumnIndex = 1 Then
            ' Row -1 is the column header, which keeps its default painting.
            If Not e.RowIndex = -1 Then
                Using gridBrush As System.Drawing.Brush = New System.Drawing.SolidBrush(Me.dgw.GridColor), backColorBrush As System.Drawing.Brush = New System.Drawing.SolidBrush(e.CellStyle.BackColor)
                    Using gridLinePen As Pen = New Pen(gridBrush)
                        ' Clear cell
                        e.Graphics.FillRectangle(backColorBrush, e.CellBounds)

                        ' Draw line (bottom border and right border of current cell)
                        ' => Bottom border only if value of the cell below is different
                        If e.RowIndex < dgw.Rows.Count - 2 Then
                            If (dgw.Rows(e.RowIndex + 1).Cells(e.ColumnIndex).Value.ToString <> e.Value.ToString) Then
                                e.Graphics.DrawLine(gridLinePen, e.CellBounds.Left, e.CellBounds.Bottom - 1, e.CellBounds.Right - 1, e.CellBounds.Bottom - 1)
                            End If
                        End If
                        e.Graphics.DrawLine(gridLinePen, e.CellBounds.Right - 1, e.CellBounds.Top, e.CellBounds.Right - 1, e.CellBounds.Bottom)

                        ' Draw value
                        If (e.Value IsNot Nothing) Then
                            ' The empty Then branch is the suppression case: a value repeated from
                            ' the row above is left undrawn.
                            If e.RowIndex > 0 AndAlso dgw.Rows(e.RowIndex - 1).Cells(e.ColumnIndex).Value.ToString = e.Value.ToString Then
                            Else
                                e.Graphics.DrawString(CType(e.Value, String), e.CellStyle.Font, System.Drawing.Brushes.Black, e.CellBounds.X + 2, e.CellBounds.Y + 5, System.Drawing.StringFormat.GenericDefault)
                            End If

                        End If

                        ' Marking the event handled stops the grid's default painting, which would
                        ' otherwise redraw the text and full borders over the merged look.
                        e.Handled = True
                    End Using
                End Using
            End If
        End If
    End Sub
End Class
