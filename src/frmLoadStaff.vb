Imports System.Data.OleDb
Public Class frmLoadStaff
    Private model As New ModelStaff
    ' search, when given, is the parameter of SearchStaff's query.
    Private Sub LoadStaff(ByVal sql As String, Optional search As String = Nothing)
        Try
            ConnDB()
            cmd = New OleDbCommand(sql, conn)
            If search IsNot Nothing Then cmd.Parameters.AddWithValue("?", search & "%")
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            dgw.Rows.Clear()
            While dr.Read
                dgw.Rows.Add(dr("StaffID"), dr("Fullname"), dr("Phone"), dr("Congviec"))
            End While
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Dispose()
            conn.Close()
        End Try
    End Sub

    Private Sub frmLoadStaff_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadStaff(model.LoadStaff())
    End Sub

    Private Sub txtSearch_TextChanged(sender As Object, e As EventArgs) Handles txtSearch.TextChanged
        LoadStaff(model.SearchStaff(), txtSearch.Text)
    End Sub

    ' The picked staff goes to frmStaff, which loads the record while its search is on.
    Private Sub dgw_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgw.CellDoubleClick
        If e.RowIndex < 0 Then Return
        If frmStaff.search Then frmStaff.txtStaffID.Text = dgw.Rows(e.RowIndex).Cells("StaffID").Value.ToString()
        Me.Close()
    End Sub

    ' frmStaff's search ends with the list, whether a staff was picked or not.
    Private Sub frmLoadStaff_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        frmStaff.search = False
    End Sub
End Class
