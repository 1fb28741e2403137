Imports System.IO
Imports Newtonsoft.Json
''' <summary>
''' Lets the user register company details against a key built from this machine, and then activate
''' offline use. On load, the form fetches any existing record for that key from the web. It fills
''' the text boxes and the status label, and enables Button1 only when the record's trangthai is 1.
''' The add button posts the text box values with the key when the network is up; otherwise it exits
''' the app. Button1 asks the server for an activation count, and when it is positive saves the
''' flag, writes the bundled database, stores the company details locally, shows the login details
''' and exits.
''' </summary>
Public Class cofigHosting
    Public checkTrangthaiConn As Boolean
    ''' <summary>
    ''' Builds the key sent with every server call: the serial from GetSerial is trimmed and passed
    ''' to GetKey. With no As clause, the result comes back as Object and is joined into query
    ''' strings.
    ''' </summary>
    Function TaoKeyConnecWelmemex()
        Dim cls As New KeyWelmemex_ClsSerialKey
        Dim key As String = cls.GetSerial
        Dim auKey As String = cls.GetKey(key.Trim)
        Return auKey

    End Function
    Private Sub CloseAppAll()
        MsgBox("Ứng dụng sẽ tắt, bạn thông cảm!", vbInformation, "Cảm ơn bạn đã sử dụng dịch vụ của welmemex.example")
        Application.Exit()
    End Sub
    ''' <summary>
    ''' Runs the SQL returned by UpdateInforCuaHangNotfile against conn. Errors become a message
    ''' box, and conn is closed in Finally even when ConnDB or the command throws.
    ''' </summary>
    Private Sub UpdateInforCuaHangOffline()
        Dim clsCH As New ModelCuaHang
        Try
            ConnDB()
            Dim auUpdateInforCH As String = clsCH.UpdateInforCuaHangNotfile(txtName.Text, txtAddress.Text, txtWebsite.Text, txtHotline.Text, txtKhac.Text, 1, txtZalo.Text)
            Dim cmd As New OleDb.OleDbCommand(auUpdateInforCH, conn)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            conn.Close()
        End Try
    End Sub
    Private Sub checkClickLogin()
        Try
            Dim cal As String
            cal = config.SendPostData("CheckKeyChuaOffline", "PostOffline&key_name=" & TaoKeyConnecWelmemex() & "&fullname_cty=" & txtName.Text & "&address_cty=" & txtAddress.Text & "&website_cty=" & txtWebsite.Text & "&hotline_cty=" & txtHotline.Text)
            ' Select Case True takes the first matching case, so a reply containing both "Sucsess"
            ' and "Error" counts as success.
            Select Case True
                Case cal.Contains("Sucsess")
                    MsgBox("Cập nhật hệ thống thành công.")
                Case cal.Contains("Error")
                    MsgBox("Lỗi, chưa cập nhật được.")
                Case Else
                    MsgBox("Lỗi hệ thống")
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub btnAddInfor_Click(sender As Object, e As EventArgs) Handles btnAddInfor.Click
        Try
            If My.Computer.Network.IsAvailable Then
                checkClickLogin()
                ' Runs after every post whatever the reply, because checkClickLogin catches its
                ' own errors, so the saved flag is always cleared here.
                My.Settings.checkTrangthai = False
                My.Settings.Save()
            Else
                MsgBox("Không thể kết nối mạng, ứng dụng sẻ bị tắt, bạn thông cảm!!!", vbCritical, "Lỗi nghiêm trọng!!!")
                CloseAppAll()

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cofigHosting_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' When deserialization yields Nothing, the form switches to add mode and leaves Button1 as
        ' designed.
        Dim jsons As JsCuaHang.OneCuaHang = JsonConvert.DeserializeObject(Of JsCuaHang.OneCuaHang)(config.loadDataFrWeb("tableCheckKeyOffline?key_name=" & TaoKeyConnecWelmemex()))
        If Not jsons Is Nothing Then
            txtName.Text = jsons.fullname_cty
            txtAddress.Text = jsons.address_cty
            txtWebsite.Text = jsons.website_cty
            txtHotline.Text = jsons.hotline_cty
            btnAddInfor.Text = "Cập nhật Công ty"
            If jsons.trangthai = 1 Then
                Label1.Text = "Đã kích hoạt"
                Label1.ForeColor = Color.ForestGreen
                Button1.Enabled = True
            Else
                Button1.Enabled = False

                Label1.Text = "Chưa kích hoạt"
                Label1.ForeColor = Color.Red
            End If
        Else
            btnAddInfor.Text = "Thêm Công ty"
            Label1.Text = "Đang cập nhật ..."
        End If

    End Sub
    ''' <summary>
    ''' Creates the folder if missing. It writes the embedded resource bytes to the accdb only when
    ''' no file exists, so an existing database is never overwritten.
    ''' </summary>
    Private Sub bitnaryFileAccdb()
        Dim folderPath As String = "C:\\Welmemex.WELLALIN\Database"
        If Not System.IO.Directory.Exists(folderPath) Then
            System.IO.Directory.CreateDirectory(folderPath)
        End If
        Dim strD As String = "welmemexData.accdb"
        strD = folderPath & "\" & strD

        If Not System.IO.File.Exists(strD) Then
            Dim stream As System.IO.FileStream

            stream = New System.IO.FileStream(strD, System.IO.FileMode.Create, System.IO.FileAccess.Write)
            Dim writer As New System.IO.BinaryWriter(stream)
            writer.Write(My.Resources.welmemexData, 0, My.Resources.welmemexData.Length)
            writer.Close()
            stream.Close()
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim jsons As JsCuaHang.countCheckKeyOfflineOk = JsonConvert.DeserializeObject(Of JsCuaHang.countCheckKeyOfflineOk)(config.loadDataFrWeb("countCheckKeyOfflineOk?key_name=" & TaoKeyConnecWelmemex()))

        If Not jsons Is Nothing Then
            ' Any count above zero activates; a count of 0 shows the not-activated message and
            ' clears the flag. A Nothing reply does nothing.
            If jsons.checkOfflineOk > 0 Then
                checkTrangthaiConn = True
                My.Settings.checkTrangthai = checkTrangthaiConn
                My.Settings.Save()
                ' The file must exist before UpdateInforCuaHangOffline opens its connection and
                ' writes the company row.
                bitnaryFileAccdb()
                UpdateInforCuaHangOffline()
                Dim txttk As String = "Tài khoản: npos" + vbCrLf + "Mật khẩu: 123456"
                MsgBox("Kích hoạt thành công!, thông tin tài khoản đăng nhập App của bạn là:" + vbCrLf + txttk, vbInformation, "Thông báo")
                Clipboard.SetText(txttk)
                MsgBox("Đã copy tài khoản, bạn lưu lại để sử dụng")
                CloseAppAll()
            Else
                MsgBox("Chưa được kích hoạt")
                My.Settings.checkTrangthai = False
                My.Settings.Save()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Closing this form ends the whole application through CloseAppAll, after its message.
    ''' </summary>
    Private Sub cofigHosting_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        CloseAppAll()
    End Sub
End Class
