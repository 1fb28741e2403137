Imports System.Data.OleDb
Public Class frmLogin
    Dim model As New ModelUsers
    Private Sub btnLogin_Click(sender As Object, e As EventArgs) Handles btnLogin.Click
        Try
            ConnDB()
            ' The password reaches model.Login only as model.md5's hash of the typed text, while
            ' the username goes as typed.
            cmd = New OleDbCommand(model.Login(txtUsername.Text, model.md5(txtPassword.Text)), conn)
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            ' A row back means the pair matched; only its first row is read, and its StaffID and
            ' Fullname label frmMain.
            If dr.Read() Then
                frmMain.lblEmployeeNo.Text = dr("StaffID")
                frmMain.lblEmployeeName.Text = dr("Fullname")
                frmMain.Show()
                ' The start form stays, hidden: the program ends when frmMain closes.
                Me.Hide()
            Else
                MsgBox("Sai tên đăng nhập hoặc mật khẩu", MsgBoxStyle.Critical, "Thông báo")
                ' Only the password is cleared, so the user retypes it under the same username.
                txtPassword.Text = ""
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            If cmd IsNot Nothing Then cmd.Dispose()
            If conn IsNot Nothing Then conn.Close()
        End Try
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
