''' <summary>
''' Lists an item's selling-price rows in a grid, shows the item's code and name, lets the user
''' delete a price through the Del column, and, in frmPOS price-search mode, sends a double-clicked
''' price back to frmPOS. The item key comes from frmPOS.itemNo when frmPOS.posSearchGiaBan is True,
''' otherwise from lblIdHang.Text. All queries share the module-level conn, cmd and dr, opened by
''' ConnDB and closed in each Finally.
''' </summary>
Public Class frmItemGiaBanShow
    Private model As ModelItemGiaBan = New ModelItemGiaBan
    Private Sub GetItemRecordGiaBanShow()
        Dim itemno As String
        If frmPOS.posSearchGiaBan = True Then
            itemno = frmPOS.itemNo
        Else
            itemno = lblIdHang.Text
        End If

        ' An empty key shows an error and skips the query, so the grid keeps whatever it held.
        If itemno.Equals("") Then
            MsgBox("Lỗi không cập nhật được dữ liệu", MsgBoxStyle.Critical, "Thông báo")
            Exit Sub
        End If
        Try
            ConnDB()
            cmd = New OleDb.OleDbCommand(model.GetItemRecordGiaBanShow(itemno), conn)
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            ' Clearing first lets the delete handler call this again without duplicating rows.
            dgw.Rows.Clear()
            While dr.Read()
                ' Grid columns take reader fields 2 to 5 plus the delete image, so grid cell 0
                ' holds field 2, the id used for deletion, and cell 2 holds field 4, the price.
                dgw.Rows.Add(dr.Item(2), dr.Item(3), dr.Item(4), dr.Item(5), Template.inImgDel)
            End While
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Dispose()
            conn.Close()
        End Try
    End Sub
    Private Sub GetItemInforGiaBanShow()
        Dim ItemCode As String = ""
        If frmPOS.posSearchGiaBan = True Then
            ItemCode = frmPOS.itemNo
        Else
            ItemCode = lblIdHang.Text
        End If
        If ItemCode.Equals("") Then
            MsgBox("Lỗi không cập nhật được dữ liệu", MsgBoxStyle.Critical, "Thông báo")
            Exit Sub
        End If
        Try
            ConnDB()
            cmd = New OleDb.OleDbCommand(model.GetItemInforGiaBanShow(ItemCode), conn)
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            ' Only the first row is read; with no row the labels keep their designer text.
            If dr.Read Then
                lblMaHang.Text = dr.Item(0)
                lblTenHang.Text = dr.Item(1)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Dispose()
            conn.Close()
        End Try
    End Sub

    Private Sub frmItemGiaBanShow_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GetItemRecordGiaBanShow()
        GetItemInforGiaBanShow()
    End Sub

    Private Sub dgw_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgw.CellClick
        If dgw.Columns(e.ColumnIndex).Name.ToString = "Del" Then
            ' A header click gives row index -1, which has no row to delete.
            If e.RowIndex <> -1 Then
                ' The "#,###" format groups thousands, e.g. 15000 becomes "15,000", while 0
                ' formats as an empty string.
                Select Case MsgBox("Bạn có muốn xóa Giá bán: " & Convert.ToDouble(dgw.Rows(e.RowIndex).Cells(2).Value).ToString("#,###") & " không ?", MsgBoxStyle.YesNo, "Delete")
                    Case MsgBoxResult.Yes
                        Try
                            ConnDB()
                            sqL = model.DeleteItemBanHangShow(CInt(dgw.Rows(e.RowIndex).Cells(0).Value))
                            cmd = New OleDb.OleDbCommand(sqL, conn)
                            ' The grid reloads only when a row was actually deleted.
                            If cmd.ExecuteNonQuery > 0 Then
                                MsgBox("Đã xóa", MsgBoxStyle.Information, "Xóa giá bán")
                                GetItemRecordGiaBanShow()
                            End If
                        Catch ex As Exception
                            MsgBox(ex.Message())
                        Finally
                            cmd.Dispose()
                            conn.Close()
                        End Try
                    Case MsgBoxResult.No
                        Exit Sub
                End Select
            Else : Exit Sub
            End If
        End If
    End Sub

    Private Sub dgw_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgw.CellDoubleClick
        If frmPOS.posSearchGiaBan = True AndAlso dgw.CurrentRow IsNot Nothing Then
            frmPOS.txtItemGiaBan.Text = dgw.CurrentRow.Cells(2).Value
            ' Resetting the flag makes later openings read the key from lblIdHang.
            frmPOS.posSearchGiaBan = False
            Me.Close()
        End If
    End Sub

    Private Sub Panel1_Paint(sender As Object, e As Windows.Forms.PaintEventArgs) Handles Panel1.Paint
        ControlPaint.DrawBorder(e.Graphics, Panel1.ClientRectangle, Color.White, ButtonBorderStyle.Solid)
    End Sub
End Class
