Imports System.Data.OleDb
Public Class frmLoadCustomer
    Private model As New ModelPos
    Private Sub LoadCustomer()
        Try
            ConnDB()
            cmd = New OleDbCommand(model.LoadCustomer(), conn)
            cmd.Parameters.AddWithValue("@CustName", txtSearch.Text & "%")
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            dgw.Rows.Clear()
            While dr.Read
                dgw.Rows.Add(dr("CustomerNo"), dr("CustName"))
            End While
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Dispose()
            conn.Close()
        End Try
    End Sub

    Private Sub frmLoadCustomer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadCustomer()
    End Sub

    ''' <summary>
    ''' Requeries on each keystroke.
    ''' </summary>
    Private Sub txtSearch_TextChanged(sender As Object, e As EventArgs) Handles txtSearch.TextChanged
        LoadCustomer()
    End Sub

    ' The picked customer becomes the sale's customer.
    Private Sub dgw_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgw.CellDoubleClick
        ' A header double-click does nothing. A row is passed to frmPOS only when isSearchCust is
        ' set, and that flag is then cleared; the list closes in either case.
        If e.RowIndex < 0 Then Return
        If frmPOS.isSearchCust Then
            frmPOS.lblCustomerNo.Text = dgw.Rows(e.RowIndex).Cells("CustomerNo").Value.ToString()
            frmPOS.lblCustomerName.Text = dgw.Rows(e.RowIndex).Cells("CustName").Value.ToString()
            frmPOS.isSearchCust = False
        End If
        Me.Close()
    End Sub
End Class
