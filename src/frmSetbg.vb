''' <summary>
''' Lets the user choose one of three home-screen background templates. On load, the saved key in
''' My.Settings.setbgHome checks the matching radio button and the three previews are filled from
''' Template images. Button1 stores the chosen key and copies that preview onto frmMain.PictureBox1.
''' </summary>
Public Class frmSetbg
    Private Sub MauBillPrint()
        ' With no radio button checked, nothing is stored, no image changes and no message
        ' appears.
        If Me.RadioButton1.Checked Then
            My.Settings.setbgHome = "anhbg1"
            ' Copies this form's preview, which the Load handler filled.
            frmMain.PictureBox1.Image = PictureBox1.Image
            MsgBox("Chọn mẫu 1 thành công", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "^^")
        ElseIf Me.RadioButton2.Checked Then
            My.Settings.setbgHome = "anhbg2"
            frmMain.PictureBox1.Image = PictureBox2.Image
            MsgBox("Chọn mẫu 2 thành công", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "^^")
        ElseIf Me.RadioButton3.Checked Then
            My.Settings.setbgHome = "anhbg3"
            frmMain.PictureBox1.Image = PictureBox3.Image
            MsgBox("Chọn mẫu 3 thành công", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "^^")
        Else
        End If


    End Sub
    Private Sub CheckMaubgHome()
        ' A key other than the three listed leaves every button unchecked.
        If My.Settings.setbgHome = "anhbg1" Then
            Me.RadioButton1.Checked = True
        ElseIf My.Settings.setbgHome = "anhbg2" Then
            Me.RadioButton2.Checked = True
        ElseIf My.Settings.setbgHome = "anhbg3" Then
            Me.RadioButton3.Checked = True
        Else
        End If
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        MauBillPrint()
    End Sub
    Private Sub frmSetbg_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CheckMaubgHome()
        PictureBox1.Image = Template.iconImgbgHome1
        PictureBox2.Image = Template.iconImgbgHome2
        PictureBox3.Image = Template.iconImgbgHome3
    End Sub
End Class
