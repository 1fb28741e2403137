Imports System.Data.OleDb
Imports Microsoft.Office.Interop

Public Class frmItem
    ''' <summary>
    ''' Editing modes: btnAdd sets adding, btnUpdate sets updating, and SaveItem inserts when adding
    ''' is True and updates otherwise.
    ''' </summary>
    Public adding, updating As Boolean
    ''' <summary>
    ''' True only while the stock-in dialog that btnStockIn opens is showing.
    ''' </summary>
    Public checkUpdateKhohang As Boolean
    Private model As New ModelItem
    ''' <summary>
    ''' Used only for its KeyPress filters.
    ''' </summary>
    Private ctrolTiente As New Doctiente

    ''' <summary>
    ''' Rebuilds the grid from any item query whose rows carry ItemNo, ItemCode, IDescription,
    ''' StocksOnHand, UnitPrice and VATck, in the grid's column order.
    ''' </summary>
    Private Sub LoadItems(ByVal sql As String)
        Try
            ConnDB()
            cmd = New OleDbCommand(sql, conn)
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            dgw.Rows.Clear()
            While dr.Read
                dgw.Rows.Add(dr("ItemNo"), dr("ItemCode"), dr("IDescription"), dr("StocksOnHand"), dr("UnitPrice"), dr("VATck"))
            End While
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Dispose()
            conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The next item number is one more than the first column of GetMaItemNo's row, or 1 with no
    ''' row; the code is SP plus that number, e.g. 7 gives 8 and SP8.
    ''' </summary>
    Private Sub GetMaItemNo()
        Try
            ConnDB()
            cmd = New OleDbCommand(model.GetMaItemNo(), conn)
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            If dr.Read Then
                txtItemNo.Text = dr(0) + 1
            Else
                txtItemNo.Text = 1
            End If
            txtItemCode.Text = "SP" & txtItemNo.Text
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Dispose()
            conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Fills the fields from the row of the item in txtItemNo. The price is grouped by the current
    ''' culture's separator, so 1250000 shows as 1.250.000 under Vietnamese settings, and SaveItem
    ''' strips that separator again. A VAT above zero ticks checkerVAT and shows as e.g. 10%.
    ''' </summary>
    Private Sub GetItemRecord()
        Try
            ConnDB()
            cmd = New OleDbCommand(model.GetItemRecord(txtItemNo.Text), conn)
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            If dr.Read Then
                txtItemCode.Text = dr("ItemCode").ToString()
                txtDescription.Text = dr("iDescription").ToString()
                txtQuantity.Text = dr("StocksOnHand").ToString()
                txtUnitPrice.Text = Format(dr("UnitPrice"), "#,##0")
                checkerVAT.Checked = Val(dr("VATck").ToString()) > 0
                txtVATsp.Text = Val(dr("VATck").ToString()) & "%"
                txtMoTaThem.Text = dr("MoTaThem").ToString()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Dispose()
            conn.Close()
        End Try
    End Sub

    ' The quantity on hand of the item, as stock-in left it.
    Public Sub GetQuantity()
        Try
            ConnDB()
            cmd = New OleDbCommand(model.GetQuantity(txtItemNo.Text), conn)
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            ' Only the first column is read, and the box keeps its text when no row comes back.
            If dr.Read Then txtQuantity.Text = dr(0).ToString()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Dispose()
            conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Counts the sale lines that use the item, from the first column of its query. With no row, or
    ''' after an error whose message is shown, it gives 0; the Return inside Try still runs the
    ''' Finally that closes the connection.
    ''' </summary>
    Public Function GetNumRowItemPOS(ByVal ItemNo As String) As Integer
        Try
            ConnDB()
            cmd = New OleDbCommand(model.GetNumRowItemPOS(ItemNo), conn)
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            If dr.Read = True Then Return dr(0) Else Return 0
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Dispose()
            conn.Close()
        End Try
        Return 0
    End Function

    ''' <summary>
    ''' Price and VAT are saved as bare digits: 1.250.000 or 1,250,000 gives 1250000, 10% gives 10,
    ''' and an unticked VAT gives 0; an empty quantity reads as 0 through Val.
    ''' </summary>
    Private Sub SaveItem()
        Dim price As String = txtUnitPrice.Text.Replace(".", "").Replace(",", "")
        Dim vat As String = If(checkerVAT.Checked, txtVATsp.Text.Replace("%", ""), "0")
        Try
            ConnDB()
            If adding Then
                cmd = New OleDbCommand(model.AddItem(txtItemNo.Text, txtItemCode.Text, txtDescription.Text, Val(txtQuantity.Text), price, vat, txtMoTaThem.Text), conn)
                cmd.ExecuteNonQuery()
                ' A new item also gets a first stock-in record with the same quantity, price and
                ' VAT, so its stock-in history starts from the quantity entered.
                cmd = New OleDbCommand(model.AddStocksInAdding(txtItemNo.Text, Val(txtQuantity.Text), price, vat, 0, 0), conn)
                cmd.ExecuteNonQuery()
                MsgBox("Đã thêm hàng hóa: " & txtDescription.Text, vbInformation, "Thêm hàng hóa")
            Else
                cmd = New OleDbCommand(model.UpdateItem(txtItemCode.Text, txtDescription.Text, Val(txtQuantity.Text), price, txtItemNo.Text, vat, txtMoTaThem.Text), conn)
                ' The message appears only when a row was changed, so an item number with no row
                ' ends silently.
                If cmd.ExecuteNonQuery() > 0 Then MsgBox("Đã sửa hàng hóa: " & txtDescription.Text, vbInformation, "Sửa hàng hóa")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Dispose()
            conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Form defaults: VAT reads 0%, and the number and code stay empty until GetMaItemNo or a grid
    ''' click sets them.
    ''' </summary>
    Private Sub CLearFields()
        txtItemNo.Text = ""
        txtItemCode.Text = ""
        txtDescription.Text = ""
        txtQuantity.Text = "0"
        txtUnitPrice.Text = "0"
        checkerVAT.Checked = False
        txtVATsp.Text = "0%"
        txtMoTaThem.Text = ""
    End Sub

    ''' <summary>
    ''' Item number and code are left out: they stay locked, both set by GetMaItemNo or by the
    ''' record chosen in the grid.
    ''' </summary>
    Private Sub EnabledText()
        For Each box As Control In {txtDescription, txtQuantity, txtUnitPrice, checkerVAT, txtVATsp, txtMoTaThem}
            box.Enabled = True
            EnabledTextColor(box)
        Next
    End Sub

    Public Sub DisabledText()
        For Each box As Control In {txtItemNo, txtItemCode, txtDescription, txtQuantity, txtUnitPrice, checkerVAT, txtVATsp, txtMoTaThem}
            box.Enabled = False
            DisabledTextColor(box)
        Next
    End Sub

    ''' <summary>
    ''' Starts idle, with the fields empty and locked and the grid filled with the items LoadItem
    ''' returns.
    ''' </summary>
    Private Sub frmItem_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        btnStockIn.BackgroundImage = IconImgaddKho.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)
        btnImportExcel.BackgroundImage = iconImgImportExcel.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)
        CLearFields()
        DisabledText()
        EnabledButton(btnAdd, btnUpdate, btnXoaHh, btnSearch, btnSave, btnCancel)
        LoadItems(model.LoadItem())
    End Sub

    Private Sub dgw_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgw.CellClick
        ' Header clicks (row -1) are ignored, and so are clicks while btnSave is enabled, which
        ' would otherwise load another item over the one being edited.
        If e.RowIndex < 0 OrElse btnSave.Enabled Then Return
        txtItemNo.Text = dgw.Rows(e.RowIndex).Cells("ItemNo").Value.ToString()
        GetItemRecord()
    End Sub

    ''' <summary>
    ''' Quantity and VAT accept only digits and editing keys, so % cannot be typed; SaveItem removes
    ''' the % that CLearFields and GetItemRecord put there.
    ''' </summary>
    Private Sub txtQuantity_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQuantity.KeyPress, txtVATsp.KeyPress
        ctrolTiente.pNumDecOnly(e)
    End Sub

    ''' <summary>
    ''' Price also accepts . and , as grouping marks, which SaveItem strips.
    ''' </summary>
    Private Sub txtUnitPrice_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtUnitPrice.KeyPress
        ctrolTiente.pNumDecOnlyTienTe(e)
    End Sub

    ''' <summary>
    ''' Reloads on each change of the search text, including when btnSearch empties it.
    ''' </summary>
    Private Sub txtSearch_TextChanged(sender As Object, e As EventArgs) Handles txtSearch.TextChanged
        LoadItems(model.SearchLoadItem(txtSearch.Text))
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        txtSearch.Text = ""
        ' Still needed when the box was already empty, since then setting it raises no
        ' TextChanged.
        LoadItems(model.LoadItem())
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        adding = True
        updating = False
        CLearFields()
        EnabledText()
        DisabledButton(btnAdd, btnUpdate, btnXoaHh, btnSearch, btnSave, btnCancel)
        ' Must follow CLearFields, which empties the number that GetMaItemNo fills.
        GetMaItemNo()
        txtDescription.Focus()
    End Sub

    Private Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click
        ' txtItemNo is set only by a grid click or by adding, so an empty box means no item is
        ' chosen.
        If txtItemNo.Text = "" Then
            MsgBox("Vui lòng chọn hàng hóa cần sửa", vbCritical, "Sửa hàng hóa")
            Return
        End If
        adding = False
        updating = True
        EnabledText()
        DisabledButton(btnAdd, btnUpdate, btnXoaHh, btnSearch, btnSave, btnCancel)
        txtDescription.Focus()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' A blank name stops the save and keeps the form in edit mode.
        If txtDescription.Text.Trim() = "" Then
            MsgBox("Tên hàng hóa là bắt buộc!!", vbCritical, "Thông báo")
            txtDescription.Focus()
            Return
        End If
        SaveItem()
        DisabledText()
        EnabledButton(btnAdd, btnUpdate, btnXoaHh, btnSearch, btnSave, btnCancel)
        LoadItems(model.LoadItem())
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Also drops the chosen item, so Update, Delete and Stock-in ask for a new choice.
        CLearFields()
        DisabledText()
        EnabledButton(btnAdd, btnUpdate, btnXoaHh, btnSearch, btnSave, btnCancel)
    End Sub

    Private Sub btnXoaHh_Click(sender As Object, e As EventArgs) Handles btnXoaHh.Click
        If txtItemNo.Text = "" Then
            MsgBox("Vui lòng chọn hàng hóa cần xóa", vbCritical, "Xóa hàng hóa")
            Return
        End If
        ' An item that any sale line uses cannot be deleted; the count comes from
        ' GetNumRowItemPOS.
        If GetNumRowItemPOS(txtItemNo.Text) > 0 Then
            MsgBox("Hàng hóa này đã có trong đơn hàng, không thể xóa", vbCritical, "Thông báo")
            Return
        End If
        If MsgBox("Bạn có muốn xóa hàng hóa: " & txtDescription.Text & " không ?", vbYesNo, "Delete") = vbYes Then
            Try
                ConnDB()
                ' The item, its selling prices and its stock-in history.
                For Each sql In {model.DeleteItem(txtItemNo.Text), model.DeleteItem1(txtItemNo.Text), model.DeleteItemStocks(txtItemNo.Text)}
                    ' All three deletes run on the one connection opened above; an error stops the
                    ' loop at the failing statement and shows its message.
                    cmd = New OleDbCommand(sql, conn)
                    cmd.ExecuteNonQuery()
                Next
                MsgBox("Đã xóa hàng hóa: " & txtDescription.Text, vbInformation, "Xóa hàng hóa")
                CLearFields()
            Catch ex As Exception
                MsgBox(ex.Message)
            Finally
                cmd.Dispose()
                conn.Close()
            End Try
            ' Runs whether or not the delete succeeded, so the grid shows what is stored.
            LoadItems(model.LoadItem())
        End If
    End Sub

    Private Sub btnStockIn_Click(sender As Object, e As EventArgs) Handles btnStockIn.Click
        If txtItemNo.Text = "" Then
            MsgBox("Vui lòng chọn hàng hóa cần nhập kho", vbCritical, "Nhập kho")
            Return
        End If
        ' Set just for the dialog's lifetime and cleared once it returns.
        checkUpdateKhohang = True
        frmItemStockIn.ShowDialog()
        ' The next stock-in starts from a new dialog, for the item chosen then.
        frmItemStockIn.Dispose()
        checkUpdateKhohang = False
        ' Refreshes the grid so the stock changed by the dialog shows.
        LoadItems(model.LoadItem())
    End Sub

    ' The rows of an Excel sheet (name, quantity, price, VAT) in the import screen, under the
    ' sheet's own headers, which the import checks.
    Private Sub btnImportExcel_Click(sender As Object, e As EventArgs) Handles btnImportExcel.Click
        ' Only .xlsx and .xls files are offered; a cancelled dialog ends here.
        Using dialog As New OpenFileDialog With {.Filter = "Excel|*.xlsx;*.xls"}
            If dialog.ShowDialog() <> DialogResult.OK Then Return
            Try
                Dim xlapp As New Excel.Application
                Dim xlsheet As Excel.Worksheet = xlapp.Workbooks.Open(dialog.FileName).ActiveSheet
                Dim table As New DataTable()
                ' The four columns follow sheet columns A to D. The name is kept as text and the
                ' other three as raw cell values, with empty cells as DBNull.
                For Each column In {"iDescription", "StocksOnHand", "dongianoVat", "phantram"}
                    table.Columns.Add(column, If(column = "iDescription", GetType(String), GetType(Object)))
                Next
                Dim line As Integer = 2
                ' Row 1 holds headers, and data runs from row 2 down to the first row whose column
                ' A is empty, e.g. rows 2 to 11 when A12 is blank.
                While xlsheet.Cells(line, 1).Value IsNot Nothing AndAlso xlsheet.Cells(line, 1).Value.ToString() <> ""
                    table.Rows.Add(xlsheet.Cells(line, 1).Value.ToString(), If(xlsheet.Cells(line, 2).Value, DBNull.Value), If(xlsheet.Cells(line, 3).Value, DBNull.Value), If(xlsheet.Cells(line, 4).Value, DBNull.Value))
                    line += 1
                End While
                xlapp.Quit()
                ' Binding creates the grid's four columns, so their headers can only be set
                ' afterwards, from row 1 of columns A to D.
                frmImportExcel.dgw.DataSource = table
                For index As Integer = 0 To 3
                    frmImportExcel.dgw.Columns(index).HeaderText = If(xlsheet.Cells(1, index + 1).Value, "").ToString()
                Next
                ' The import screen takes over, and the item grid is reloaded once it closes.
                frmImportExcel.ShowDialog()
                LoadItems(model.LoadItem())
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End Using
    End Sub
End Class
