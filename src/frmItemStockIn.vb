Imports System.Data.OleDb
Imports System.ComponentModel
''' <summary>
''' Stock-in dialog for the item shown in frmItem. It reads that form's item number, quantity, price
''' and VAT, writes the stock-in through ModelItem, copies the results back into frmItem's boxes and
''' then closes.
''' </summary>
Public Class frmItemStockIn

    'Kiểm tra tiền tệ
    Dim ctrolTiente As New Doctiente

    'Khai báo biến cho việc cập nhật tồn kho 
    Dim model As New ModelItem
    ''' <summary>
    ''' Total of the quantity typed here and frmItem's current quantity. AddStocksInUpdating sets it
    ''' before UpdateItemStocksIn reads it; for example, 5 typed with 20 on hand gives 25.
    ''' </summary>
    Dim TongSLNhapHang As Double


    Private Sub txtUnitPrice_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtUnitPrice.KeyPress
        ctrolTiente.pNumDecOnlyTienTe(e)
    End Sub

    ''' <summary>
    ''' Reformats the price on every edit. An empty box is reset to 0, so AddStocksInUpdating never
    ''' compares a blank price with 0.
    ''' </summary>
    Private Sub txtUnitPrice_TextChanged(sender As Object, e As EventArgs) Handles txtUnitPrice.TextChanged
        If txtUnitPrice.Text = "" Then
            txtUnitPrice.Text = 0
        Else
            If txtUnitPrice.Text = 0 Then
            Else
                Dim x As Double = Convert.ToDouble(txtUnitPrice.Text)

                ' Adds thousands separators, so 1500000 shows as 1,500,000 under comma grouping;
                ' dots and commas are removed again before the value goes into SQL.
                txtUnitPrice.Text = x.ToString("#,##")
                txtUnitPrice.Focus()
                ' Rewriting Text moves the caret to the start, so it is put back at the end to let
                ' typing continue.
                Me.txtUnitPrice.SelectionStart = Me.txtUnitPrice.Text.Length
            End If

        End If
    End Sub

    Private Sub txtQuantity_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQuantity.KeyPress
        ctrolTiente.pNumDecOnly(e)
    End Sub

    ''' <summary>
    ''' Unchecking hides the VAT box and resets it to 0%, which AddStocksInUpdating reads as no new
    ''' VAT.
    ''' </summary>
    Private Sub checkerVAT_CheckStateChanged(sender As Object, e As EventArgs) Handles checkerVAT.CheckStateChanged
        If checkerVAT.Checked = True Then
            txtVATsp.Visible = True

        Else
            txtVATsp.Visible = False
            txtVATsp.Text = "0%"
        End If
    End Sub

    Private Sub txtVATsp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtVATsp.KeyPress
        ctrolTiente.pNumDecOnly(e)
    End Sub

    ''' <summary>
    ''' Makes the VAT text end with a percent sign, so 10 becomes 10%; later code strips the % and
    ''' sends 10.
    ''' </summary>
    Private Sub txtVATsp_Validating(sender As Object, e As CancelEventArgs) Handles txtVATsp.Validating
        If txtVATsp.Text = "" Then
            txtVATsp.Text = "0%"
        Else
            If txtVATsp.Text = "0%" OrElse txtVATsp.Text.EndsWith("%") Then
            Else
                txtVATsp.Text = txtVATsp.Text + "%"
            End If
        End If
    End Sub


    ''' <summary>
    ''' Records a stock-in. It falls back to frmItem's price and VAT when none were entered here,
    ''' runs the status update and the insert in one transaction, and hands off to Updateproduct
    ''' when the insert affected rows.
    ''' </summary>
    Private Sub AddStocksInUpdating()

        Dim UnitPriceCheck1 As String
        Dim VATCheck1 As String

        Dim QuantityCheck As String

        ' A price of 0 means the price group was not used, so frmItem's existing price is taken;
        ' separators are stripped in either case.
        If txtUnitPrice.Text = 0 Then
            UnitPriceCheck1 = frmItem.txtUnitPrice.Text.Replace(".", "").Replace(",", "")
        Else
            UnitPriceCheck1 = txtUnitPrice.Text.Replace(".", "").Replace(",", "")
        End If

        ' frmItem's VAT is used only when both price and VAT were left untouched; a new price with
        ' 0% keeps the 0.
        If txtUnitPrice.Text = 0 And txtVATsp.Text = "0%" Then
            VATCheck1 = frmItem.txtVATsp.Text.Replace("%", "")
        Else
            VATCheck1 = txtVATsp.Text.Replace("%", "")
        End If

        'mục đích là cập nhật số lượng sẽ giống trong form chính
        QuantityCheck = frmItem.txtQuantity.Text

        'tính sl cần nhập hàng vào
        TongSLNhapHang = Val(txtQuantity.Text) + Val(QuantityCheck)

        Dim stockInTransaction As OleDbTransaction = Nothing
        Try

            ConnDB()
            ' The status change and the new record are kept together or not at all.
            stockInTransaction = conn.BeginTransaction()
            'CMD 1 (update: trangthaidel > 0 : 1)
            'hoạt động bỏ trạng thái 0 của giá trị sản phẩm 
            sqL = model.UpdateStocksInOption(frmItem.txtItemNo.Text, "TrangThaiDel", "0")
            cmd = New OleDbCommand(sqL, conn)
            ' OleDb will not run a command on a connection with a pending transaction unless its
            ' Transaction is set, so each command is enlisted.
            cmd.Transaction = stockInTransaction
            cmd.ExecuteNonQuery()

            'CMD 2 (insert: TongSL - 1)
            'hoạt động tăng số lượng sản phẩm và tạo ra thêm một sản phẩm đã nhập kho
            sqL1 = model.AddStocksInUpdating(frmItem.txtItemNo.Text, QuantityCheck, UnitPriceCheck1, VATCheck1, txtQuantity.Text, "1")
            cmd1 = New OleDbCommand(sqL1, conn)
            cmd1.Transaction = stockInTransaction
            Dim a As Integer = cmd1.ExecuteNonQuery()
            stockInTransaction.Commit()
            ' Cleared after Commit so an exception later in the Try does not roll back a committed
            ' transaction.
            stockInTransaction = Nothing

            ' Success depends only on the insert's row count; the quantity and price updates after
            ' it run outside the transaction.
            If a > 0 Then
                MsgBox("Nhập kho thành công", MsgBoxStyle.Information, "Nhập kho")
                Updateproduct()
            End If

        Catch ex As Exception
            If stockInTransaction IsNot Nothing Then stockInTransaction.Rollback()
            MsgBox(ex.Message)
        Finally
            cmd.Dispose()
            cmd1.Dispose()
            conn.Close()

        End Try

    End Sub


    'Tách mã liên quan đến việc cập nhật tồn kho (mục đích gọi chung 1 cái hàm)

    Public Sub UpdateItemStocksIn()
        ' Writes TongSLNhapHang as the item's quantity, so AddStocksInUpdating must run first. If
        ' a new price was typed, it asks whether to save price and VAT too and mirrors saved
        ' values into frmItem.
        Try

            ConnDB()

            sqL = model.UpdateItemStocksInQuantity(frmItem.txtItemNo.Text, TongSLNhapHang)
            cmd = New OleDbCommand(sqL, conn)
            Dim b As Integer
            Dim Count = cmd.ExecuteNonQuery()
            If Count > 0 Then
                MsgBox("Đã cập nhật số lượng sản phẩm", MsgBoxStyle.Information, "Cập nhật sản phẩm")
                frmItem.txtQuantity.Text = TongSLNhapHang

                ' The price is reset to 0 whenever the price group is turned off, so a non-zero
                ' value means a price was typed here.
                If txtUnitPrice.Text <> "0" Then
                    Select Case MsgBox("Bạn có muốn cập nhật lại giá mới không?", MsgBoxStyle.YesNo, "Cập nhật giá")

                        Case MsgBoxResult.Yes
                            sqL1 = model.UpdateItemStocksInUnitPrice(frmItem.txtItemNo.Text, txtUnitPrice.Text.Replace(".", "").Replace(",", ""), txtVATsp.Text.Replace("%", ""))
                            cmd1 = New OleDbCommand(sqL1, conn)
                            b = cmd1.ExecuteNonQuery()
                            If b > 0 Then
                                MsgBox("Đã cập nhật giá mới của sản phẩm", MsgBoxStyle.Information, "Cập nhật sản phẩm")
                                ' Checks frmItem's VAT option so its VAT box matches the saved
                                ' value.
                                frmItem.checkerVAT.Checked = True
                                frmItem.txtUnitPrice.Text = txtUnitPrice.Text
                                frmItem.txtVATsp.Text = txtVATsp.Text

                            End If

                        Case MsgBoxResult.No
                    End Select
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Dispose()
            cmd1.Dispose()
            conn.Close()

        End Try
    End Sub

    ''' <summary>
    ''' Calls frmItem.GetQuantity before UpdateItemStocksIn, which then overwrites
    ''' frmItem.txtQuantity with the new total. It then restores frmItem's text state and buttons
    ''' and closes this dialog.
    ''' </summary>
    Private Sub Updateproduct()
        'Lấy tổng số lượng sản phẩm để kiểm tra trả về thông báo (mục đích xài sau)

        frmItem.GetQuantity()
        UpdateItemStocksIn()
        frmItem.DisabledText()
        Call EnabledButton(frmItem.btnAdd, frmItem.btnUpdate, frmItem.btnXoaHh, frmItem.btnSearch, frmItem.btnSave, frmItem.btnCancel)
        Close()

    End Sub

    Private Sub frmItemStockIn_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The price group stays hidden until CheckBoxTiente opens it.
        GroupBoxTiente.Visible = False
        'Đưa đến chức năng liên kết 
        If frmItem.checkUpdateKhohang = False Then
            ' Without frmItem's checkUpdateKhohang flag the dialog warns and closes itself.
            MsgBox("Chức năng này ko có liên kết nào hết !!!", vbCritical, "Thông báo")
            Close()
        End If

        'Phần ạnh hiển thị btnAdd
        btnAdd.BackgroundImage = Template.IconImgAdd.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)


    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        ' The quantity box cannot be empty because its TextChanged handler puts 0 there, so 0 is
        ' the only "nothing entered" case.
        If txtQuantity.Text = 0 Then
            MsgBox("Bạn chưa nhập số lượng thêm vào tồn kho !!!", MsgBoxStyle.Critical, "Thông báo")
        Else
            AddStocksInUpdating()
        End If
    End Sub

    Private Sub CheckBoxTiente_CheckStateChanged(sender As Object, e As EventArgs) Handles CheckBoxTiente.CheckStateChanged
        If CheckBoxTiente.Checked = True Then
            ' The price group opens only after a quantity is entered. Turning it off resets the
            ' price to 0 and, through checkerVAT's handler, VAT to 0%, so AddStocksInUpdating
            ' falls back to frmItem.
            If txtQuantity.Text = 0 Then
                MsgBox("Bạn chưa cập nhật lại số lượng cụ thể, không thể cập nhật lại giá !!!", MsgBoxStyle.Critical, "Thông báo")
                CheckBoxTiente.Checked = False
            Else
                GroupBoxTiente.Visible = True
            End If

        Else
            GroupBoxTiente.Visible = False
            txtUnitPrice.Text = 0
            checkerVAT.Checked = False

        End If
    End Sub

    Private Sub txtQuantity_TextChanged(sender As Object, e As EventArgs) Handles txtQuantity.TextChanged
        ' Clearing the quantity puts back 0 and unchecks the price option, which also hides and
        ' resets the price fields.
        If txtQuantity.Text = "" Then
            txtQuantity.Text = 0
            If txtQuantity.Text = 0 Then
                CheckBoxTiente.Checked = False
            End If

        End If

    End Sub
End Class
