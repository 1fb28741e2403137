''' <summary>
''' Main menu that frmLogin shows after a good login, from which the program's other screens are
''' opened. When it loads, this form reads My.Settings.setbgHome once to pick the home picture:
''' "anhbg2" and "anhbg3" give pictures 2 and 3, and any other value, empty included, gives picture
''' 1. Most buttons call Show on a form's default instance, so a second click reuses the open
''' window; frmSetbg opens modal, and frmItemGiaBan is a fresh instance each time. Closing this form
''' calls Application.Exit, which also ends the hidden login form.
''' </summary>
Public Class frmMain
    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The same names frmSetbg stores.
        If My.Settings.setbgHome = "anhbg2" Then
            PictureBox1.Image = Template.iconImgbgHome2
        ElseIf My.Settings.setbgHome = "anhbg3" Then
            PictureBox1.Image = Template.iconImgbgHome3
        Else
            PictureBox1.Image = Template.iconImgbgHome1
        End If
    End Sub

    Private Sub frmMain_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Application.Exit()
    End Sub

    Private Sub btnSetbg_Click(sender As Object, e As EventArgs) Handles btnSetbg.Click
        frmSetbg.ShowDialog()
    End Sub

    Private Sub btnCuaHang_Click(sender As Object, e As EventArgs) Handles btnCuaHang.Click
        frmCuaHang.Show()
    End Sub

    Private Sub btnAvailableStocks_Click(sender As Object, e As EventArgs) Handles btnAvailableStocks.Click
        frmAvailableStocks.Show()
    End Sub

    Private Sub btnSoldItems_Click(sender As Object, e As EventArgs) Handles btnSoldItems.Click
        frmSoldItems.Show()
    End Sub

    Private Sub btnReportStocksIn_Click(sender As Object, e As EventArgs) Handles btnReportStocksIn.Click
        frmReportStocksIn.Show()
    End Sub
    Private Sub btnDefaultPrinter_Click(sender As Object, e As EventArgs) Handles btnDefaultPrinter.Click
        frmDefaultPrinter.Show()
    End Sub
    Private Sub btnLoadBarcode_Click(sender As Object, e As EventArgs) Handles btnLoadBarcode.Click
        frmLoadBarcode.Show()
    End Sub
    Private Sub btnReportSoldItems_Click(sender As Object, e As EventArgs) Handles btnReportSoldItems.Click
        frmReportSoldItems.Show()
    End Sub
    Private Sub btnStaff_Click(sender As Object, e As EventArgs) Handles btnStaff.Click
        frmStaff.Show()
    End Sub
    Private Sub btnItem_Click(sender As Object, e As EventArgs) Handles btnItem.Click
        frmItem.Show()
    End Sub
    Private Sub btnPOS_Click(sender As Object, e As EventArgs) Handles btnPOS.Click
        frmPOS.Show()
    End Sub

    ' A list of its own: the sale screen shows the default one as a dialog.
    Private Sub btnItemGiaBan_Click(sender As Object, e As EventArgs) Handles btnItemGiaBan.Click
        Dim list As New frmItemGiaBan
        list.Show()
    End Sub
End Class
