Imports System.Data.OleDb
Public Class frmPosDvt
    Private model As New ModelPos
    Private Sub LoadDvt()
        Try
            ConnDB()
            cmd = New OleDbCommand(model.loadDovitinh(), conn)
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            ' Cleared before each fill, since Run reloads after every add or delete and rows would
            ' otherwise pile up.
            dgw.Rows.Clear()
            While dr.Read
                dgw.Rows.Add(dr("sttdvt"), dr("tendvt"))
            End While
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Dispose()
            conn.Close()
        End Try
    End Sub

    Private Sub Run(ByVal sql As String, ByVal value As Object)
        Try
            ConnDB()
            cmd = New OleDbCommand(sql, conn)
            ' The value binds by position to the first placeholder of the model's statement; the
            ' name "@value" plays no part.
            cmd.Parameters.AddWithValue("@value", value)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Dispose()
            conn.Close()
        End Try
        ' Outside the Try, so this grid and frmPOS's unit list are reloaded even when the
        ' statement failed.
        LoadDvt()
        ' The sale screen's list of units.
        frmPOS.LoadcmbDonvitinh()
    End Sub

    Private Sub frmPosDvt_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadDvt()
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        ' A blank or space-only name is refused, and the name that is stored is trimmed.
        If txtTendvt.Text.Trim() = "" Then
            MsgBox("Vui lòng nhập đơn vị tính", vbCritical, "Thông báo")
            Return
        End If
        Run(model.AddDovitinh(), txtTendvt.Text.Trim())
        txtTendvt.Text = ""
    End Sub

    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click
        If dgw.CurrentRow Is Nothing Then Return
        If MsgBox("Bạn có muốn xóa đơn vị tính: " & dgw.CurrentRow.Cells("tendvt").Value & " không ?", vbYesNo, "Delete") = vbYes Then
            ' The row is deleted by its sttdvt value; tendvt only appears in the question.
            Run(model.DeleteDovitinh(), dgw.CurrentRow.Cells("sttdvt").Value)
        End If
    End Sub
End Class
