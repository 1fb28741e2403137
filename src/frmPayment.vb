' The form takes the cash a customer pays, shows the change owed against the order total, and then
' either saves the cash for an existing order or hands it back to the POS form. On load, a flag on
' frmLoadInvoid picks the mode. When it is set, the total and the stored payment come from that
' order. Otherwise the total is read from the POS form's label. The confirm button follows the
' same flag, and closing the form clears it.
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.Management
Imports System.Resources
Imports GemBox.Spreadsheet
Imports System.Drawing.Printing
Imports System.ComponentModel
Public Class frmPayment
    Dim model As New ModelPos

    ''' <summary>
    ''' Which keys reach the cash box is decided by Doctiente.pNumDecOnlyTienTe.
    ''' </summary>
    Private Sub txtCash_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCash.KeyPress
        Dim num As New Doctiente
        num.pNumDecOnlyTienTe(e)
    End Sub

    ''' <summary>
    ''' On each edit, cash is reformatted with separators and change is cash minus total after dots
    ''' and commas are stripped; e.g. "200,000" against "150,000" gives 50000, shown as "50,000".
    ''' Assigning Text here raises this handler again, so an emptied box becomes 0 and the next pass
    ''' takes the zero branch.
    ''' </summary>
    Private Sub txtCash_TextChanged(sender As Object, e As EventArgs) Handles txtCash.TextChanged
        If txtCash.Text = "" Then
            txtCash.Text = 0
        Else
            If txtCash.Text = 0 Then
                txtChange.Text = 0
            Else
                Dim ta As Double = Convert.ToDouble(txtCash.Text)
                txtCash.Text = ta.ToString("#,##")
                txtCash.Focus()
                ' Moving the caret to the end after reformatting lets the next typed digit append
                ' rather than insert.
                txtCash.SelectionStart = txtCash.Text.Length
                Dim dblhoantien = Val(txtCash.Text.Replace(".", "").Replace(",", "")) - Val(txtTA.Text.Replace(".", "").Replace(",", ""))
                ' The "#,##" format renders zero as an empty string, so zero is assigned
                ' unformatted.
                If dblhoantien = 0 Then
                    txtChange.Text = dblhoantien
                Else
                    txtChange.Text = Format(dblhoantien, "#,##")
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' This is the order id captured at load and used by UpdatePayment; it is empty in POS mode.
    ''' </summary>
    Dim getIdDonHang As String
    Private Sub frmPayment_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If frmLoadInvoid.checkTongtienDh Then
            txtTA.Text = Format(frmLoadInvoid.TongtienDh, "#,##")
            Call GetThanhtoan(frmLoadInvoid.IdDonHang)
            getIdDonHang = frmLoadInvoid.IdDonHang
        Else
            txtTA.Text = frmPOS.lblTotalCost.Text
            txtCash.Text = 0
            getIdDonHang = ""
        End If
        btnOkNhan.BackgroundImage = IconImgOk.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)

    End Sub

    Private Sub btnOkThanhtoan_Click(sender As Object, e As EventArgs) Handles btnOkThanhtoan.Click
        If frmLoadInvoid.checkTongtienDh Then
            Call UpdatePayment()
            frmLoadInvoid.checkTongtienDh = False
        Else
            MsgBox("Bạn xác nhận thanh toán ghi đơn hàng vào hệ thống!", MsgBoxStyle.Information, "Thông báo")

            frmPOS.lblCast.Text = txtCash.Text
            frmPOS.lblXNTT.Text = "Xác nhận thanh toán"
            frmPOS.lblXNTT.Visible = True
            frmPOS.checkthemAllDonHang = True
            frmPOS.TextBox1.Focus()
            frmPOS.btnDiscount.Enabled = False
            frmPOS.btnDiscount.BackgroundImage = iconImgDiscountCancel.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)
            frmPOS.btnPayment.BackgroundImage = iconImgInbillDh.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)


        End If
        Me.Close()

    End Sub

    Private Sub btnOkNhan_Click(sender As Object, e As EventArgs) Handles btnOkNhan.Click
        ' The total is copied without separators; TextChanged then reformats it, so the change
        ' becomes zero.
        txtCash.Text = txtTA.Text.Replace(".", "").Replace(",", "")
    End Sub


    Private Sub GetThanhtoan(Invoice As String)
        Try
            ConnDB()
            sqL1 = model.GetThanhtoan(Invoice)

            cmd1 = New OleDbCommand(sqL1, conn)
            dr1 = cmd1.ExecuteReader(CommandBehavior.CloseConnection)
            ' Only the first row is read; with no row, the cash box keeps its loaded value.
            If (dr1.Read()) Then
                txtCash.Text = dr1("Thanhtoan")
            End If
            dr1.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Dispose()
            conn.Close()

        End Try
    End Sub

    Private Sub UpdatePayment()
        Try
            ConnDB()
            Dim result As Integer
            Dim Cash As Double
            If txtCash.Text = 0 Then
                Cash = 0
            Else
                ' Separators are removed so the text converts to a plain Double.
                Cash = txtCash.Text.Replace(".", "").Replace(",", "")
            End If
            sqL = model.sqLUpdatePayment(getIdDonHang, Cash)
            cmd = New OleDbCommand(sqL, conn)
            result = cmd.ExecuteNonQuery()
            ' The confirmation is shown only when at least one row was updated.
            If (result > 0) Then
                MsgBox("Đã cập nhật lại đơn hàng: " & getIdDonHang, MsgBoxStyle.Information, "Cập nhật đơn hàng")
            End If

        Catch ex As Exception
            MsgBox("loi1111")
        Finally
            cmd.Dispose()
            conn.Close()

        End Try
    End Sub

    Private Sub frmPayment_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing
        frmPOS.TextBox1.Focus()
        ' Clearing the flag makes the next opening start in POS mode unless the invoice form sets
        ' it again.
        frmLoadInvoid.checkTongtienDh = False
    End Sub

End Class
