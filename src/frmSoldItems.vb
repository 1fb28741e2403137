' Lists sold items in the grid dgw, using a query that ModelItem builds from the daily/monthly
' check boxes and a date. It works out each row's VAT portion and fills the quantity, total, VAT
' and pre-VAT labels. The load and search handlers both call LoadSoldItems, which uses the shared
' sqL, conn, cmd and dr. The two check boxes act as a pair: checking one unchecks the other. The
' CellPainting handler draws column 0 so that runs of equal date-time values look like one merged
' cell.
Imports System.Data.OleDb
Public Class frmSoldItems
    Private model As New ModelItem
    Private Sub LoadSoldItems(chkDaily1, chkMonthly1, Dttime)
        sqL = model.LoadSoldItems(chkDaily1, chkMonthly1, Dttime)
        Dim sumChuaStr As Double
        Dim sumTienStr As Integer
        Try
            ConnDB()
            cmd = New OleDbCommand(sqL, conn)
            ' With CloseConnection, closing the reader also closes conn.
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            dgw.Rows.Clear()
            Dim Sum As Double, Quantity As Integer
            Dim IsVAT As Double
            While dr.Read
                ' When VATck is null the VAT part is 0, so the whole TotalPrice counts as pre-VAT.
                If dr("VATck").Equals(DBNull.Value) = False Then
                    ' For example, TotalPrice 110, Quantity 2 and ItemPrice 50 give IsVAT = 110 -
                    ' 100 = 10. With gopgia set, ItemPrice is taken as the price of the whole
                    ' line, so TotalPrice 120 and ItemPrice 100 give 20.
                    If dr("gopgia") = "" Then
                        IsVAT = dr("TotalPrice") - dr("Quantity") * dr("ItemPrice")
                    Else
                        IsVAT = dr("TotalPrice") - dr("ItemPrice")
                    End If
                Else
                    IsVAT = 0
                End If
                Dim mieuTa As String
                If dr("gopgia") = "" Then
                    mieuTa = dr("iDescription") & "(" & dr("dvt") & ")"
                Else
                    mieuTa = dr("iDescription") & "(" & dr("gopgia") & ")"
                End If
                ' The pre-VAT column is TotalPrice minus IsVAT, and the two running sums below use
                ' the same split.
                dgw.Rows.Add(New Object() {Format(dr("POSDate"), "Short Date") & "-" & dr("POSTime"), mieuTa, Format(dr("ItemPrice"), "#,##"), dr("Quantity"), dr("VATck"), dr("Discount"), Format(dr("TotalPrice") - IsVAT, "#,##"), IsVAT, Format(dr("TotalPrice"), "#,##")})
                Quantity += dr("Quantity")
                Sum += dr("TotalPrice")
                sumTienStr += IsVAT
                sumChuaStr += dr("TotalPrice") - IsVAT
            End While
            lblQuantity.Text = Quantity
            ' Format with "#,##" turns 0 into an empty string, so a zero total is written out
            ' directly.
            If Sum = 0 Then
                lblTotal.Text = 0
            Else
                lblTotal.Text = Format(Sum, "#,##")
            End If
            If sumTienStr = 0 Then
                sumVAT.Text = 0
            Else
                sumVAT.Text = Format(sumTienStr, "#,##")
            End If
            If sumChuaStr = 0 Then
                sumChuaVAT.Text = 0
            Else
                sumChuaVAT.Text = Format(sumChuaStr, "#,##")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Dispose()
            conn.Close()
        End Try
    End Sub

    Private Sub frmSoldItems_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Setting Checked fires chkMonthly_CheckedChanged, which clears chkDaily before the first
        ' load.
        chkMonthly.Checked = True
        lblQuantity.Text = ""
        lblTotal.Text = ""
        dgw.Rows.Clear()
        Button3.BackgroundImage = Template.IconImgSearch.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)
        LoadSoldItems(chkDaily, chkMonthly, Date.Now)
    End Sub
    Private Sub chkDaily_CheckedChanged(sender As Object, e As EventArgs) Handles chkDaily.CheckedChanged
        If chkDaily.CheckState = CheckState.Checked Then
            chkMonthly.CheckState = CheckState.Unchecked
        End If
    End Sub
    Private Sub chkMonthly_CheckedChanged(sender As Object, e As EventArgs) Handles chkMonthly.CheckedChanged
        If chkMonthly.CheckState = CheckState.Checked Then
            chkDaily.CheckState = CheckState.Unchecked
        End If
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' The user can uncheck both boxes, so a search needs at least one report type chosen.
        If chkDaily.CheckState = CheckState.Unchecked And chkMonthly.CheckState = CheckState.Unchecked Then
            MsgBox("Vui lòng chọn mẫu báo cáo theo ngày hoặc theo tháng", MsgBoxStyle.Critical, "Báo cáo")
        Else
            LoadSoldItems(chkDaily, chkMonthly, DateTimePicker1.Value)
        End If
    End Sub

    Private Sub dgw_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles dgw.CellPainting
        ' Only data cells in column 0 are painted here; header cells and other columns keep the
        ' default drawing.
        If e.ColumnIndex <> 0 OrElse e.RowIndex = -1 Then Return
        Using gridBrush As Brush = New SolidBrush(dgw.GridColor), backColorBrush As Brush = New SolidBrush(e.CellStyle.BackColor)
            Using gridLinePen = New Pen(gridBrush)
                e.Graphics.FillRectangle(backColorBrush, e.CellBounds)
                ' The bottom border is drawn only when the next row's value differs, so equal
                ' neighbouring values join into one block.
                If e.RowIndex < dgw.Rows.Count - 2 _
            AndAlso dgw.Rows(e.RowIndex + 1).Cells(e.ColumnIndex).Value.ToString() <> e.Value.ToString() Then
                    e.Graphics.DrawLine(gridLinePen, e.CellBounds.Left, e.CellBounds.Bottom - 1, e.CellBounds.Right - 1, e.CellBounds.Bottom - 1)
                End If
                ' The right border is always drawn so the column edge stays visible.
                e.Graphics.DrawLine(gridLinePen, e.CellBounds.Right - 1, e.CellBounds.Top, e.CellBounds.Right - 1, e.CellBounds.Bottom)
                If e.Value IsNot Nothing Then
                    ' Text is drawn only on the first row of a run of equal values; the rows after
                    ' it stay blank.
                    If e.RowIndex > 0 _
                AndAlso dgw.Rows(e.RowIndex - 1).Cells(e.ColumnIndex).Value.ToString() = e.Value.ToString() Then
                    Else
                        e.Graphics.DrawString(CStr(e.Value), e.CellStyle.Font, Brushes.Black, e.CellBounds.X + 2, e.CellBounds.Y + 5, StringFormat.GenericDefault)
                    End If
                End If
                ' Handled stops the grid from drawing over the custom painting.
                e.Handled = True
            End Using
        End Using
    End Sub

End Class
