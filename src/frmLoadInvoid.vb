Imports System.Data.OleDb
Public Class frmLoadInvoid
    ' The invoice chosen in the list, for the receipts (checkPrintForm 2) and for frmPayment.
    Public IdDonHang As String
    ''' <summary>
    ''' True only while frmPayment, opened by btnPayment, is showing; TongtienDh holds the total of
    ''' the invoice last clicked.
    ''' </summary>
    Public checkTongtienDh As Boolean
    Public TongtienDh As Double
    Private model As New modelLoadInvoid

    ''' <summary>
    ''' Fills the invoice list from the search text, the daily or monthly choice and the picked
    ''' date. The detail grid is emptied because no invoice's lines are shown yet, and missing
    ''' totals or payments show as 0.
    ''' </summary>
    Private Sub LoadInvoid()
        Try
            ConnDB()
            cmd = New OleDbCommand(model.LoadInvoidSearch(txtSearch.Text, chkDaily, chkMonthly, DateTimePicker1.Value), conn)
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            dgw.Rows.Clear()
            dgwDetail.Rows.Clear()
            While dr.Read
                dgw.Rows.Add(dr("InvoiceNo"), dr("CustName"), Format(dr("POSDate"), "dd/MM/yyyy"), dr("Posgiamgia"), If(IsDBNull(dr("TongtienTT")), 0, dr("TongtienTT")), If(IsDBNull(dr("Thanhtoantien")), 0, dr("Thanhtoantien")))
            End While
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Dispose()
            conn.Close()
        End Try
    End Sub

    Private Sub LoadInvoidDetail()
        Try
            ConnDB()
            cmd = New OleDbCommand(model.LoadInvoidDetailItem(IdDonHang), conn)
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            dgwDetail.Rows.Clear()
            While dr.Read
                ' Each line is named with its unit in brackets, gopgia when it has text and dvt
                ' otherwise, e.g. Nước (thùng).
                Dim name As String = dr("IDescription") & "(" & If(dr("gopgia").ToString() = "", dr("dvt").ToString(), dr("gopgia").ToString()) & ")"
                dgwDetail.Rows.Add(name, dr("ItemPrice"), dr("Quantity"), dr("VATck"), dr("Discount"), dr("TotalPrice"))
            End While
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Dispose()
            conn.Close()
        End Try
    End Sub

    Private Sub frmLoadInvoid_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        IdDonHang = ""
        ' Monthly is the starting filter, and its CheckedChanged unticks daily before the first
        ' load.
        chkMonthly.Checked = True
        LoadInvoid()
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        LoadInvoid()
    End Sub

    Private Sub chkDaily_CheckedChanged(sender As Object, e As EventArgs) Handles chkDaily.CheckedChanged
        ' The two filters exclude each other, yet unticking one leaves both unticked.
        If chkDaily.Checked Then chkMonthly.Checked = False
    End Sub

    Private Sub chkMonthly_CheckedChanged(sender As Object, e As EventArgs) Handles chkMonthly.CheckedChanged
        If chkMonthly.Checked Then chkDaily.Checked = False
    End Sub

    Private Sub dgw_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgw.CellClick
        If e.RowIndex < 0 Then Return
        ' A header click (row -1) is ignored; the clicked invoice becomes the one that payment,
        ' printing and deleting act on.
        IdDonHang = dgw.Rows(e.RowIndex).Cells("InvoiceNo").Value.ToString()
        TongtienDh = dgw.Rows(e.RowIndex).Cells("TongtienTT").Value
        LoadInvoidDetail()
    End Sub

    Private Function Chosen() As Boolean
        If IdDonHang <> "" Then Return True
        MsgBox("Vui lòng chọn đơn hàng", vbCritical, "Thông báo")
        Return False
    End Function

    Private Sub btnPayment_Click(sender As Object, e As EventArgs) Handles btnPayment.Click
        If Not Chosen() Then Return
        checkTongtienDh = True
        frmPayment.ShowDialog()
        checkTongtienDh = False
        ' Reloads so the payment just made shows in the list.
        LoadInvoid()
    End Sub

    ' Reprints the chosen invoice in the bill template chosen in frmDefaultPrinter.
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        If Not Chosen() Then Return
        ' MauBill 2 picks frmPrintReceipt1, 3 picks frmPrintReceipt2, and any other value picks
        ' frmPrintReceipt, each given checkPrintForm 2.
        If My.Settings.MauBill = 2 Then
            frmPrintReceipt1.checkPrintForm = 2
            frmPrintReceipt1.ShowDialog()
        ElseIf My.Settings.MauBill = 3 Then
            frmPrintReceipt2.checkPrintForm = 2
            frmPrintReceipt2.ShowDialog()
        Else
            frmPrintReceipt.checkPrintForm = 2
            frmPrintReceipt.ShowDialog()
        End If
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If Not Chosen() Then Return
        ' Anything but Yes leaves the invoice in place.
        If MsgBox("Bạn có muốn xóa đơn hàng: " & IdDonHang & " không ?", vbYesNo, "Delete") <> vbYes Then Return
        Try
            ConnDB()
            ' The invoice, its payment and its lines.
            For Each sql In {model.DeletePOSInvoid(IdDonHang), model.DeletePOSInvoid1(IdDonHang), model.DeletePOSInvoid2(IdDonHang)}
                cmd = New OleDbCommand(sql, conn)
                cmd.ExecuteNonQuery()
            Next
            MsgBox("Đã xóa đơn hàng: " & IdDonHang, vbInformation, "Xóa đơn hàng")
            ' Reached only when all three deletes succeeded, so a failed delete keeps the invoice
            ' chosen.
            IdDonHang = ""
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Dispose()
            conn.Close()
        End Try
        ' Runs after success or failure; the rebuilt list also empties the detail grid.
        LoadInvoid()
    End Sub
End Class
