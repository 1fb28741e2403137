Imports System.Data.OleDb
Public Class frmCustomer
    Private model As New ModelPos
    ''' <summary>
    ''' The new customer's number is one more than the first column GetCustomerNo returns, or 1 when
    ''' it returns no row, e.g. 41 gives 42. It is then inserted with parameters, which OleDb binds
    ''' by position, so their order must follow AddCustomer's placeholders.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If txtCustName.Text.Trim() = "" Then
            MsgBox("Tên khách hàng là bắt buộc!!", vbCritical, "Thông báo")
            txtCustName.Focus()
            Return
        End If
        Try
            ConnDB()
            cmd = New OleDbCommand(model.GetCustomerNo(), conn)
            Dim customerNo As Long = 1
            dr = cmd.ExecuteReader()
            If dr.Read Then customerNo = dr(0) + 1
            dr.Close()
            cmd = New OleDbCommand(model.AddCustomer(), conn)
            cmd.Parameters.AddWithValue("@CustomerNo", customerNo)
            cmd.Parameters.AddWithValue("@CustName", txtCustName.Text.Trim())
            cmd.ExecuteNonQuery()
            MsgBox("Đã thêm khách hàng: " & txtCustName.Text, vbInformation, "Thêm khách hàng")
            ' Added from the sale screen, the new customer becomes the sale's customer.
            If frmPOS.isSearchAddCust Then
                frmPOS.lblCustomerNo.Text = customerNo
                frmPOS.lblCustomerName.Text = txtCustName.Text.Trim()
                frmPOS.isSearchAddCust = False
            End If
            ' Reached only when the insert succeeded; on an error the message is shown and the
            ' form stays open for another try.
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Dispose()
            conn.Close()
        End Try
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
