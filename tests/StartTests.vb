Imports RenraVo

Public Class StartTests
    Public Sub New()
        NewDatabase()
    End Sub

    <Fact>
    Public Sub ActivationScreenIsRefusedByTheLicenceServer()
        Run(Sub()
                ' With no server to answer, the screen still opens.
                Dim screen As New cofigHosting()
                screen.Show()
                Assert.Equal("Thêm Công ty", screen.btnAddInfor.Text)
                Assert.False(screen.Button1.Enabled)
                ' The licence server is started at the configured address only after the screen
                ' has opened. It is stopped in Finally so a failed assert does not leave it
                ' running.
                Dim server = LicenceServer.LicenceServer.Start(Global.RenraVo.My.MySettings.Default.urlHosting)
                Try
                    ' The server refuses, so the screen reports its update error and the
                    ' activation flag stays False.
                    Assert.Equal({"Lỗi, chưa cập nhật được."}, Answering(Sub() screen.btnAddInfor.PerformClick()))
                    Assert.False(Global.RenraVo.My.MySettings.Default.checkTrangthai)
                Finally
                    server.Stop()
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub SignInOpensTheMainWindowWithTheEmployee()
        Run(Sub()
                ' A wrong password gives the message. The right one gives none, hides the login
                ' and shows the main window for employee 0.
                Dim login As New frmLogin()
                login.Show()
                login.txtUsername.Text = "npos"
                login.txtPassword.Text = "sai"
                Assert.Equal({"Sai tên đăng nhập hoặc mật khẩu"}, Answering(Sub() login.btnLogin.PerformClick()))
                login.txtPassword.Text = "123456"
                Assert.Empty(Answering(Sub() login.btnLogin.PerformClick()))
                Dim main = Global.RenraVo.My.MyProject.Forms.frmMain
                Assert.Equal("0", main.lblEmployeeNo.Text)
                Assert.Equal("Chủ cửa hàng", main.lblEmployeeName.Text)
                Assert.True(main.Visible)
                Assert.False(login.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub ChosenBackgroundIsKeptAfterARestart()
        Run(Sub()
                Dim forms = Global.RenraVo.My.MyProject.Forms
                forms.frmMain.Show()
                Dim setbg = forms.frmSetbg
                setbg.Show()
                ' Choosing the second background changes the open main window at once, with the
                ' very same image object.
                setbg.RadioButton2.Checked = True
                Assert.Equal({"Chọn mẫu 2 thành công"}, Answering(Sub() setbg.Button1.PerformClick()))
                Assert.Same(Template.iconImgbgHome2, forms.frmMain.PictureBox1.Image)
                ' What the program does on exit and at the next start.
                Global.RenraVo.My.MySettings.Default.Save()
                Global.RenraVo.My.MySettings.Default.Reload()
                ' A new main window and settings form read the reloaded settings, standing for the
                ' next start.
                Dim restarted As New frmMain()
                restarted.Show()
                Assert.Same(Template.iconImgbgHome2, restarted.PictureBox1.Image)
                Dim reopened As New frmSetbg()
                reopened.Show()
                Assert.True(reopened.RadioButton2.Checked)
            End Sub)
    End Sub
End Class
