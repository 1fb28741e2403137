Imports System.Data.OleDb

''' <summary>
''' Lists items in a grid with column 4 reduced by the percentage in column 5, and lets a
''' double-click pass the chosen item's first cell to another form. LoadItem and Search run the same
''' reader loop over different queries from the model, each clearing and refilling dgw. The Load
''' handler does a first LoadItem and then hides rows whose OwnerNo matches frmPOS.CheckIdItemNo. A
''' double-click either returns the item to frmPOS or opens frmItemGiaBanUpdate, depending on
''' frmPOS.posSearch.
''' </summary>
Public Class frmItemGiaBan
    Private model As New ModelItemGiaBan
    Private phantram As Double
    Private dongianoVat As Double

    Private Sub frmItemGiaBan_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        btnRefresh.BackgroundImage = Template.inImgRefresh.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)
        Button3.BackgroundImage = Template.IconImgSearch.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)
        LoadItem()
        ' Row hiding runs only here, after the first load; Refresh and Search rebuild every row as
        ' visible.
        For i = 0 To dgw.Rows.Count - 1
            If dgw.Rows(i).Cells("OwnerNo").Value = frmPOS.CheckIdItemNo Then
                dgw.Rows(i).Visible = False
            Else
                dgw.Rows(i).Visible = True
            End If
        Next

    End Sub

    Private Sub LoadItem()
        Try
            ConnDB()
            cmd = New OleDbCommand(model.LoadItem(), conn)
            ' CloseConnection ties the connection to the reader; the Finally block also closes it.
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            dgw.Rows.Clear()
            While dr.Read = True
                ' Column 4 is divided by one plus the column 5 rate: 110 with 10 gives 110 / 1.1 =
                ' 100, and a rate of 0 leaves it unchanged.
                phantram = dr(5) / 100
                dongianoVat = dr(4) / (1 + phantram)
                dgw.Rows.Add(dr(0), dr(1), dr(2), dr(3), dongianoVat)


            End While
        Catch ex As Exception : MsgBox(ex.Message)
        Finally
            cmd.Dispose() : conn.Close()

        End Try
    End Sub

    Private Sub Search()
        Try
            ConnDB()
            cmd = New OleDbCommand(model.SearchLoadItem(txtSearchHang.Text), conn)
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            dgw.Rows.Clear()
            While dr.Read = True
                phantram = dr(5) / 100
                ' Same conversion as LoadItem, applied to rows matching the search text.
                dongianoVat = dr(4) / (1 + phantram)
                dgw.Rows.Add(dr(0), dr(1), dr(2), dr(3), dongianoVat)
            End While
        Catch ex As Exception : MsgBox(ex.Message)
        Finally
            cmd.Dispose() : conn.Close()

        End Try
    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint
        ControlPaint.DrawBorder(e.Graphics, Panel1.ClientRectangle, Color.White, ButtonBorderStyle.Solid)
    End Sub

    Private Sub dgw_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgw.CellDoubleClick
        ' Header double-clicks give a RowIndex of -1 and are ignored.
        If e.RowIndex < 0 OrElse dgw.CurrentRow Is Nothing Then Exit Sub
        ' In search mode the item id goes back to frmPOS, the flag is reset and this form closes.
        If frmPOS.posSearch = True Then
            frmPOS.lblSearchHangHoa.Text = dgw.CurrentRow.Cells(0).Value
            frmPOS.posSearch = False
            frmPOS.ClearTxtCustom()
            Me.Close()
        Else
            frmItemGiaBanUpdate.lblIdHang.Text = dgw.CurrentRow.Cells(0).Value
            frmItemGiaBanUpdate.ShowDialog()
        End If

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Search()
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        LoadItem()
    End Sub

End Class
