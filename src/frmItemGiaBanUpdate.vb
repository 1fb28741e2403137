Imports System.Data.OleDb

''' <summary>
''' Adds a selling price with a quantity and description for one item, whose id must be put in
''' lblIdHang before the form loads. Loading fills the item's code and name and zeroes both inputs;
''' Save runs the model's insert SQL, and History opens a dialog for the same id. Doctiente filters
''' keystrokes, and the price box regroups its digits as it changes.
''' </summary>
Public Class frmItemGiaBanUpdate
    Private model As New ModelItemGiaBan
    Private ctrolTiente As New Doctiente
    Private Sub GetItemRecordGiaBan()
        Try
            ConnDB()
            cmd = New OleDbCommand(model.GetItemRecordGiaBan(lblIdHang.Text), conn)
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            ' Only the first row is used; with no row the labels keep their designer text.
            If (dr.Read()) Then
                lblMaHang.Text = dr(0)
                lblTenHang.Text = dr(1)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Dispose()
            conn.Close()
        End Try
    End Sub
    Private Sub AddGiaBan()
        Try
            ConnDB()
            sqL = model.AddGiaBan(lblIdHang.Text, txtSoluong.Text, txtGiaBan.Text, txtMota.Text)
            cmd = New OleDbCommand(sqL, conn)
            Dim icount As Integer = cmd.ExecuteNonQuery()
            ' ExecuteNonQuery returns the affected row count, so the confirmation appears only
            ' when the insert added a row.
            If icount > 0 Then
                MsgBox("Đã thêm giá bán: " & txtGiaBan.Text & " Với số lượng: " & txtSoluong.Text, MsgBoxStyle.Information, "Thêm giá bán")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Dispose()
            conn.Close()
        End Try
    End Sub
    Private Sub frmItemGiaBanUpdate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GetItemRecordGiaBan()
        Dinhdangso()
        btnSave.BackgroundImage = Template.IconImgSave.GetThumbnailImage(50, 50, Nothing, Nothing)
        btnHistory.BackgroundImage = Template.IconImghistory.GetThumbnailImage(50, 50, Nothing, Nothing)
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        AddGiaBan()
    End Sub
    Private Sub Dinhdangso()
        txtGiaBan.Text = 0
        txtSoluong.Text = 0
    End Sub

    Private Sub txtGiaBan_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtGiaBan.KeyPress
        ctrolTiente.pNumDecOnlyTienTe(e)
    End Sub

    Private Sub txtSoluong_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtSoluong.KeyPress
        ctrolTiente.pNumDecOnly(e)
    End Sub

    Private Sub btnHistory_Click(sender As Object, e As EventArgs) Handles btnHistory.Click
        Dim frm As New frmItemGiaBanShow
        frm.lblIdHang.Text = lblIdHang.Text
        frm.ShowDialog()
    End Sub

    Private Sub txtGiaBan_TextChanged(sender As Object, e As EventArgs) Handles txtGiaBan.TextChanged
        ' Reassigning Text here raises TextChanged again; the zero branch exits because "#,##"
        ' formats 0 as an empty string, which would otherwise flip between "" and 0.
        If txtGiaBan.Text = "" Then
            txtGiaBan.Text = 0
        ElseIf txtGiaBan.Text = 0 Then
            Exit Sub
        Else
            Dim str As Double
            ' For example 1234 becomes 1,234 where comma is the group separator; the caret is
            ' moved to the end because replacing Text resets it.
            str = Convert.ToDouble(txtGiaBan.Text)
            txtGiaBan.Text = str.ToString("#,##")
            txtGiaBan.Focus()
            txtGiaBan.SelectionStart = txtGiaBan.Text.Length
        End If
    End Sub
End Class
